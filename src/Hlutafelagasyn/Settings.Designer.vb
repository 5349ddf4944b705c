Namespace Hlutafelagasyn

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.11.0.0")>  _
    Friend NotInheritable Class Settings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        <ASNA.VisualRPG.Runtime.DimArrayTypeAttribute(New Integer() {100}),  _
         ASNA.VisualRPG.Runtime.IndicatorTypeAttribute()>  _
        Protected Indicators() As Char

        <ASNA.VisualRPG.Runtime.IndicatorTypeAttribute()>  _
        Protected IndicatorLR As Char

        <ASNA.VisualRPG.Runtime.IndicatorTypeAttribute()>  _
        Protected IndicatorRT As Char

        Private Shared defaultInstance As Settings

        Public Sub New()
            MyBase.New
            Me.IndicatorLR = "0"c
            Me.IndicatorRT = "0"c
            Me.Indicators = New Char(99) {}
            For i = 0 To 100 - 1
                Me.Indicators(i) = "0"c
            Next i
        End Sub

        Public Shared ReadOnly Property [Default]() As Settings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://xml.valnero.example/tjodarsyn_hlutafelog/service.asmx")>  _
        Public ReadOnly Property TjodarsynXML_Hlutafelog() As String
            Get
                Return CType(Me("TjodarsynXML_Hlutafelog"),String)
            End Get
        End Property

        Private Shared Sub InitializeDefaultInstance()
            defaultInstance = TryCast(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New Settings()), Settings)
        End Sub

        Shared Sub New()
            InitializeDefaultInstance()
        End Sub
    End Class
End Namespace
