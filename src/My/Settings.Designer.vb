Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.5.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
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
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UTC() As Boolean
            Get
                Return CType(Me("UTC"),Boolean)
            End Get
            Set
                Me("UTC") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MyCall() As String
            Get
                Return CType(Me("MyCall"),String)
            End Get
            Set
                Me("MyCall") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MyLocator() As String
            Get
                Return CType(Me("MyLocator"),String)
            End Get
            Set
                Me("MyLocator") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("dxc.ve7cc.net")>  _
        Public Property LastHOST() As String
            Get
                Return CType(Me("LastHOST"),String)
            End Get
            Set
                Me("LastHOST") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("23")>  _
        Public Property LastPORT() As String
            Get
                Return CType(Me("LastPORT"),String)
            End Get
            Set
                Me("LastPORT") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property MiniScreenLOC() As Global.System.Drawing.Point
            Get
                Return CType(Me("MiniScreenLOC"),Global.System.Drawing.Point)
            End Get
            Set
                Me("MiniScreenLOC") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("525, 290")>  _
        Public Property MiniScreenSIZE() As Global.System.Drawing.Size
            Get
                Return CType(Me("MiniScreenSIZE"),Global.System.Drawing.Size)
            End Get
            Set
                Me("MiniScreenSIZE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Avvii() As Integer
            Get
                Return CType(Me("Avvii"),Integer)
            End Get
            Set
                Me("Avvii") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataInstallazione() As Date
            Get
                Return CType(Me("DataInstallazione"),Date)
            End Get
            Set
                Me("DataInstallazione") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LOTWuser() As String
            Get
                Return CType(Me("LOTWuser"),String)
            End Get
            Set
                Me("LOTWuser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LOTWpwd() As String
            Get
                Return CType(Me("LOTWpwd"),String)
            End Get
            Set
                Me("LOTWpwd") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"& _ 
            Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xsi=""http://www.w3.org/2001/XMLS"& _ 
            "chema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" />")>  _
        Public Property ListAlarmCALL() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("ListAlarmCALL"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("ListAlarmCALL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("11")>  _
        Public Property FontSize() As Integer
            Get
                Return CType(Me("FontSize"),Integer)
            End Get
            Set
                Me("FontSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property custom160() As Boolean
            Get
                Return CType(Me("custom160"),Boolean)
            End Get
            Set
                Me("custom160") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property custom80() As Boolean
            Get
                Return CType(Me("custom80"),Boolean)
            End Get
            Set
                Me("custom80") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property custom40() As Boolean
            Get
                Return CType(Me("custom40"),Boolean)
            End Get
            Set
                Me("custom40") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property custom30() As Boolean
            Get
                Return CType(Me("custom30"),Boolean)
            End Get
            Set
                Me("custom30") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property custom20() As Boolean
            Get
                Return CType(Me("custom20"),Boolean)
            End Get
            Set
                Me("custom20") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property custom17() As Boolean
            Get
                Return CType(Me("custom17"),Boolean)
            End Get
            Set
                Me("custom17") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property custom15() As Boolean
            Get
                Return CType(Me("custom15"),Boolean)
            End Get
            Set
                Me("custom15") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property custom12() As Boolean
            Get
                Return CType(Me("custom12"),Boolean)
            End Get
            Set
                Me("custom12") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property custom10() As Boolean
            Get
                Return CType(Me("custom10"),Boolean)
            End Get
            Set
                Me("custom10") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property custom6() As Boolean
            Get
                Return CType(Me("custom6"),Boolean)
            End Get
            Set
                Me("custom6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property custom60() As Boolean
            Get
                Return CType(Me("custom60"),Boolean)
            End Get
            Set
                Me("custom60") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property customCW() As Boolean
            Get
                Return CType(Me("customCW"),Boolean)
            End Get
            Set
                Me("customCW") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property customRY() As Boolean
            Get
                Return CType(Me("customRY"),Boolean)
            End Get
            Set
                Me("customRY") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property customPH() As Boolean
            Get
                Return CType(Me("customPH"),Boolean)
            End Get
            Set
                Me("customPH") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4532")>  _
        Public Property HamLibSlavePort() As String
            Get
                Return CType(Me("HamLibSlavePort"),String)
            End Get
            Set
                Me("HamLibSlavePort") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("localhost")>  _
        Public Property HamLibSlaveIP() As String
            Get
                Return CType(Me("HamLibSlaveIP"),String)
            End Get
            Set
                Me("HamLibSlaveIP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"& _ 
            Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xsi=""http://www.w3.org/2001/XMLS"& _ 
            "chema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" />")>  _
        Public Property FilterCALL() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("FilterCALL"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("FilterCALL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property customVU() As Boolean
            Get
                Return CType(Me("customVU"),Boolean)
            End Get
            Set
                Me("customVU") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property custom4() As Boolean
            Get
                Return CType(Me("custom4"),Boolean)
            End Get
            Set
                Me("custom4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ignoreCNFD() As Boolean
            Get
                Return CType(Me("ignoreCNFD"),Boolean)
            End Get
            Set
                Me("ignoreCNFD") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property TotQSO() As Integer
            Get
                Return CType(Me("TotQSO"),Integer)
            End Get
            Set
                Me("TotQSO") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property MustUpgrade() As Boolean
            Get
                Return CType(Me("MustUpgrade"),Boolean)
            End Get
            Set
                Me("MustUpgrade") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MIXadif() As Boolean
            Get
                Return CType(Me("MIXadif"),Boolean)
            End Get
            Set
                Me("MIXadif") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"& _ 
            Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xsi=""http://www.w3.org/2001/XMLS"& _ 
            "chema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" />")>  _
        Public Property FilterCountry() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("FilterCountry"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("FilterCountry") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"& _ 
            Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xsi=""http://www.w3.org/2001/XMLS"& _ 
            "chema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" />")>  _
        Public Property ListAlarmComment() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("ListAlarmComment"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("ListAlarmComment") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HRDvCOM1() As String
            Get
                Return CType(Me("HRDvCOM1"),String)
            End Get
            Set
                Me("HRDvCOM1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property HRDvCOM2() As String
            Get
                Return CType(Me("HRDvCOM2"),String)
            End Get
            Set
                Me("HRDvCOM2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1000")>  _
        Public Property RTTYtune() As Integer
            Get
                Return CType(Me("RTTYtune"),Integer)
            End Get
            Set
                Me("RTTYtune") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.galvonia.it/files/dxfc-version.txt")>  _
        Public Property URLversione() As String
            Get
                Return CType(Me("URLversione"),String)
            End Get
            Set
                Me("URLversione") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.hamfiles.example/files/entities.ini")>  _
        Public Property URLentita() As String
            Get
                Return CType(Me("URLentita"),String)
            End Get
            Set
                Me("URLentita") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://lotw.arrl.org/lotw-user-activity.csv")>  _
        Public Property URLutentiLOTW() As String
            Get
                Return CType(Me("URLutentiLOTW"),String)
            End Get
            Set
                Me("URLutentiLOTW") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://p1k.arrl.org/lotwuser/lotwreport.adi?")>  _
        Public Property URLreportLOTW() As String
            Get
                Return CType(Me("URLreportLOTW"),String)
            End Get
            Set
                Me("URLreportLOTW") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.serverlist-host.example/files/dxserver.dat")>  _
        Public Property URLserver() As String
            Get
                Return CType(Me("URLserver"),String)
            End Get
            Set
                Me("URLserver") = value
            End Set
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

    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.DX_Fighter_Cluster.My.MySettings
            Get
                Return Global.DX_Fighter_Cluster.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
