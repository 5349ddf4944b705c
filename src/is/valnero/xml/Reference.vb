' Defines the data shapes that XmlSerializer fills from service responses, and the event-argument
' classes that hand those objects to callers when an asynchronous call completes. The five XML_
' classes are plain property bags. The serializer maps each child element onto the public property
' of the same name and converts it by the declared type: String, Date, Decimal or DataSet. Each
' CompletedEventArgs class keeps the raw object array it was built with and exposes element zero
' through Result, cast to one of those types. Reading Result throws if the call failed or was
' cancelled.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace [is].valnero.xml
    
    ''' <summary>
    ''' XmlSerializer fills this class by element name, and SerializableAttribute also allows
    ''' runtime serialization. Elements must be in the XmlType namespace to bind to the properties.
    ''' Date and Decimal properties cannot hold Nothing, so an element missing from the response
    ''' leaves Date.MinValue or 0, and callers cannot tell that apart from a value actually sent.
    ''' The four DataSet properties carry nested tables, and DataSet reads and writes these itself
    ''' through IXmlSerializable, schema included.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xml.valnero.is/")>  _
    Public Class XML_Hlutafelag
        
        '''<remarks/>
        Public Property KENNITALA() As String
        
        '''<remarks/>
        Public Property REKSTARFORM() As String
        
        '''<remarks/>
        Public Property RFORMLYSING() As String
        
        '''<remarks/>
        Public Property RFORMLYS_ENS() As String
        
        '''<remarks/>
        Public Property FULLTHEITI() As String
        
        '''<remarks/>
        Public Property STYTTHEITI() As String
        
        '''<remarks/>
        Public Property LOGHEIMILI() As String
        
        '''<remarks/>
        Public Property PNR_LOGHEIM() As String
        
        '''<remarks/>
        Public Property POFANG_LOGH() As String
        
        '''<remarks/>
        Public Property SVEITARFELNR() As String
        
        '''<remarks/>
        Public Property SVEITARFELAG() As String
        
        '''<remarks/>
        Public Property VT_KENNITALA() As String
        
        '''<remarks/>
        Public Property VT_NAFN() As String
        
        '''<remarks/>
        Public Property ADSETUR() As String
        
        '''<remarks/>
        Public Property PONR_ADSET() As String
        
        '''<remarks/>
        Public Property POFANG_ADSET() As String
        
        '''<remarks/>
        Public Property SVFNR_ADSET() As String
        
        '''<remarks/>
        Public Property SVFEL_ADSET() As String
        
        '''<remarks/>
        Public Property DAGS_SAMTH() As Date
        
        '''<remarks/>
        Public Property FIRM_RITA() As String
        
        '''<remarks/>
        Public Property GJMID_HLUTAF() As String
        
        '''<remarks/>
        Public Property HLUTAFE() As Decimal
        
        '''<remarks/>
        Public Property HLUTAFE_ISK() As Decimal
        
        '''<remarks/>
        Public Property NAFNVERD() As Decimal
        
        '''<remarks/>
        Public Property HOMLUR() As String
        
        '''<remarks/>
        Public Property LAUSNARSK() As String
        
        '''<remarks/>
        Public Property TILGANGUR() As String
        
        '''<remarks/>
        Public Property FLOKKUR() As String
        
        '''<remarks/>
        Public Property BROTTFELLT() As String
        
        '''<remarks/>
        Public Property DAG_BREYT() As Date
        
        '''<remarks/>
        Public Property DAG_SID_BR() As Date
        
        '''<remarks/>
        Public Property DAG_STJRFUND() As Date
        
        '''<remarks/>
        Public Property DAG_TILKYNN() As Date
        
        '''<remarks/>
        Public Property DAG_SKRAD() As Date
        
        '''<remarks/>
        Public Property DAG_STOFNAD() As Date
        
        '''<remarks/>
        Public Property ERL_AUKAHEITI() As String
        
        '''<remarks/>
        Public Property UTIBU() As String
        
        '''<remarks/>
        Public Property KT_MODURFEL() As String
        
        '''<remarks/>
        Public Property DAG_BROTTF() As Date
        
        '''<remarks/>
        Public Property DAG_GJALDT() As Date
        
        '''<remarks/>
        Public Property BANNMERKING() As String
        
        '''<remarks/>
        Public Property AFSKRAD_TEG() As String
        
        '''<remarks/>
        Public Property ATHUGASEMD() As String
        
        '''<remarks/>
        Public Property BIRTA_ATH() As String
        
        '''<remarks/>
        Public Property Adilar() As System.Data.DataSet
        
        '''<remarks/>
        Public Property ISAT() As System.Data.DataSet
        
        '''<remarks/>
        Public Property Samruni() As System.Data.DataSet
        
        '''<remarks/>
        Public Property Skipting() As System.Data.DataSet
        
        '''<remarks/>
        Public Property Retkod() As String
        
        '''<remarks/>
        Public Property RetLys() As String
        
        '''<remarks/>
        Public Property TegRec() As String
    End Class
    
    ''' <summary>
    ''' Unlike XML_Hlutafelag, every member here is String, StofnDagur and DagsBrottf included, so
    ''' reading does no type conversion. Values stay as the text received: an absent element leaves
    ''' Nothing, an empty one gives an empty string, and any date parsing falls to the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xml.valnero.is/")>  _
    Public Class XML_Fyrirt_Grunn2
        
        '''<remarks/>
        Public Property TegRec() As String
        
        '''<remarks/>
        Public Property Kennitala() As String
        
        '''<remarks/>
        Public Property Nafn() As String
        
        '''<remarks/>
        Public Property AdseturHeimili() As String
        
        '''<remarks/>
        Public Property AdseturPostnr() As String
        
        '''<remarks/>
        Public Property AdseturPostfang() As String
        
        '''<remarks/>
        Public Property LogHeimili() As String
        
        '''<remarks/>
        Public Property LogPostnr() As String
        
        '''<remarks/>
        Public Property LogPostfang() As String
        
        '''<remarks/>
        Public Property StofnDagur() As String
        
        '''<remarks/>
        Public Property Bannkodi() As String
        
        '''<remarks/>
        Public Property KtalaStjornfm() As String
        
        '''<remarks/>
        Public Property Isatkodi() As String
        
        '''<remarks/>
        Public Property Isatlysing() As String
        
        '''<remarks/>
        Public Property VSKnumer() As String
        
        '''<remarks/>
        Public Property Aldur() As String
        
        '''<remarks/>
        Public Property Brottfellt() As String
        
        '''<remarks/>
        Public Property DagsBrottf() As String
        
        '''<remarks/>
        Public Property Retkod() As String
        
        '''<remarks/>
        Public Property RetLys() As String
    End Class
    
    ''' <summary>
    ''' The smallest result shape: one DataSet under BR_KTolur plus the Retkod and RetLys strings
    ''' that all five XML_ classes carry. If a response lacks BR_KTolur the property stays Nothing,
    ''' and reading its Tables then throws NullReferenceException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xml.valnero.is/")>  _
    Public Class XML_Breyt
        
        '''<remarks/>
        Public Property BR_KTolur() As System.Data.DataSet
        
        '''<remarks/>
        Public Property Retkod() As String
        
        '''<remarks/>
        Public Property RetLys() As String
    End Class
    
    ''' <summary>
    ''' DAGSKeyrslu stays a String while the seven FJ_ members are Decimal, so each of these reads
    ''' as 0 when its element is absent. STOFNARTOL is a DataSet that brings its own schema and
    ''' rows.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xml.valnero.is/")>  _
    Public Class XML_HFINFO
        
        '''<remarks/>
        Public Property DAGSKeyrslu() As String
        
        '''<remarks/>
        Public Property FJ_LT500T() As Decimal
        
        '''<remarks/>
        Public Property FJ_LT1M() As Decimal
        
        '''<remarks/>
        Public Property FJ_LT5M() As Decimal
        
        '''<remarks/>
        Public Property FJ_LT25M() As Decimal
        
        '''<remarks/>
        Public Property FJ_LT50M() As Decimal
        
        '''<remarks/>
        Public Property FJ_LT100M() As Decimal
        
        '''<remarks/>
        Public Property FJ_GT100M() As Decimal
        
        '''<remarks/>
        Public Property STOFNARTOL() As System.Data.DataSet
        
        '''<remarks/>
        Public Property Retkod() As String
        
        '''<remarks/>
        Public Property RetLys() As String
    End Class
    
    ''' <summary>
    ''' Five String members, a DataSet under I_STJORNUM and the shared Retkod and RetLys pair; only
    ''' the DataSet can hold more than one row of data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xml.valnero.is/")>  _
    Public Class XML_Stjornir
        
        '''<remarks/>
        Public Property KTALA_ADILA() As String
        
        '''<remarks/>
        Public Property NafnAdila() As String
        
        '''<remarks/>
        Public Property HeimiliAdila() As String
        
        '''<remarks/>
        Public Property PonrAdila() As String
        
        '''<remarks/>
        Public Property PostfangAdila() As String
        
        '''<remarks/>
        Public Property I_STJORNUM() As System.Data.DataSet
        
        '''<remarks/>
        Public Property Retkod() As String
        
        '''<remarks/>
        Public Property RetLys() As String
    End Class
    
    ''' <summary>
    ''' Event data for the HelloWorld operation. It inherits Error, Cancelled and UserState from
    ''' AsyncCompletedEventArgs and adds a String Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class HelloWorldCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw return values of the completed call; Result reads only element zero and ignores any
        ''' others.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build one. The exception and cancelled
        ''' arguments feed the base-class checks that guard Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the exception, cancellation flag and user state that
            ' RaiseExceptionIfNecessary inspects later.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Must come before the index. It throws a TargetInvocationException wrapping Error
                ' when the call failed, or InvalidOperationException when Cancelled is true, so
                ' results is indexed only for a call that finished cleanly.
                Me.RaiseExceptionIfNecessary
                ' TryCast yields Nothing instead of throwing when element zero is not a String. An
                ' empty array still raises IndexOutOfRangeException, and a Nothing array raises
                ' NullReferenceException.
                Return TryCast(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same pattern as HelloWorldCompletedEventArgs, with Result typed as XML_Hlutafelag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetHlutafelagCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Receives the array as given; Result does not check its length until it is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As XML_Hlutafelag
            Get
                ' For a failed or cancelled call this throws before the array is touched, as in
                ' every completed-event class here.
                Me.RaiseExceptionIfNecessary
                ' Nothing here means element zero was Nothing or of another type; callers must
                ' check before reading the properties.
                Return TryCast(Me.results(0),XML_Hlutafelag)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delivers an XML_Stjornir through Result. Each read of Result repeats the error and
    ''' cancellation check, so a failed call throws on every access, not just the first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetTengistStjornumCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; the array is kept as passed, and Result alone reads it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As XML_Stjornir
            Get
                ' Cancelled takes effect here too: reading Result after a cancelled call throws
                ' InvalidOperationException rather than returning Nothing.
                Me.RaiseExceptionIfNecessary
                ' A wrong element type gives Nothing rather than InvalidCastException.
                Return TryCast(Me.results(0),XML_Stjornir)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps the XML_HFINFO answer; its Decimal counters arrive already converted, so callers read
    ''' numbers directly from Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetYmsarUpplCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same signature as the other completed-event constructors, so the four arguments are
        ''' passed in the same order.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As XML_HFINFO
            Get
                ' Surfaces a failed call as an exception at the point Result is read, not when the
                ' completion event is raised.
                Me.RaiseExceptionIfNecessary
                ' Returns the deserialized object from element zero, or Nothing when the cast
                ' fails.
                Return TryCast(Me.results(0),XML_HFINFO)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps the XML_Breyt answer, whose rows sit in the DataSet under BR_KTolur.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetBrKennitolurCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Exception and cancelled go to the base class, and the results array is held for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As XML_Breyt
            Get
                ' Guarantees that only a completed, uncancelled call reaches the cast below.
                Me.RaiseExceptionIfNecessary
                ' A successful call can still yield Nothing here if element zero is not an
                ' XML_Breyt.
                Return TryCast(Me.results(0),XML_Breyt)
            End Get
        End Property
    End Class
End Namespace
