Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.0.0.0")> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ' Mono writes a setting that still holds its default as an empty value, and an empty Color
        ' reads back as Color.Empty: giving each value back to itself makes Save write it out.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As Global.System.Configuration.SettingsPropertyValue In Me.PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("400")> _
        Public Property LineScale() As Single
            Get
                Return CType(Me("LineScale"), Single)
            End Get
            Set(ByVal value As Single)
                Me("LineScale") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("400")> _
        Public Property PhaseScale() As Single
            Get
                Return CType(Me("PhaseScale"), Single)
            End Get
            Set(ByVal value As Single)
                Me("PhaseScale") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")> _
        Public Property CurrentScale() As Single
            Get
                Return CType(Me("CurrentScale"), Single)
            End Get
            Set(ByVal value As Single)
                Me("CurrentScale") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")> _
        Public Property PowerScale() As Single
            Get
                Return CType(Me("PowerScale"), Single)
            End Get
            Set(ByVal value As Single)
                Me("PowerScale") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("70")> _
        Public Property FreqScale() As Single
            Get
                Return CType(Me("FreqScale"), Single)
            End Get
            Set(ByVal value As Single)
                Me("FreqScale") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property LineScalem() As Single
            Get
                Return CType(Me("LineScalem"), Single)
            End Get
            Set(ByVal value As Single)
                Me("LineScalem") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property PhaseScalem() As Single
            Get
                Return CType(Me("PhaseScalem"), Single)
            End Get
            Set(ByVal value As Single)
                Me("PhaseScalem") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property CurrentScalem() As Single
            Get
                Return CType(Me("CurrentScalem"), Single)
            End Get
            Set(ByVal value As Single)
                Me("CurrentScalem") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property PowerScalem() As Single
            Get
                Return CType(Me("PowerScalem"), Single)
            End Get
            Set(ByVal value As Single)
                Me("PowerScalem") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property FreqScalem() As Single
            Get
                Return CType(Me("FreqScalem"), Single)
            End Get
            Set(ByVal value As Single)
                Me("FreqScalem") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("400")> _
        Public Property defaultLine() As Single
            Get
                Return CType(Me("defaultLine"), Single)
            End Get
            Set(ByVal value As Single)
                Me("defaultLine") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("400")> _
        Public Property defaultPhase() As Single
            Get
                Return CType(Me("defaultPhase"), Single)
            End Get
            Set(ByVal value As Single)
                Me("defaultPhase") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")> _
        Public Property defaultCurrent() As Single
            Get
                Return CType(Me("defaultCurrent"), Single)
            End Get
            Set(ByVal value As Single)
                Me("defaultCurrent") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")> _
        Public Property defaultkW() As String
            Get
                Return CType(Me("defaultkW"), String)
            End Get
            Set(ByVal value As String)
                Me("defaultkW") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("70")> _
        Public Property defaultFreq() As Single
            Get
                Return CType(Me("defaultFreq"), Single)
            End Get
            Set(ByVal value As Single)
                Me("defaultFreq") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")> _
        Public Property Line1() As Global.System.Drawing.Color
            Get
                Return CType(Me("Line1"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("Line1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Blue")> _
        Public Property Line2() As Global.System.Drawing.Color
            Get
                Return CType(Me("Line2"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("Line2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Green")> _
        Public Property Line3() As Global.System.Drawing.Color
            Get
                Return CType(Me("Line3"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("Line3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("DarkOrange")> _
        Public Property Freq() As Global.System.Drawing.Color
            Get
                Return CType(Me("Freq"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("Freq") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Purple")> _
        Public Property Power() As Global.System.Drawing.Color
            Get
                Return CType(Me("Power"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("Power") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("3")> _
        Public Property line1symbol() As Integer
            Get
                Return CType(Me("line1symbol"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("line1symbol") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property line2symbol() As Integer
            Get
                Return CType(Me("line2symbol"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("line2symbol") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property line3symbol() As Integer
            Get
                Return CType(Me("line3symbol"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("line3symbol") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property EngineersName() As String
            Get
                Return CType(Me("EngineersName"), String)
            End Get
            Set(ByVal value As String)
                Me("EngineersName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property TestSite() As String
            Get
                Return CType(Me("TestSite"), String)
            End Get
            Set(ByVal value As String)
                Me("TestSite") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property TestDate() As String
            Get
                Return CType(Me("TestDate"), String)
            End Get
            Set(ByVal value As String)
                Me("TestDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property TestRef() As String
            Get
                Return CType(Me("TestRef"), String)
            End Get
            Set(ByVal value As String)
                Me("TestRef") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Note1() As String
            Get
                Return CType(Me("Note1"), String)
            End Get
            Set(ByVal value As String)
                Me("Note1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Note2() As String
            Get
                Return CType(Me("Note2"), String)
            End Get
            Set(ByVal value As String)
                Me("Note2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Note3() As String
            Get
                Return CType(Me("Note3"), String)
            End Get
            Set(ByVal value As String)
                Me("Note3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Spare 1")> _
        Public Property Spare1() As String
            Get
                Return CType(Me("Spare1"), String)
            End Get
            Set(ByVal value As String)
                Me("Spare1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Spare 2")> _
        Public Property Spare2() As String
            Get
                Return CType(Me("Spare2"), String)
            End Get
            Set(ByVal value As String)
                Me("Spare2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Spare 3")> _
        Public Property Spare3() As String
            Get
                Return CType(Me("Spare3"), String)
            End Get
            Set(ByVal value As String)
                Me("Spare3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LastConnectedDate() As String
            Get
                Return CType(Me("LastConnectedDate"), String)
            End Get
            Set(ByVal value As String)
                Me("LastConnectedDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property RegName() As String
            Get
                Return CType(Me("RegName"), String)
            End Get
            Set(ByVal value As String)
                Me("RegName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property RegCompany() As String
            Get
                Return CType(Me("RegCompany"), String)
            End Get
            Set(ByVal value As String)
                Me("RegCompany") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Key() As String
            Get
                Return CType(Me("Key"), String)
            End Get
            Set(ByVal value As String)
                Me("Key") = value
            End Set
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.LoadView.My.MySettings
            Get
                Return Global.LoadView.My.MySettings.Default
            End Get
        End Property

    End Module

End Namespace
