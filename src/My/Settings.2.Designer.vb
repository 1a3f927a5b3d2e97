Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
                   If Not addedHandler Then
                        SyncLock addedHandlerLockObject
                            If Not addedHandler Then
                                AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                                addedHandler = True
                            End If
                        End SyncLock
                    End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property QRGenabled() As Boolean
            Get
                Return CType(Me("QRGenabled"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("QRGenabled") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AutoInfoHamQTH() As Boolean
            Get
                Return CType(Me("AutoInfoHamQTH"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AutoInfoHamQTH") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Grafico() As Boolean
            Get
                Return CType(Me("Grafico"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Grafico") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property RotatoreAzimut() As Boolean
            Get
                Return CType(Me("RotatoreAzimut"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RotatoreAzimut") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DXcodes() As Boolean
            Get
                Return CType(Me("DXcodes"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DXcodes") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property LogBook() As Boolean
            Get
                Return CType(Me("LogBook"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LogBook") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TX() As Boolean
            Get
                Return CType(Me("TX"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("TX") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ShowClusterInfo() As Boolean
            Get
                Return CType(Me("ShowClusterInfo"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ShowClusterInfo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SinceIcera() As Boolean
            Get
                Return CType(Me("SinceIcera"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SinceIcera") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CronologSpots() As Boolean
            Get
                Return CType(Me("CronologSpots"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CronologSpots") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property GradientSpots() As Boolean
            Get
                Return CType(Me("GradientSpots"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("GradientSpots") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Blinking() As Boolean
            Get
                Return CType(Me("Blinking"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Blinking") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Sounds() As Boolean
            Get
                Return CType(Me("Sounds"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Sounds") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AutomaScroll() As Boolean
            Get
                Return CType(Me("AutomaScroll"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AutomaScroll") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Spot_outOFF() As Boolean
            Get
                Return CType(Me("Spot_outOFF"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Spot_outOFF") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Single_Mode() As Boolean
            Get
                Return CType(Me("Single_Mode"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Single_Mode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property LimiteBlink() As Integer
            Get
                Return CType(Me("LimiteBlink"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("LimiteBlink") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property MIXadif() As Boolean
            Get
                Return CType(Me("MIXadif"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("MIXadif") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.DX_Fighter_Cluster.My.MySettings
            Get
                Return Global.DX_Fighter_Cluster.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
