Namespace Hlutafelagasyn

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class Resources

        <ASNA.VisualRPG.Runtime.IndicatorTypeAttribute(),  _
         ASNA.VisualRPG.Runtime.DimArrayTypeAttribute(New Integer() {100})>  _
        Protected Indicators() As Char

        <ASNA.VisualRPG.Runtime.IndicatorTypeAttribute()>  _
        Protected IndicatorLR As Char

        <ASNA.VisualRPG.Runtime.IndicatorTypeAttribute()>  _
        Protected IndicatorRT As Char

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
            Me.IndicatorLR = "0"c
            Me.IndicatorRT = "0"c
            Me.Indicators = New Char(99) {}
            For i = 0 To 100 - 1
                Me.Indicators(i) = "0"c
            Next i
        End Sub

        Shared Sub New()
            InitializeStatics()
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Hlutafelagasyn.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Private Shared Sub InitializeStatics()
        End Sub
    End Class
End Namespace
