Imports System.ComponentModel
Imports ASNA.VisualRPG.Runtime

Namespace [is].valnero.xml

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetFyrirtaeki_Grunn2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        <IndicatorTypeAttribute(),  _
         DimArrayTypeAttribute(New Integer() {100})>  _
        Protected Indicators() As Char

        <IndicatorTypeAttribute()>  _
        Protected IndicatorLR As Char

        <IndicatorTypeAttribute()>  _
        Protected IndicatorRT As Char

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.IndicatorLR = "0"c
            Me.IndicatorRT = "0"c
            Me.Indicators = New Char(99) {}
            For i = 0 To 100 - 1
                Me.Indicators(i) = "0"c
            Next i
            Me.m_Initializeind_g0()
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As XML_Fyrirt_Grunn2
            Get
                Me.RaiseExceptionIfNecessary
                Return TryCast(Me.results(0), XML_Fyrirt_Grunn2)
            End Get
        End Property

        Private Sub m_Initializeind_g0()
        End Sub

    End Class

End Namespace
