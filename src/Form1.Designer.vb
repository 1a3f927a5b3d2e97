<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DXCCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.INVIOAUTOMATICOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuMode = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DonationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchInTerminalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearSpotsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FilterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.SPOTConfirmedInBandAndModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SPOTNotLOTWUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemEU = New System.Windows.Forms.ToolStripMenuItem()
        Me.IfSpotterIsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EuropeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NorthAmericaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SouthAmericaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AfricaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OceaniaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EuropeanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NorthAmericanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SouthAmericanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AfricanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AsianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OceanianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.OutsideEuropeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutsideNorthAmericaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutsideSouthAmericaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutsideAfricaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutsideAsiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutsideOceaniaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FiltersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectCallToIgnoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomBandModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GeneralToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RadiosCATToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlarmsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LOTWUserListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DXCCEntitiesListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckForDXFIGHTERUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LOTWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatisticForDXCCPriorityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowHistoricalOfSpottedEntitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SniperModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.SystemInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.TextBoxHOST = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.TextBoxPORT = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ButtonCONNECT = New System.Windows.Forms.ToolStripSplitButton()
        Me.ServerListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ButtonBYE = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ComboBoxRadio = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ButtonCATconnect = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ButtonCATdisconnect = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ButtonSTAT = New System.Windows.Forms.ToolStripDropDownButton()
        Me.StatisticForBandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatisticForEntitiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusLabelRadio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusAutoSPOT = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusAutoANN = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ContextMenuStripListBox = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LBcercaGoogle = New System.Windows.Forms.ToolStripMenuItem()
        Me.LBcercaQRZ = New System.Windows.Forms.ToolStripMenuItem()
        Me.LBcercaQRZCQ = New System.Windows.Forms.ToolStripMenuItem()
        Me.LBcercaHAMQTH = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.LBshsta = New System.Windows.Forms.ToolStripMenuItem()
        Me.LBaddCallAlarms = New System.Windows.Forms.ToolStripMenuItem()
        Me.LBaddCountryAlarms = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.LBIgnoreCall = New System.Windows.Forms.ToolStripMenuItem()
        Me.LBIgnoreCountry = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.LBCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.TuneVFOAToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.TuneVFOBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripRTB = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem3QRZ = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemGoogle = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2Copia = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripTAB = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OnlyThisBandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStripNotifyIcon = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SendSPOTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendANNounceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabControlMAIN = New System.Windows.Forms.TabControl()
        Me.TabPageSPOT = New System.Windows.Forms.TabPage()
        Me.TabPageTERMINALE = New System.Windows.Forms.TabPage()
        Me.TabPageQUERY = New System.Windows.Forms.TabPage()
        Me.TabPageANN = New System.Windows.Forms.TabPage()
        Me.TabPageEVENT = New System.Windows.Forms.TabPage()
        Me.TabPageRADIO = New System.Windows.Forms.TabPage()
        Me.TabPageHELPER = New System.Windows.Forms.TabPage()
        Me.TabControlSPOT = New System.Windows.Forms.TabControl()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.StatusStripSPOT = New System.Windows.Forms.StatusStrip()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton160 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton80 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton60 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton40 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton30 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton20 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonVUSHF = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSplitButtonShowCUSTOM = New System.Windows.Forms.ToolStripSplitButton()
        Me.SelectBandsModesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItemCNFD = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemNoLOTW = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButtonAllerts = New System.Windows.Forms.ToolStripButton()
        Me.LabelSPOTstatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LabelSPOTstatusConferme = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabPageALL = New System.Windows.Forms.TabPage()
        Me.TabPageCUSTOM = New System.Windows.Forms.TabPage()
        Me.TabPageDXCCpriority = New System.Windows.Forms.TabPage()
        Me.TabPageAllert = New System.Windows.Forms.TabPage()
        Me.TabPageIgnored = New System.Windows.Forms.TabPage()
        Me.TabControlALL = New System.Windows.Forms.TabControl()
        Me.TabPageAllbm = New System.Windows.Forms.TabPage()
        Me.myListViewAllDX = New DX_Fighter_Cluster.myListView()
        Me.ColumnHeader51 = New System.Windows.Forms.ColumnHeader()
        Me.TabPageAllCW = New System.Windows.Forms.TabPage()
        Me.MyListViewCW = New DX_Fighter_Cluster.myListView()
        Me.ColumnHeader52 = New System.Windows.Forms.ColumnHeader()
        Me.TabPageAllPH = New System.Windows.Forms.TabPage()
        Me.MyListViewPH = New DX_Fighter_Cluster.myListView()
        Me.ColumnHeader54 = New System.Windows.Forms.ColumnHeader()
        Me.TabPageAllRY = New System.Windows.Forms.TabPage()
        Me.MyListViewRY = New DX_Fighter_Cluster.myListView()
        Me.ColumnHeader55 = New System.Windows.Forms.ColumnHeader()
        Me.TabControlCustom = New System.Windows.Forms.TabControl()
        Me.TabPageCustomAll = New System.Windows.Forms.TabPage()
        Me.MyListViewCustom = New DX_Fighter_Cluster.myListView()
        Me.ColumnHeader56 = New System.Windows.Forms.ColumnHeader()
        Me.TabPageCustomCW = New System.Windows.Forms.TabPage()
        Me.MyListViewCustomCW = New DX_Fighter_Cluster.myListView()
        Me.ColumnHeader57 = New System.Windows.Forms.ColumnHeader()
        Me.TabPageCustomPH = New System.Windows.Forms.TabPage()
        Me.MyListViewCustomPH = New DX_Fighter_Cluster.myListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.TabPageCustomRY = New System.Windows.Forms.TabPage()
        Me.MyListViewCustomRY = New DX_Fighter_Cluster.myListView()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.TabControlPriority = New System.Windows.Forms.TabControl()
        Me.TabPageNewOne = New System.Windows.Forms.TabPage()
        Me.ListViewNewOne = New System.Windows.Forms.ListView()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.TabPageNewOneBand = New System.Windows.Forms.TabPage()
        Me.ListViewNewOneBand = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.TabPageNewOneMode = New System.Windows.Forms.TabPage()
        Me.ListViewNewOneMode = New System.Windows.Forms.ListView()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ListViewAllert = New System.Windows.Forms.ListView()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ListViewIgnored = New System.Windows.Forms.ListView()
        Me.ColumnHeader53 = New System.Windows.Forms.ColumnHeader()
        Me.RichTextBoxTerminale = New System.Windows.Forms.RichTextBox()
        Me.ListViewQUERY = New System.Windows.Forms.ListView()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonClearQuery = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonShowDXin = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripComboBoxSHDX = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatusStripQUERY = New System.Windows.Forms.StatusStrip()
        Me.LabelDXstatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LabelDXstatusEntities = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LabelDXstatusConferme = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RichTextBoxANN = New System.Windows.Forms.RichTextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ListBoxWWV = New System.Windows.Forms.ListBox()
        Me.ListBoxCOMANDI = New System.Windows.Forms.ListBox()
        Me.PanelRADIO = New System.Windows.Forms.Panel()
        Me.GroupBoxA = New System.Windows.Forms.GroupBox()
        Me.LabelVFOA = New System.Windows.Forms.Label()
        Me.LabelModeA = New System.Windows.Forms.Label()
        Me.GroupBoxB = New System.Windows.Forms.GroupBox()
        Me.LabelVFOB = New System.Windows.Forms.Label()
        Me.LabelModeB = New System.Windows.Forms.Label()
        Me.GroupBoxS = New System.Windows.Forms.GroupBox()
        Me.LabelVFOS = New System.Windows.Forms.Label()
        Me.LabelModeS = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ButtonVFOab = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.TextBoxQRG = New System.Windows.Forms.TextBox()
        Me.CBmode = New System.Windows.Forms.ComboBox()
        Me.ButtonSETa = New System.Windows.Forms.Button()
        Me.ButtonSETb = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.ListBoxTunedSpot = New System.Windows.Forms.ListBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxLoTWsearch = New System.Windows.Forms.TextBox()
        Me.ButtonLOTWpaste = New System.Windows.Forms.Button()
        Me.ButtonLOTWCopy = New System.Windows.Forms.Button()
        Me.lotwtoqrz = New System.Windows.Forms.Button()
        Me.TextBoxLOTWinfo1 = New System.Windows.Forms.TextBox()
        Me.TextBoxLOTWinfo2 = New System.Windows.Forms.TextBox()
        Me.TextBoxCOMMAND = New System.Windows.Forms.RichTextBox()
        Me.ButtonINVIA = New System.Windows.Forms.Button()
        Me.ButtonSPOT = New System.Windows.Forms.Button()
        Me.ButtonTALK = New System.Windows.Forms.Button()
        Me.ButtonAnnounce = New System.Windows.Forms.Button()
        Me.ButtonSHANN = New System.Windows.Forms.Button()
        Me.ButtonSHSTA = New System.Windows.Forms.Button()
        Me.ButtonDX = New System.Windows.Forms.Button()
        Me.ButtonWWV = New System.Windows.Forms.Button()
        Me.ButtonHELP = New System.Windows.Forms.Button()
        Me.CheckBoxPrimoPiano = New System.Windows.Forms.CheckBox()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TimerHAMLIB = New System.Windows.Forms.Timer(Me.components)
        Me.TimerAutoANN = New System.Windows.Forms.Timer(Me.components)
        Me.TimerAutoSPOT = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStripListBox.SuspendLayout()
        Me.ContextMenuStripRTB.SuspendLayout()
        Me.ContextMenuStripTAB.SuspendLayout()
        Me.ContextMenuStripNotifyIcon.SuspendLayout()
        Me.TabControlMAIN.SuspendLayout()
        Me.TabPageSPOT.SuspendLayout()
        Me.TabPageTERMINALE.SuspendLayout()
        Me.TabPageQUERY.SuspendLayout()
        Me.TabPageANN.SuspendLayout()
        Me.TabPageEVENT.SuspendLayout()
        Me.TabPageRADIO.SuspendLayout()
        Me.TabPageHELPER.SuspendLayout()
        Me.TabControlSPOT.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.StatusStripSPOT.SuspendLayout()
        Me.TabPageALL.SuspendLayout()
        Me.TabPageCUSTOM.SuspendLayout()
        Me.TabPageDXCCpriority.SuspendLayout()
        Me.TabPageAllert.SuspendLayout()
        Me.TabPageIgnored.SuspendLayout()
        Me.TabControlALL.SuspendLayout()
        Me.TabPageAllbm.SuspendLayout()
        Me.TabPageAllCW.SuspendLayout()
        Me.TabPageAllPH.SuspendLayout()
        Me.TabPageAllRY.SuspendLayout()
        Me.TabControlCustom.SuspendLayout()
        Me.TabPageCustomAll.SuspendLayout()
        Me.TabPageCustomCW.SuspendLayout()
        Me.TabPageCustomPH.SuspendLayout()
        Me.TabPageCustomRY.SuspendLayout()
        Me.TabControlPriority.SuspendLayout()
        Me.TabPageNewOne.SuspendLayout()
        Me.TabPageNewOneBand.SuspendLayout()
        Me.TabPageNewOneMode.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.StatusStripQUERY.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PanelRADIO.SuspendLayout()
        Me.GroupBoxA.SuspendLayout()
        Me.GroupBoxB.SuspendLayout()
        Me.GroupBoxS.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.DXCCToolStripMenuItem, Me.CommandToolStripMenuItem, Me.INVIOAUTOMATICOToolStripMenuItem, Me.ToolStripMenuMode, Me.ToolStripMenuItem1, Me.DonationToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchInTerminalToolStripMenuItem, Me.ToolStripSeparator12, Me.ClearSpotsToolStripMenuItem, Me.FilterToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "File"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StationToolStripMenuItem, Me.GeneralToolStripMenuItem, Me.RadiosCATToolStripMenuItem, Me.AlarmsToolStripMenuItem, Me.ToolStripSeparator7, Me.UpdateToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'DXCCToolStripMenuItem
        '
        Me.DXCCToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LOTWToolStripMenuItem, Me.LogBookToolStripMenuItem, Me.ToolStripSeparator16, Me.StatisticForDXCCPriorityToolStripMenuItem, Me.ShowHistoricalOfSpottedEntitiesToolStripMenuItem})
        Me.DXCCToolStripMenuItem.Name = "DXCCToolStripMenuItem"
        Me.DXCCToolStripMenuItem.Text = "DXCC"
        '
        'CommandToolStripMenuItem
        '
        Me.CommandToolStripMenuItem.Enabled = False
        Me.CommandToolStripMenuItem.Name = "CommandToolStripMenuItem"
        Me.CommandToolStripMenuItem.Text = "Commands"
        '
        'INVIOAUTOMATICOToolStripMenuItem
        '
        Me.INVIOAUTOMATICOToolStripMenuItem.Enabled = False
        Me.INVIOAUTOMATICOToolStripMenuItem.Name = "INVIOAUTOMATICOToolStripMenuItem"
        Me.INVIOAUTOMATICOToolStripMenuItem.Text = "Auto send"
        '
        'ToolStripMenuMode
        '
        Me.ToolStripMenuMode.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SniperModeToolStripMenuItem, Me.MiniScreenToolStripMenuItem})
        Me.ToolStripMenuMode.Enabled = False
        Me.ToolStripMenuMode.Name = "ToolStripMenuMode"
        Me.ToolStripMenuMode.Text = "Mode"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripSeparator8, Me.SystemInfoToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "?"
        '
        'DonationToolStripMenuItem
        '
        Me.DonationToolStripMenuItem.Name = "DonationToolStripMenuItem"
        Me.DonationToolStripMenuItem.Text = "Donation"
        '
        'SearchInTerminalToolStripMenuItem
        '
        Me.SearchInTerminalToolStripMenuItem.Name = "SearchInTerminalToolStripMenuItem"
        Me.SearchInTerminalToolStripMenuItem.Text = "Search in terminal"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        '
        'ClearSpotsToolStripMenuItem
        '
        Me.ClearSpotsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearAllToolStripMenuItem, Me.ToolStripSeparator11, Me.SPOTConfirmedInBandAndModeToolStripMenuItem, Me.SPOTNotLOTWUserToolStripMenuItem, Me.ToolStripSeparator23, Me.ToolStripMenuItemEU, Me.IfSpotterIsToolStripMenuItem})
        Me.ClearSpotsToolStripMenuItem.Name = "ClearSpotsToolStripMenuItem"
        Me.ClearSpotsToolStripMenuItem.Text = "Clear SPOT"
        '
        'FilterToolStripMenuItem
        '
        Me.FilterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FiltersToolStripMenuItem, Me.SelectCallToIgnoreToolStripMenuItem, Me.CustomBandModeToolStripMenuItem})
        Me.FilterToolStripMenuItem.Name = "FilterToolStripMenuItem"
        Me.FilterToolStripMenuItem.Text = "Filter"
        '
        'ClearAllToolStripMenuItem
        '
        Me.ClearAllToolStripMenuItem.Name = "ClearAllToolStripMenuItem"
        Me.ClearAllToolStripMenuItem.Text = "Clear all"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        '
        'SPOTConfirmedInBandAndModeToolStripMenuItem
        '
        Me.SPOTConfirmedInBandAndModeToolStripMenuItem.Name = "SPOTConfirmedInBandAndModeToolStripMenuItem"
        Me.SPOTConfirmedInBandAndModeToolStripMenuItem.Text = "SPOT confirmed in band and mode"
        '
        'SPOTNotLOTWUserToolStripMenuItem
        '
        Me.SPOTNotLOTWUserToolStripMenuItem.Name = "SPOTNotLOTWUserToolStripMenuItem"
        Me.SPOTNotLOTWUserToolStripMenuItem.Text = "SPOT not LOTW user"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        '
        'ToolStripMenuItemEU
        '
        Me.ToolStripMenuItemEU.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EuropeToolStripMenuItem, Me.NorthAmericaToolStripMenuItem, Me.SouthAmericaToolStripMenuItem, Me.AfricaToolStripMenuItem, Me.AsiaToolStripMenuItem, Me.OceaniaToolStripMenuItem})
        Me.ToolStripMenuItemEU.Name = "ToolStripMenuItemEU"
        Me.ToolStripMenuItemEU.Text = "If DX is in"
        '
        'IfSpotterIsToolStripMenuItem
        '
        Me.IfSpotterIsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EuropeanToolStripMenuItem, Me.NorthAmericanToolStripMenuItem, Me.SouthAmericanToolStripMenuItem, Me.AfricanToolStripMenuItem, Me.AsianToolStripMenuItem, Me.OceanianToolStripMenuItem, Me.ToolStripSeparator22, Me.OutsideEuropeToolStripMenuItem, Me.OutsideNorthAmericaToolStripMenuItem, Me.OutsideSouthAmericaToolStripMenuItem, Me.OutsideAfricaToolStripMenuItem, Me.OutsideAsiaToolStripMenuItem, Me.OutsideOceaniaToolStripMenuItem})
        Me.IfSpotterIsToolStripMenuItem.Name = "IfSpotterIsToolStripMenuItem"
        Me.IfSpotterIsToolStripMenuItem.Text = "If spotter is"
        '
        'EuropeToolStripMenuItem
        '
        Me.EuropeToolStripMenuItem.Name = "EuropeToolStripMenuItem"
        Me.EuropeToolStripMenuItem.Text = "Europe"
        '
        'NorthAmericaToolStripMenuItem
        '
        Me.NorthAmericaToolStripMenuItem.Name = "NorthAmericaToolStripMenuItem"
        Me.NorthAmericaToolStripMenuItem.Text = "North America"
        '
        'SouthAmericaToolStripMenuItem
        '
        Me.SouthAmericaToolStripMenuItem.Name = "SouthAmericaToolStripMenuItem"
        Me.SouthAmericaToolStripMenuItem.Text = "South America"
        '
        'AfricaToolStripMenuItem
        '
        Me.AfricaToolStripMenuItem.Name = "AfricaToolStripMenuItem"
        Me.AfricaToolStripMenuItem.Text = "Africa"
        '
        'AsiaToolStripMenuItem
        '
        Me.AsiaToolStripMenuItem.Name = "AsiaToolStripMenuItem"
        Me.AsiaToolStripMenuItem.Text = "Asia"
        '
        'OceaniaToolStripMenuItem
        '
        Me.OceaniaToolStripMenuItem.Name = "OceaniaToolStripMenuItem"
        Me.OceaniaToolStripMenuItem.Text = "Oceania"
        '
        'EuropeanToolStripMenuItem
        '
        Me.EuropeanToolStripMenuItem.Name = "EuropeanToolStripMenuItem"
        Me.EuropeanToolStripMenuItem.Text = "European"
        '
        'NorthAmericanToolStripMenuItem
        '
        Me.NorthAmericanToolStripMenuItem.Name = "NorthAmericanToolStripMenuItem"
        Me.NorthAmericanToolStripMenuItem.Text = "North American"
        '
        'SouthAmericanToolStripMenuItem
        '
        Me.SouthAmericanToolStripMenuItem.Name = "SouthAmericanToolStripMenuItem"
        Me.SouthAmericanToolStripMenuItem.Text = "South American"
        '
        'AfricanToolStripMenuItem
        '
        Me.AfricanToolStripMenuItem.Name = "AfricanToolStripMenuItem"
        Me.AfricanToolStripMenuItem.Text = "African"
        '
        'AsianToolStripMenuItem
        '
        Me.AsianToolStripMenuItem.Name = "AsianToolStripMenuItem"
        Me.AsianToolStripMenuItem.Text = "Asian"
        '
        'OceanianToolStripMenuItem
        '
        Me.OceanianToolStripMenuItem.Name = "OceanianToolStripMenuItem"
        Me.OceanianToolStripMenuItem.Text = "Oceanian"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        '
        'OutsideEuropeToolStripMenuItem
        '
        Me.OutsideEuropeToolStripMenuItem.Name = "OutsideEuropeToolStripMenuItem"
        Me.OutsideEuropeToolStripMenuItem.Text = "Outside Europe"
        '
        'OutsideNorthAmericaToolStripMenuItem
        '
        Me.OutsideNorthAmericaToolStripMenuItem.Name = "OutsideNorthAmericaToolStripMenuItem"
        Me.OutsideNorthAmericaToolStripMenuItem.Text = "Outside North America"
        '
        'OutsideSouthAmericaToolStripMenuItem
        '
        Me.OutsideSouthAmericaToolStripMenuItem.Name = "OutsideSouthAmericaToolStripMenuItem"
        Me.OutsideSouthAmericaToolStripMenuItem.Text = "Outside South America"
        '
        'OutsideAfricaToolStripMenuItem
        '
        Me.OutsideAfricaToolStripMenuItem.Name = "OutsideAfricaToolStripMenuItem"
        Me.OutsideAfricaToolStripMenuItem.Text = "Outside Africa"
        '
        'OutsideAsiaToolStripMenuItem
        '
        Me.OutsideAsiaToolStripMenuItem.Name = "OutsideAsiaToolStripMenuItem"
        Me.OutsideAsiaToolStripMenuItem.Text = "Outside Asia"
        '
        'OutsideOceaniaToolStripMenuItem
        '
        Me.OutsideOceaniaToolStripMenuItem.Name = "OutsideOceaniaToolStripMenuItem"
        Me.OutsideOceaniaToolStripMenuItem.Text = "Outside Oceania"
        '
        'FiltersToolStripMenuItem
        '
        Me.FiltersToolStripMenuItem.Name = "FiltersToolStripMenuItem"
        Me.FiltersToolStripMenuItem.Text = "Filters"
        '
        'SelectCallToIgnoreToolStripMenuItem
        '
        Me.SelectCallToIgnoreToolStripMenuItem.Name = "SelectCallToIgnoreToolStripMenuItem"
        Me.SelectCallToIgnoreToolStripMenuItem.Text = "Select call to ignore"
        '
        'CustomBandModeToolStripMenuItem
        '
        Me.CustomBandModeToolStripMenuItem.Name = "CustomBandModeToolStripMenuItem"
        Me.CustomBandModeToolStripMenuItem.Text = "Custom bands and modes"
        '
        'StationToolStripMenuItem
        '
        Me.StationToolStripMenuItem.Name = "StationToolStripMenuItem"
        Me.StationToolStripMenuItem.Text = "Station"
        '
        'GeneralToolStripMenuItem
        '
        Me.GeneralToolStripMenuItem.Name = "GeneralToolStripMenuItem"
        Me.GeneralToolStripMenuItem.Text = "General"
        '
        'RadiosCATToolStripMenuItem
        '
        Me.RadiosCATToolStripMenuItem.Name = "RadiosCATToolStripMenuItem"
        Me.RadiosCATToolStripMenuItem.Text = "Radios (CAT)"
        '
        'AlarmsToolStripMenuItem
        '
        Me.AlarmsToolStripMenuItem.Name = "AlarmsToolStripMenuItem"
        Me.AlarmsToolStripMenuItem.Text = "Alarms"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LOTWUserListToolStripMenuItem, Me.DXCCEntitiesListToolStripMenuItem, Me.ToolStripSeparator15, Me.CheckForDXFIGHTERUpdateToolStripMenuItem})
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        Me.UpdateToolStripMenuItem.Text = "Update"
        '
        'LOTWUserListToolStripMenuItem
        '
        Me.LOTWUserListToolStripMenuItem.Name = "LOTWUserListToolStripMenuItem"
        Me.LOTWUserListToolStripMenuItem.Text = "LOTW user list"
        '
        'DXCCEntitiesListToolStripMenuItem
        '
        Me.DXCCEntitiesListToolStripMenuItem.Name = "DXCCEntitiesListToolStripMenuItem"
        Me.DXCCEntitiesListToolStripMenuItem.Text = "DXCC entities list"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        '
        'CheckForDXFIGHTERUpdateToolStripMenuItem
        '
        Me.CheckForDXFIGHTERUpdateToolStripMenuItem.Name = "CheckForDXFIGHTERUpdateToolStripMenuItem"
        Me.CheckForDXFIGHTERUpdateToolStripMenuItem.Text = "Check for DX FIGHTER update"
        '
        'LOTWToolStripMenuItem
        '
        Me.LOTWToolStripMenuItem.Name = "LOTWToolStripMenuItem"
        Me.LOTWToolStripMenuItem.Text = "LOTW"
        '
        'LogBookToolStripMenuItem
        '
        Me.LogBookToolStripMenuItem.Name = "LogBookToolStripMenuItem"
        Me.LogBookToolStripMenuItem.Text = "LogBook"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        '
        'StatisticForDXCCPriorityToolStripMenuItem
        '
        Me.StatisticForDXCCPriorityToolStripMenuItem.Name = "StatisticForDXCCPriorityToolStripMenuItem"
        Me.StatisticForDXCCPriorityToolStripMenuItem.Text = "Statistic for DXCC priority"
        '
        'ShowHistoricalOfSpottedEntitiesToolStripMenuItem
        '
        Me.ShowHistoricalOfSpottedEntitiesToolStripMenuItem.Name = "ShowHistoricalOfSpottedEntitiesToolStripMenuItem"
        Me.ShowHistoricalOfSpottedEntitiesToolStripMenuItem.Text = "Show historical of spotted entities"
        '
        'SniperModeToolStripMenuItem
        '
        Me.SniperModeToolStripMenuItem.Name = "SniperModeToolStripMenuItem"
        Me.SniperModeToolStripMenuItem.Text = "Sniper mode"
        '
        'MiniScreenToolStripMenuItem
        '
        Me.MiniScreenToolStripMenuItem.Name = "MiniScreenToolStripMenuItem"
        Me.MiniScreenToolStripMenuItem.Text = "MiniScreen"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "About DX FIGHTER Cluster"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        '
        'SystemInfoToolStripMenuItem
        '
        Me.SystemInfoToolStripMenuItem.Name = "SystemInfoToolStripMenuItem"
        Me.SystemInfoToolStripMenuItem.Text = "System info"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.TextBoxHOST, Me.ToolStripSeparator1, Me.ToolStripLabel2, Me.TextBoxPORT, Me.ToolStripSeparator2, Me.ButtonCONNECT, Me.ToolStripSeparator3, Me.ButtonBYE, Me.ToolStripSeparator4, Me.ComboBoxRadio, Me.ToolStripSeparator5, Me.ButtonCATconnect, Me.ToolStripSeparator6, Me.ButtonCATdisconnect})
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Text = "Host:"
        '
        'TextBoxHOST
        '
        Me.TextBoxHOST.Name = "TextBoxHOST"
        Me.TextBoxHOST.Size = New System.Drawing.Size(160, 25)
        Me.TextBoxHOST.TextBox.MinimumSize = New System.Drawing.Size(160, 0)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Text = "Port:"
        '
        'TextBoxPORT
        '
        Me.TextBoxPORT.Name = "TextBoxPORT"
        Me.TextBoxPORT.Size = New System.Drawing.Size(50, 25)
        Me.TextBoxPORT.TextBox.MinimumSize = New System.Drawing.Size(50, 0)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ButtonCONNECT
        '
        Me.ButtonCONNECT.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ServerListToolStripMenuItem})
        Me.ButtonCONNECT.Name = "ButtonCONNECT"
        Me.ButtonCONNECT.Text = "Connect"
        '
        'ServerListToolStripMenuItem
        '
        Me.ServerListToolStripMenuItem.Name = "ServerListToolStripMenuItem"
        Me.ServerListToolStripMenuItem.Text = "Server list"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'ButtonBYE
        '
        Me.ButtonBYE.Enabled = False
        Me.ButtonBYE.Name = "ButtonBYE"
        Me.ButtonBYE.Text = "BYE"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'ComboBoxRadio
        '
        Me.ComboBoxRadio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRadio.Name = "ComboBoxRadio"
        Me.ComboBoxRadio.Size = New System.Drawing.Size(150, 25)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'ButtonCATconnect
        '
        Me.ButtonCATconnect.Name = "ButtonCATconnect"
        Me.ButtonCATconnect.Text = "CAT connect"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'ButtonCATdisconnect
        '
        Me.ButtonCATdisconnect.Enabled = False
        Me.ButtonCATdisconnect.Name = "ButtonCATdisconnect"
        Me.ButtonCATdisconnect.Text = "CAT disconnect"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonSTAT, Me.StatusLabelRadio, Me.StatusAutoSPOT, Me.StatusAutoANN})
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'ButtonSTAT
        '
        Me.ButtonSTAT.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatisticForBandToolStripMenuItem, Me.StatisticForEntitiesToolStripMenuItem})
        Me.ButtonSTAT.Enabled = False
        Me.ButtonSTAT.Name = "ButtonSTAT"
        Me.ButtonSTAT.Text = "ANN(0) - WWV(0) - SPOT(0)"
        '
        'StatisticForBandToolStripMenuItem
        '
        Me.StatisticForBandToolStripMenuItem.Name = "StatisticForBandToolStripMenuItem"
        Me.StatisticForBandToolStripMenuItem.Text = "Statistic for band"
        '
        'StatisticForEntitiesToolStripMenuItem
        '
        Me.StatisticForEntitiesToolStripMenuItem.Name = "StatisticForEntitiesToolStripMenuItem"
        Me.StatisticForEntitiesToolStripMenuItem.Text = "Statistic for entities"
        '
        'StatusLabelRadio
        '
        Me.StatusLabelRadio.Enabled = False
        Me.StatusLabelRadio.Name = "StatusLabelRadio"
        Me.StatusLabelRadio.Text = "..."
        '
        'StatusAutoSPOT
        '
        Me.StatusAutoSPOT.Enabled = False
        Me.StatusAutoSPOT.Name = "StatusAutoSPOT"
        Me.StatusAutoSPOT.Text = "Auto SPOT"
        '
        'StatusAutoANN
        '
        Me.StatusAutoANN.Enabled = False
        Me.StatusAutoANN.Name = "StatusAutoANN"
        Me.StatusAutoANN.Text = "Auto ANN"
        '
        'ContextMenuStripListBox
        '
        Me.ContextMenuStripListBox.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LBcercaGoogle, Me.LBcercaQRZ, Me.LBcercaQRZCQ, Me.LBcercaHAMQTH, Me.ToolStripSeparator10, Me.LBshsta, Me.LBaddCallAlarms, Me.LBaddCountryAlarms, Me.ToolStripSeparator20, Me.LBIgnoreCall, Me.LBIgnoreCountry, Me.ToolStripSeparator21, Me.LBCopy, Me.ToolStripSeparator14, Me.TuneVFOAToolStrip, Me.TuneVFOBToolStripMenuItem})
        Me.ContextMenuStripListBox.Name = "ContextMenuStripListBox"
        '
        'LBcercaGoogle
        '
        Me.LBcercaGoogle.Name = "LBcercaGoogle"
        Me.LBcercaGoogle.Text = "Search on Google"
        '
        'LBcercaQRZ
        '
        Me.LBcercaQRZ.Name = "LBcercaQRZ"
        Me.LBcercaQRZ.Text = "Look on QRZ.com"
        '
        'LBcercaQRZCQ
        '
        Me.LBcercaQRZCQ.Name = "LBcercaQRZCQ"
        Me.LBcercaQRZCQ.Text = "Look on QRZCQ.com"
        '
        'LBcercaHAMQTH
        '
        Me.LBcercaHAMQTH.Name = "LBcercaHAMQTH"
        Me.LBcercaHAMQTH.Text = "Look on HAMQTH.com"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        '
        'LBshsta
        '
        Me.LBshsta.Name = "LBshsta"
        Me.LBshsta.Text = "SHOW/STA"
        '
        'LBaddCallAlarms
        '
        Me.LBaddCallAlarms.Name = "LBaddCallAlarms"
        Me.LBaddCallAlarms.Text = "Add call to alarms"
        '
        'LBaddCountryAlarms
        '
        Me.LBaddCountryAlarms.Name = "LBaddCountryAlarms"
        Me.LBaddCountryAlarms.Text = "Add entity to alarms"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        '
        'LBIgnoreCall
        '
        Me.LBIgnoreCall.Name = "LBIgnoreCall"
        Me.LBIgnoreCall.Text = "Ignore call"
        '
        'LBIgnoreCountry
        '
        Me.LBIgnoreCountry.Name = "LBIgnoreCountry"
        Me.LBIgnoreCountry.Text = "Ignore entity"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        '
        'LBCopy
        '
        Me.LBCopy.Name = "LBCopy"
        Me.LBCopy.Text = "Copy call"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        '
        'TuneVFOAToolStrip
        '
        Me.TuneVFOAToolStrip.Enabled = False
        Me.TuneVFOAToolStrip.Name = "TuneVFOAToolStrip"
        Me.TuneVFOAToolStrip.Tag = "A"
        Me.TuneVFOAToolStrip.Text = "Tune VFO-A"
        '
        'TuneVFOBToolStripMenuItem
        '
        Me.TuneVFOBToolStripMenuItem.Enabled = False
        Me.TuneVFOBToolStripMenuItem.Name = "TuneVFOBToolStripMenuItem"
        Me.TuneVFOBToolStripMenuItem.Tag = "B"
        Me.TuneVFOBToolStripMenuItem.Text = "Tune VFO-B"
        '
        'ContextMenuStripRTB
        '
        Me.ContextMenuStripRTB.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3QRZ, Me.ToolStripMenuItemGoogle, Me.ToolStripMenuItem2Copia})
        Me.ContextMenuStripRTB.Name = "ContextMenuStripRTB"
        '
        'ToolStripMenuItem3QRZ
        '
        Me.ToolStripMenuItem3QRZ.Name = "ToolStripMenuItem3QRZ"
        Me.ToolStripMenuItem3QRZ.Text = "look on QRZ.com"
        '
        'ToolStripMenuItemGoogle
        '
        Me.ToolStripMenuItemGoogle.Name = "ToolStripMenuItemGoogle"
        Me.ToolStripMenuItemGoogle.Text = "search on Google"
        '
        'ToolStripMenuItem2Copia
        '
        Me.ToolStripMenuItem2Copia.Name = "ToolStripMenuItem2Copia"
        Me.ToolStripMenuItem2Copia.Text = "Copy"
        '
        'ContextMenuStripTAB
        '
        Me.ContextMenuStripTAB.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OnlyThisBandToolStripMenuItem})
        Me.ContextMenuStripTAB.Name = "ContextMenuStripTAB"
        '
        'OnlyThisBandToolStripMenuItem
        '
        Me.OnlyThisBandToolStripMenuItem.Name = "OnlyThisBandToolStripMenuItem"
        Me.OnlyThisBandToolStripMenuItem.Text = "Show only this band SPOT"
        '
        'ContextMenuStripNotifyIcon
        '
        Me.ContextMenuStripNotifyIcon.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SendSPOTToolStripMenuItem, Me.SendANNounceToolStripMenuItem, Me.ToolStripTextBox1, Me.ToolStripSeparator17, Me.ModeToolStripMenuItem})
        Me.ContextMenuStripNotifyIcon.Name = "ContextMenuStripNotifyIcon"
        '
        'SendSPOTToolStripMenuItem
        '
        Me.SendSPOTToolStripMenuItem.Name = "SendSPOTToolStripMenuItem"
        Me.SendSPOTToolStripMenuItem.Text = "Send SPOT"
        '
        'SendANNounceToolStripMenuItem
        '
        Me.SendANNounceToolStripMenuItem.Name = "SendANNounceToolStripMenuItem"
        Me.SendANNounceToolStripMenuItem.Text = "Send ANNounce"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.ReadOnly = True
        Me.ToolStripTextBox1.Text = "Send TALK"
        AddHandler Me.ToolStripTextBox1.TextBox.Click, AddressOf ButtonTALK_Click
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        '
        'ModeToolStripMenuItem
        '
        Me.ModeToolStripMenuItem.Name = "ModeToolStripMenuItem"
        Me.ModeToolStripMenuItem.Text = "Sniper mode"
        '
        'TabControlMAIN
        '
        Me.TabControlMAIN.Anchor = (((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right)
        Me.TabControlMAIN.Controls.Add(Me.TabPageSPOT)
        Me.TabControlMAIN.Controls.Add(Me.TabPageTERMINALE)
        Me.TabControlMAIN.Controls.Add(Me.TabPageQUERY)
        Me.TabControlMAIN.Controls.Add(Me.TabPageANN)
        Me.TabControlMAIN.Controls.Add(Me.TabPageEVENT)
        Me.TabControlMAIN.Controls.Add(Me.TabPageRADIO)
        Me.TabControlMAIN.Controls.Add(Me.TabPageHELPER)
        Me.TabControlMAIN.Location = New System.Drawing.Point(0, 49)
        Me.TabControlMAIN.Name = "TabControlMAIN"
        Me.TabControlMAIN.Size = New System.Drawing.Size(1000, 573)
        '
        'TabPageSPOT
        '
        Me.TabPageSPOT.Controls.Add(Me.TabControlSPOT)
        Me.TabPageSPOT.Controls.Add(Me.ToolStrip3)
        Me.TabPageSPOT.Controls.Add(Me.StatusStripSPOT)
        Me.TabPageSPOT.Name = "TabPageSPOT"
        Me.TabPageSPOT.Text = "SPOT"
        '
        'TabPageTERMINALE
        '
        Me.TabPageTERMINALE.Controls.Add(Me.RichTextBoxTerminale)
        Me.TabPageTERMINALE.Name = "TabPageTERMINALE"
        Me.TabPageTERMINALE.Text = "Terminal"
        '
        'TabPageQUERY
        '
        Me.TabPageQUERY.Controls.Add(Me.ListViewQUERY)
        Me.TabPageQUERY.Controls.Add(Me.ToolStrip2)
        Me.TabPageQUERY.Controls.Add(Me.StatusStripQUERY)
        Me.TabPageQUERY.Name = "TabPageQUERY"
        Me.TabPageQUERY.Text = "QUERY"
        '
        'TabPageANN
        '
        Me.TabPageANN.Controls.Add(Me.SplitContainer1)
        Me.TabPageANN.Name = "TabPageANN"
        Me.TabPageANN.Text = "ANN - WWV"
        '
        'TabPageEVENT
        '
        Me.TabPageEVENT.Controls.Add(Me.ListBoxCOMANDI)
        Me.TabPageEVENT.Name = "TabPageEVENT"
        Me.TabPageEVENT.Text = "Events"
        '
        'TabPageRADIO
        '
        Me.TabPageRADIO.Controls.Add(Me.PanelRADIO)
        Me.TabPageRADIO.Controls.Add(Me.GroupBox12)
        Me.TabPageRADIO.Controls.Add(Me.GroupBox11)
        Me.TabPageRADIO.Name = "TabPageRADIO"
        Me.TabPageRADIO.Text = "Radio"
        '
        'TabPageHELPER
        '
        Me.TabPageHELPER.Controls.Add(Me.GroupBox3)
        Me.TabPageHELPER.Name = "TabPageHELPER"
        Me.TabPageHELPER.Text = "Helper"
        '
        'TabControlSPOT
        '
        Me.TabControlSPOT.Controls.Add(Me.TabPageALL)
        Me.TabControlSPOT.Controls.Add(Me.TabPageCUSTOM)
        Me.TabControlSPOT.Controls.Add(Me.TabPageDXCCpriority)
        Me.TabControlSPOT.Controls.Add(Me.TabPageAllert)
        Me.TabControlSPOT.Controls.Add(Me.TabPageIgnored)
        Me.TabControlSPOT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlSPOT.Name = "TabControlSPOT"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.ContextMenuStrip = Me.ContextMenuStripTAB
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel3, Me.ToolStripButton160, Me.ToolStripButton80, Me.ToolStripButton60, Me.ToolStripButton40, Me.ToolStripButton30, Me.ToolStripButton20, Me.ToolStripButton17, Me.ToolStripButton15, Me.ToolStripButton12, Me.ToolStripButton10, Me.ToolStripButton6, Me.ToolStripButton4, Me.ToolStripButtonVUSHF, Me.ToolStripSeparator13, Me.ToolStripSplitButtonShowCUSTOM, Me.ToolStripDropDownButton1, Me.ToolStripButtonAllerts})
        Me.ToolStrip3.Name = "ToolStrip3"
        '
        'StatusStripSPOT
        '
        Me.StatusStripSPOT.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LabelSPOTstatus, Me.LabelSPOTstatusConferme})
        Me.StatusStripSPOT.Name = "StatusStripSPOT"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Text = "Bands:"
        '
        'ToolStripButton160
        '
        Me.ToolStripButton160.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton160.Name = "ToolStripButton160"
        Me.ToolStripButton160.Text = "160Mt"
        '
        'ToolStripButton80
        '
        Me.ToolStripButton80.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton80.Name = "ToolStripButton80"
        Me.ToolStripButton80.Text = "80Mt"
        '
        'ToolStripButton60
        '
        Me.ToolStripButton60.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton60.Name = "ToolStripButton60"
        Me.ToolStripButton60.Text = "60Mt"
        '
        'ToolStripButton40
        '
        Me.ToolStripButton40.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton40.Name = "ToolStripButton40"
        Me.ToolStripButton40.Text = "40Mt"
        '
        'ToolStripButton30
        '
        Me.ToolStripButton30.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton30.Name = "ToolStripButton30"
        Me.ToolStripButton30.Text = "30Mt"
        '
        'ToolStripButton20
        '
        Me.ToolStripButton20.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton20.Name = "ToolStripButton20"
        Me.ToolStripButton20.Text = "20Mt"
        '
        'ToolStripButton17
        '
        Me.ToolStripButton17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.Text = "17Mt"
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Text = "15Mt"
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Text = "12Mt"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Text = "10Mt"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Text = "6Mt"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Text = "4Mt"
        '
        'ToolStripButtonVUSHF
        '
        Me.ToolStripButtonVUSHF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonVUSHF.Name = "ToolStripButtonVUSHF"
        Me.ToolStripButtonVUSHF.Text = "V-U-SHF"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        '
        'ToolStripSplitButtonShowCUSTOM
        '
        Me.ToolStripSplitButtonShowCUSTOM.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectBandsModesToolStripMenuItem})
        Me.ToolStripSplitButtonShowCUSTOM.Name = "ToolStripSplitButtonShowCUSTOM"
        Me.ToolStripSplitButtonShowCUSTOM.Text = "Show CUSTOM"
        '
        'SelectBandsModesToolStripMenuItem
        '
        Me.SelectBandsModesToolStripMenuItem.Name = "SelectBandsModesToolStripMenuItem"
        Me.SelectBandsModesToolStripMenuItem.Text = "Select bands and modes"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemCNFD, Me.ToolStripMenuItemNoLOTW})
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Text = "Clear SPOT"
        '
        'ToolStripMenuItemCNFD
        '
        Me.ToolStripMenuItemCNFD.Name = "ToolStripMenuItemCNFD"
        Me.ToolStripMenuItemCNFD.Text = "SPOT confirmed in band and mode"
        '
        'ToolStripMenuItemNoLOTW
        '
        Me.ToolStripMenuItemNoLOTW.Name = "ToolStripMenuItemNoLOTW"
        Me.ToolStripMenuItemNoLOTW.Text = "SPOT not LOTW user"
        '
        'ToolStripButtonAllerts
        '
        Me.ToolStripButtonAllerts.Name = "ToolStripButtonAllerts"
        Me.ToolStripButtonAllerts.Text = "Allerts"
        '
        'LabelSPOTstatus
        '
        Me.LabelSPOTstatus.Name = "LabelSPOTstatus"
        Me.LabelSPOTstatus.Text = "..."
        '
        'LabelSPOTstatusConferme
        '
        Me.LabelSPOTstatusConferme.Name = "LabelSPOTstatusConferme"
        Me.LabelSPOTstatusConferme.Text = "..."
        '
        'TabPageALL
        '
        Me.TabPageALL.Controls.Add(Me.TabControlALL)
        Me.TabPageALL.Name = "TabPageALL"
        Me.TabPageALL.Text = "All Bands"
        '
        'TabPageCUSTOM
        '
        Me.TabPageCUSTOM.Controls.Add(Me.TabControlCustom)
        Me.TabPageCUSTOM.Name = "TabPageCUSTOM"
        Me.TabPageCUSTOM.Text = "Custom Bands and Modes"
        '
        'TabPageDXCCpriority
        '
        Me.TabPageDXCCpriority.Controls.Add(Me.TabControlPriority)
        Me.TabPageDXCCpriority.Name = "TabPageDXCCpriority"
        Me.TabPageDXCCpriority.Text = "DXCC priority"
        '
        'TabPageAllert
        '
        Me.TabPageAllert.Controls.Add(Me.ListViewAllert)
        Me.TabPageAllert.Name = "TabPageAllert"
        Me.TabPageAllert.Text = "Allerts"
        '
        'TabPageIgnored
        '
        Me.TabPageIgnored.Controls.Add(Me.ListViewIgnored)
        Me.TabPageIgnored.Name = "TabPageIgnored"
        Me.TabPageIgnored.Text = "Ignored SPOT"
        '
        'TabControlALL
        '
        Me.TabControlALL.Controls.Add(Me.TabPageAllbm)
        Me.TabControlALL.Controls.Add(Me.TabPageAllCW)
        Me.TabControlALL.Controls.Add(Me.TabPageAllPH)
        Me.TabControlALL.Controls.Add(Me.TabPageAllRY)
        Me.TabControlALL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlALL.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControlALL.ItemSize = New System.Drawing.Size(160, 32)
        Me.TabControlALL.Name = "TabControlALL"
        Me.TabControlALL.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        '
        'TabPageAllbm
        '
        Me.TabPageAllbm.Controls.Add(Me.myListViewAllDX)
        Me.TabPageAllbm.Name = "TabPageAllbm"
        Me.TabPageAllbm.Text = "All bands and modes"
        '
        'myListViewAllDX
        '
        Me.myListViewAllDX.BackColor = System.Drawing.Color.Black
        Me.myListViewAllDX.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader51})
        Me.myListViewAllDX.ContextMenuStrip = Me.ContextMenuStripListBox
        Me.myListViewAllDX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.myListViewAllDX.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.myListViewAllDX.ForeColor = System.Drawing.Color.White
        Me.myListViewAllDX.FullRowSelect = True
        Me.myListViewAllDX.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.myListViewAllDX.MultiSelect = False
        Me.myListViewAllDX.Name = "myListViewAllDX"
        Me.myListViewAllDX.UseCompatibleStateImageBehavior = False
        Me.myListViewAllDX.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader51
        '
        Me.ColumnHeader51.Text = "SPOT"
        Me.ColumnHeader51.Width = 1000
        '
        'TabPageAllCW
        '
        Me.TabPageAllCW.Controls.Add(Me.MyListViewCW)
        Me.TabPageAllCW.Name = "TabPageAllCW"
        Me.TabPageAllCW.Text = "CW"
        '
        'MyListViewCW
        '
        Me.MyListViewCW.BackColor = System.Drawing.Color.Black
        Me.MyListViewCW.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader52})
        Me.MyListViewCW.ContextMenuStrip = Me.ContextMenuStripListBox
        Me.MyListViewCW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyListViewCW.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyListViewCW.ForeColor = System.Drawing.Color.White
        Me.MyListViewCW.FullRowSelect = True
        Me.MyListViewCW.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.MyListViewCW.MultiSelect = False
        Me.MyListViewCW.Name = "MyListViewCW"
        Me.MyListViewCW.UseCompatibleStateImageBehavior = False
        Me.MyListViewCW.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.Text = "SPOT"
        Me.ColumnHeader52.Width = 1000
        '
        'TabPageAllPH
        '
        Me.TabPageAllPH.Controls.Add(Me.MyListViewPH)
        Me.TabPageAllPH.Name = "TabPageAllPH"
        Me.TabPageAllPH.Text = "Phone"
        '
        'MyListViewPH
        '
        Me.MyListViewPH.BackColor = System.Drawing.Color.Black
        Me.MyListViewPH.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader54})
        Me.MyListViewPH.ContextMenuStrip = Me.ContextMenuStripListBox
        Me.MyListViewPH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyListViewPH.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyListViewPH.ForeColor = System.Drawing.Color.White
        Me.MyListViewPH.FullRowSelect = True
        Me.MyListViewPH.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.MyListViewPH.MultiSelect = False
        Me.MyListViewPH.Name = "MyListViewPH"
        Me.MyListViewPH.UseCompatibleStateImageBehavior = False
        Me.MyListViewPH.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.Text = "SPOT"
        Me.ColumnHeader54.Width = 1000
        '
        'TabPageAllRY
        '
        Me.TabPageAllRY.Controls.Add(Me.MyListViewRY)
        Me.TabPageAllRY.Name = "TabPageAllRY"
        Me.TabPageAllRY.Text = "Digital"
        '
        'MyListViewRY
        '
        Me.MyListViewRY.BackColor = System.Drawing.Color.Black
        Me.MyListViewRY.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader55})
        Me.MyListViewRY.ContextMenuStrip = Me.ContextMenuStripListBox
        Me.MyListViewRY.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyListViewRY.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyListViewRY.ForeColor = System.Drawing.Color.White
        Me.MyListViewRY.FullRowSelect = True
        Me.MyListViewRY.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.MyListViewRY.MultiSelect = False
        Me.MyListViewRY.Name = "MyListViewRY"
        Me.MyListViewRY.UseCompatibleStateImageBehavior = False
        Me.MyListViewRY.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader55
        '
        Me.ColumnHeader55.Text = "SPOT"
        Me.ColumnHeader55.Width = 1000
        '
        'TabControlCustom
        '
        Me.TabControlCustom.Controls.Add(Me.TabPageCustomAll)
        Me.TabControlCustom.Controls.Add(Me.TabPageCustomCW)
        Me.TabControlCustom.Controls.Add(Me.TabPageCustomPH)
        Me.TabControlCustom.Controls.Add(Me.TabPageCustomRY)
        Me.TabControlCustom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlCustom.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControlCustom.ItemSize = New System.Drawing.Size(160, 32)
        Me.TabControlCustom.Name = "TabControlCustom"
        Me.TabControlCustom.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        '
        'TabPageCustomAll
        '
        Me.TabPageCustomAll.Controls.Add(Me.MyListViewCustom)
        Me.TabPageCustomAll.Name = "TabPageCustomAll"
        Me.TabPageCustomAll.Text = "Custom bands and modes"
        '
        'MyListViewCustom
        '
        Me.MyListViewCustom.BackColor = System.Drawing.Color.Black
        Me.MyListViewCustom.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader56})
        Me.MyListViewCustom.ContextMenuStrip = Me.ContextMenuStripListBox
        Me.MyListViewCustom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyListViewCustom.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyListViewCustom.ForeColor = System.Drawing.Color.White
        Me.MyListViewCustom.FullRowSelect = True
        Me.MyListViewCustom.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.MyListViewCustom.MultiSelect = False
        Me.MyListViewCustom.Name = "MyListViewCustom"
        Me.MyListViewCustom.UseCompatibleStateImageBehavior = False
        Me.MyListViewCustom.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader56
        '
        Me.ColumnHeader56.Text = "SPOT"
        Me.ColumnHeader56.Width = 1000
        '
        'TabPageCustomCW
        '
        Me.TabPageCustomCW.Controls.Add(Me.MyListViewCustomCW)
        Me.TabPageCustomCW.Name = "TabPageCustomCW"
        Me.TabPageCustomCW.Text = "CW"
        '
        'MyListViewCustomCW
        '
        Me.MyListViewCustomCW.BackColor = System.Drawing.Color.Black
        Me.MyListViewCustomCW.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader57})
        Me.MyListViewCustomCW.ContextMenuStrip = Me.ContextMenuStripListBox
        Me.MyListViewCustomCW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyListViewCustomCW.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyListViewCustomCW.ForeColor = System.Drawing.Color.White
        Me.MyListViewCustomCW.FullRowSelect = True
        Me.MyListViewCustomCW.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.MyListViewCustomCW.MultiSelect = False
        Me.MyListViewCustomCW.Name = "MyListViewCustomCW"
        Me.MyListViewCustomCW.UseCompatibleStateImageBehavior = False
        Me.MyListViewCustomCW.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader57
        '
        Me.ColumnHeader57.Text = "SPOT"
        Me.ColumnHeader57.Width = 1000
        '
        'TabPageCustomPH
        '
        Me.TabPageCustomPH.Controls.Add(Me.MyListViewCustomPH)
        Me.TabPageCustomPH.Name = "TabPageCustomPH"
        Me.TabPageCustomPH.Text = "Phone"
        '
        'MyListViewCustomPH
        '
        Me.MyListViewCustomPH.BackColor = System.Drawing.Color.Black
        Me.MyListViewCustomPH.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.MyListViewCustomPH.ContextMenuStrip = Me.ContextMenuStripListBox
        Me.MyListViewCustomPH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyListViewCustomPH.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyListViewCustomPH.ForeColor = System.Drawing.Color.White
        Me.MyListViewCustomPH.FullRowSelect = True
        Me.MyListViewCustomPH.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.MyListViewCustomPH.MultiSelect = False
        Me.MyListViewCustomPH.Name = "MyListViewCustomPH"
        Me.MyListViewCustomPH.UseCompatibleStateImageBehavior = False
        Me.MyListViewCustomPH.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "SPOT"
        Me.ColumnHeader1.Width = 1000
        '
        'TabPageCustomRY
        '
        Me.TabPageCustomRY.Controls.Add(Me.MyListViewCustomRY)
        Me.TabPageCustomRY.Name = "TabPageCustomRY"
        Me.TabPageCustomRY.Text = "Digital"
        '
        'MyListViewCustomRY
        '
        Me.MyListViewCustomRY.BackColor = System.Drawing.Color.Black
        Me.MyListViewCustomRY.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5})
        Me.MyListViewCustomRY.ContextMenuStrip = Me.ContextMenuStripListBox
        Me.MyListViewCustomRY.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyListViewCustomRY.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MyListViewCustomRY.ForeColor = System.Drawing.Color.White
        Me.MyListViewCustomRY.FullRowSelect = True
        Me.MyListViewCustomRY.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.MyListViewCustomRY.MultiSelect = False
        Me.MyListViewCustomRY.Name = "MyListViewCustomRY"
        Me.MyListViewCustomRY.UseCompatibleStateImageBehavior = False
        Me.MyListViewCustomRY.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "SPOT"
        Me.ColumnHeader5.Width = 1000
        '
        'TabControlPriority
        '
        Me.TabControlPriority.Controls.Add(Me.TabPageNewOne)
        Me.TabControlPriority.Controls.Add(Me.TabPageNewOneBand)
        Me.TabControlPriority.Controls.Add(Me.TabPageNewOneMode)
        Me.TabControlPriority.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPriority.Name = "TabControlPriority"
        '
        'TabPageNewOne
        '
        Me.TabPageNewOne.Controls.Add(Me.ListViewNewOne)
        Me.TabPageNewOne.Name = "TabPageNewOne"
        Me.TabPageNewOne.Text = "NEW ONE"
        '
        'ListViewNewOne
        '
        Me.ListViewNewOne.BackColor = System.Drawing.Color.Black
        Me.ListViewNewOne.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader13})
        Me.ListViewNewOne.ContextMenuStrip = Me.ContextMenuStripListBox
        Me.ListViewNewOne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewNewOne.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewNewOne.ForeColor = System.Drawing.Color.White
        Me.ListViewNewOne.FullRowSelect = True
        Me.ListViewNewOne.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewNewOne.MultiSelect = False
        Me.ListViewNewOne.Name = "ListViewNewOne"
        Me.ListViewNewOne.UseCompatibleStateImageBehavior = False
        Me.ListViewNewOne.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "SPOT"
        Me.ColumnHeader13.Width = 1000
        '
        'TabPageNewOneBand
        '
        Me.TabPageNewOneBand.Controls.Add(Me.ListViewNewOneBand)
        Me.TabPageNewOneBand.Name = "TabPageNewOneBand"
        Me.TabPageNewOneBand.Text = "New One of BAND"
        '
        'ListViewNewOneBand
        '
        Me.ListViewNewOneBand.BackColor = System.Drawing.Color.Black
        Me.ListViewNewOneBand.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11})
        Me.ListViewNewOneBand.ContextMenuStrip = Me.ContextMenuStripListBox
        Me.ListViewNewOneBand.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewNewOneBand.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewNewOneBand.ForeColor = System.Drawing.Color.White
        Me.ListViewNewOneBand.FullRowSelect = True
        Me.ListViewNewOneBand.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewNewOneBand.MultiSelect = False
        Me.ListViewNewOneBand.Name = "ListViewNewOneBand"
        Me.ListViewNewOneBand.UseCompatibleStateImageBehavior = False
        Me.ListViewNewOneBand.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "SPOT"
        Me.ColumnHeader11.Width = 1000
        '
        'TabPageNewOneMode
        '
        Me.TabPageNewOneMode.Controls.Add(Me.ListViewNewOneMode)
        Me.TabPageNewOneMode.Name = "TabPageNewOneMode"
        Me.TabPageNewOneMode.Text = "New One of MODE"
        '
        'ListViewNewOneMode
        '
        Me.ListViewNewOneMode.BackColor = System.Drawing.Color.Black
        Me.ListViewNewOneMode.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12})
        Me.ListViewNewOneMode.ContextMenuStrip = Me.ContextMenuStripListBox
        Me.ListViewNewOneMode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewNewOneMode.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewNewOneMode.ForeColor = System.Drawing.Color.White
        Me.ListViewNewOneMode.FullRowSelect = True
        Me.ListViewNewOneMode.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewNewOneMode.MultiSelect = False
        Me.ListViewNewOneMode.Name = "ListViewNewOneMode"
        Me.ListViewNewOneMode.UseCompatibleStateImageBehavior = False
        Me.ListViewNewOneMode.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "SPOT"
        Me.ColumnHeader12.Width = 1000
        '
        'ListViewAllert
        '
        Me.ListViewAllert.BackColor = System.Drawing.Color.Black
        Me.ListViewAllert.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader9})
        Me.ListViewAllert.ContextMenuStrip = Me.ContextMenuStripListBox
        Me.ListViewAllert.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewAllert.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewAllert.ForeColor = System.Drawing.Color.White
        Me.ListViewAllert.FullRowSelect = True
        Me.ListViewAllert.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewAllert.MultiSelect = False
        Me.ListViewAllert.Name = "ListViewAllert"
        Me.ListViewAllert.UseCompatibleStateImageBehavior = False
        Me.ListViewAllert.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "SPOT"
        Me.ColumnHeader9.Width = 1000
        '
        'ListViewIgnored
        '
        Me.ListViewIgnored.BackColor = System.Drawing.Color.Black
        Me.ListViewIgnored.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader53})
        Me.ListViewIgnored.ContextMenuStrip = Me.ContextMenuStripListBox
        Me.ListViewIgnored.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewIgnored.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewIgnored.ForeColor = System.Drawing.Color.White
        Me.ListViewIgnored.FullRowSelect = True
        Me.ListViewIgnored.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewIgnored.MultiSelect = False
        Me.ListViewIgnored.Name = "ListViewIgnored"
        Me.ListViewIgnored.UseCompatibleStateImageBehavior = False
        Me.ListViewIgnored.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader53
        '
        Me.ColumnHeader53.Text = "SPOT"
        Me.ColumnHeader53.Width = 1000
        '
        'RichTextBoxTerminale
        '
        Me.RichTextBoxTerminale.BackColor = System.Drawing.Color.Black
        Me.RichTextBoxTerminale.ContextMenuStrip = Me.ContextMenuStripRTB
        Me.RichTextBoxTerminale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBoxTerminale.Enabled = False
        Me.RichTextBoxTerminale.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxTerminale.ForeColor = System.Drawing.Color.Gold
        Me.RichTextBoxTerminale.Name = "RichTextBoxTerminale"
        Me.RichTextBoxTerminale.ReadOnly = True
        '
        'ListViewQUERY
        '
        Me.ListViewQUERY.BackColor = System.Drawing.Color.Black
        Me.ListViewQUERY.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader10})
        Me.ListViewQUERY.ContextMenuStrip = Me.ContextMenuStripListBox
        Me.ListViewQUERY.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewQUERY.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewQUERY.ForeColor = System.Drawing.Color.White
        Me.ListViewQUERY.FullRowSelect = True
        Me.ListViewQUERY.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewQUERY.MultiSelect = False
        Me.ListViewQUERY.Name = "ListViewQUERY"
        Me.ListViewQUERY.UseCompatibleStateImageBehavior = False
        Me.ListViewQUERY.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "SPOT"
        Me.ColumnHeader10.Width = 1000
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonClearQuery, Me.ToolStripSeparator18, Me.ToolStripButtonShowDXin, Me.ToolStripComboBoxSHDX, Me.ToolStripSeparator19})
        Me.ToolStrip2.Name = "ToolStrip2"
        '
        'ToolStripButtonClearQuery
        '
        Me.ToolStripButtonClearQuery.Name = "ToolStripButtonClearQuery"
        Me.ToolStripButtonClearQuery.Text = "Clear"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        '
        'ToolStripButtonShowDXin
        '
        Me.ToolStripButtonShowDXin.Name = "ToolStripButtonShowDXin"
        Me.ToolStripButtonShowDXin.Text = "Show DX"
        '
        'ToolStripComboBoxSHDX
        '
        Me.ToolStripComboBoxSHDX.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBoxSHDX.Items.AddRange(New Object() {"on 160m", "on 80m", "on 60m", "on 40m", "on 30m", "on 20m", "on 17m", "on 15m", "on 12m", "on 10m", "on 6m", "on 4m", "on 2m", "on 70cm"})
        Me.ToolStripComboBoxSHDX.Name = "ToolStripComboBoxSHDX"
        Me.ToolStripComboBoxSHDX.Size = New System.Drawing.Size(90, 25)
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        '
        'StatusStripQUERY
        '
        Me.StatusStripQUERY.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LabelDXstatus, Me.LabelDXstatusEntities, Me.LabelDXstatusConferme})
        Me.StatusStripQUERY.Name = "StatusStripQUERY"
        '
        'LabelDXstatus
        '
        Me.LabelDXstatus.Name = "LabelDXstatus"
        Me.LabelDXstatus.Text = "..."
        '
        'LabelDXstatusEntities
        '
        Me.LabelDXstatusEntities.Name = "LabelDXstatusEntities"
        Me.LabelDXstatusEntities.Text = "..."
        '
        'LabelDXstatusConferme
        '
        Me.LabelDXstatusConferme.Name = "LabelDXstatusConferme"
        Me.LabelDXstatusConferme.Text = "..."
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Size = New System.Drawing.Size(986, 541)
        Me.SplitContainer1.SplitterDistance = 620
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RichTextBoxANN)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = "Announcements"
        '
        'RichTextBoxANN
        '
        Me.RichTextBoxANN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBoxANN.Name = "RichTextBoxANN"
        Me.RichTextBoxANN.ReadOnly = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ListBoxWWV)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Text = "WWV - WCY"
        '
        'ListBoxWWV
        '
        Me.ListBoxWWV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBoxWWV.FormattingEnabled = True
        Me.ListBoxWWV.IntegralHeight = False
        Me.ListBoxWWV.Name = "ListBoxWWV"
        '
        'ListBoxCOMANDI
        '
        Me.ListBoxCOMANDI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBoxCOMANDI.FormattingEnabled = True
        Me.ListBoxCOMANDI.IntegralHeight = False
        Me.ListBoxCOMANDI.Name = "ListBoxCOMANDI"
        '
        'PanelRADIO
        '
        Me.PanelRADIO.Controls.Add(Me.GroupBoxA)
        Me.PanelRADIO.Controls.Add(Me.GroupBoxB)
        Me.PanelRADIO.Controls.Add(Me.GroupBoxS)
        Me.PanelRADIO.Controls.Add(Me.GroupBox4)
        Me.PanelRADIO.Enabled = False
        Me.PanelRADIO.Location = New System.Drawing.Point(6, 6)
        Me.PanelRADIO.Name = "PanelRADIO"
        Me.PanelRADIO.Size = New System.Drawing.Size(430, 170)
        '
        'GroupBoxA
        '
        Me.GroupBoxA.Controls.Add(Me.LabelVFOA)
        Me.GroupBoxA.Controls.Add(Me.LabelModeA)
        Me.GroupBoxA.Location = New System.Drawing.Point(3, 3)
        Me.GroupBoxA.Name = "GroupBoxA"
        Me.GroupBoxA.Size = New System.Drawing.Size(210, 80)
        Me.GroupBoxA.Text = "VFO A"
        '
        'LabelVFOA
        '
        Me.LabelVFOA.AutoSize = True
        Me.LabelVFOA.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVFOA.Location = New System.Drawing.Point(6, 20)
        Me.LabelVFOA.Name = "LabelVFOA"
        Me.LabelVFOA.Size = New System.Drawing.Size(142, 24)
        Me.LabelVFOA.Text = "000.000,000"
        '
        'LabelModeA
        '
        Me.LabelModeA.AutoSize = True
        Me.LabelModeA.Location = New System.Drawing.Point(6, 54)
        Me.LabelModeA.Name = "LabelModeA"
        Me.LabelModeA.Size = New System.Drawing.Size(16, 13)
        Me.LabelModeA.Text = "..."
        '
        'GroupBoxB
        '
        Me.GroupBoxB.Controls.Add(Me.LabelVFOB)
        Me.GroupBoxB.Controls.Add(Me.LabelModeB)
        Me.GroupBoxB.Location = New System.Drawing.Point(217, 3)
        Me.GroupBoxB.Name = "GroupBoxB"
        Me.GroupBoxB.Size = New System.Drawing.Size(210, 80)
        Me.GroupBoxB.Text = "VFO B"
        '
        'LabelVFOB
        '
        Me.LabelVFOB.AutoSize = True
        Me.LabelVFOB.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVFOB.Location = New System.Drawing.Point(6, 20)
        Me.LabelVFOB.Name = "LabelVFOB"
        Me.LabelVFOB.Size = New System.Drawing.Size(142, 24)
        Me.LabelVFOB.Text = "000.000,000"
        '
        'LabelModeB
        '
        Me.LabelModeB.AutoSize = True
        Me.LabelModeB.Location = New System.Drawing.Point(6, 54)
        Me.LabelModeB.Name = "LabelModeB"
        Me.LabelModeB.Size = New System.Drawing.Size(16, 13)
        Me.LabelModeB.Text = "..."
        '
        'GroupBoxS
        '
        Me.GroupBoxS.Controls.Add(Me.LabelVFOS)
        Me.GroupBoxS.Controls.Add(Me.LabelModeS)
        Me.GroupBoxS.Location = New System.Drawing.Point(3, 86)
        Me.GroupBoxS.Name = "GroupBoxS"
        Me.GroupBoxS.Size = New System.Drawing.Size(210, 80)
        Me.GroupBoxS.Text = "VFO S"
        '
        'LabelVFOS
        '
        Me.LabelVFOS.AutoSize = True
        Me.LabelVFOS.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVFOS.Location = New System.Drawing.Point(6, 20)
        Me.LabelVFOS.Name = "LabelVFOS"
        Me.LabelVFOS.Size = New System.Drawing.Size(142, 24)
        Me.LabelVFOS.Text = "000.000,000"
        '
        'LabelModeS
        '
        Me.LabelModeS.AutoSize = True
        Me.LabelModeS.Location = New System.Drawing.Point(6, 54)
        Me.LabelModeS.Name = "LabelModeS"
        Me.LabelModeS.Size = New System.Drawing.Size(16, 13)
        Me.LabelModeS.Text = "..."
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ButtonVFOab)
        Me.GroupBox4.Controls.Add(Me.Button8)
        Me.GroupBox4.Controls.Add(Me.Button10)
        Me.GroupBox4.Controls.Add(Me.Button11)
        Me.GroupBox4.Location = New System.Drawing.Point(217, 86)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(210, 80)
        Me.GroupBox4.Text = "VFO"
        '
        'ButtonVFOab
        '
        Me.ButtonVFOab.Location = New System.Drawing.Point(6, 19)
        Me.ButtonVFOab.Name = "ButtonVFOab"
        Me.ButtonVFOab.Size = New System.Drawing.Size(96, 24)
        Me.ButtonVFOab.Text = "A / B"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(108, 19)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(96, 24)
        Me.Button8.Text = "A = B"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(6, 48)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(96, 24)
        Me.Button10.Text = "A <> B"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(108, 48)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(96, 24)
        Me.Button11.Text = "Split"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.TextBoxQRG)
        Me.GroupBox12.Controls.Add(Me.CBmode)
        Me.GroupBox12.Controls.Add(Me.ButtonSETa)
        Me.GroupBox12.Controls.Add(Me.ButtonSETb)
        Me.GroupBox12.Enabled = False
        Me.GroupBox12.Location = New System.Drawing.Point(442, 6)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(260, 80)
        Me.GroupBox12.Text = "Frequency (kHz) and mode"
        '
        'TextBoxQRG
        '
        Me.TextBoxQRG.Location = New System.Drawing.Point(6, 19)
        Me.TextBoxQRG.Name = "TextBoxQRG"
        Me.TextBoxQRG.Size = New System.Drawing.Size(120, 20)
        '
        'CBmode
        '
        Me.CBmode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBmode.FormattingEnabled = True
        Me.CBmode.Items.AddRange(New Object() {"USB", "LSB", "CW", "CWR", "RTTY", "RTTYR", "AM", "FM", "PKTUSB", "PKTLSB"})
        Me.CBmode.Location = New System.Drawing.Point(132, 19)
        Me.CBmode.Name = "CBmode"
        Me.CBmode.Size = New System.Drawing.Size(120, 21)
        '
        'ButtonSETa
        '
        Me.ButtonSETa.Location = New System.Drawing.Point(6, 47)
        Me.ButtonSETa.Name = "ButtonSETa"
        Me.ButtonSETa.Size = New System.Drawing.Size(120, 24)
        Me.ButtonSETa.Tag = "A"
        Me.ButtonSETa.Text = "Set VFO A"
        '
        'ButtonSETb
        '
        Me.ButtonSETb.Location = New System.Drawing.Point(132, 47)
        Me.ButtonSETb.Name = "ButtonSETb"
        Me.ButtonSETb.Size = New System.Drawing.Size(120, 24)
        Me.ButtonSETb.Tag = "B"
        Me.ButtonSETb.Text = "Set VFO B"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.ListBoxTunedSpot)
        Me.GroupBox11.Location = New System.Drawing.Point(442, 92)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(260, 200)
        Me.GroupBox11.Text = "Tuned SPOT"
        '
        'ListBoxTunedSpot
        '
        Me.ListBoxTunedSpot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBoxTunedSpot.FormattingEnabled = True
        Me.ListBoxTunedSpot.IntegralHeight = False
        Me.ListBoxTunedSpot.Name = "ListBoxTunedSpot"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.TextBoxLoTWsearch)
        Me.GroupBox3.Controls.Add(Me.ButtonLOTWpaste)
        Me.GroupBox3.Controls.Add(Me.ButtonLOTWCopy)
        Me.GroupBox3.Controls.Add(Me.lotwtoqrz)
        Me.GroupBox3.Controls.Add(Me.TextBoxLOTWinfo1)
        Me.GroupBox3.Controls.Add(Me.TextBoxLOTWinfo2)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(700, 105)
        Me.GroupBox3.Text = "LOTW user look-up"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.Text = "Callsign:"
        '
        'TextBoxLoTWsearch
        '
        Me.TextBoxLoTWsearch.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBoxLoTWsearch.Location = New System.Drawing.Point(66, 19)
        Me.TextBoxLoTWsearch.Name = "TextBoxLoTWsearch"
        Me.TextBoxLoTWsearch.Size = New System.Drawing.Size(150, 20)
        '
        'ButtonLOTWpaste
        '
        Me.ButtonLOTWpaste.Location = New System.Drawing.Point(222, 17)
        Me.ButtonLOTWpaste.Name = "ButtonLOTWpaste"
        Me.ButtonLOTWpaste.Size = New System.Drawing.Size(75, 23)
        Me.ButtonLOTWpaste.Text = "Paste"
        '
        'ButtonLOTWCopy
        '
        Me.ButtonLOTWCopy.Location = New System.Drawing.Point(303, 17)
        Me.ButtonLOTWCopy.Name = "ButtonLOTWCopy"
        Me.ButtonLOTWCopy.Size = New System.Drawing.Size(75, 23)
        Me.ButtonLOTWCopy.Text = "Copy"
        '
        'lotwtoqrz
        '
        Me.lotwtoqrz.Location = New System.Drawing.Point(384, 17)
        Me.lotwtoqrz.Name = "lotwtoqrz"
        Me.lotwtoqrz.Size = New System.Drawing.Size(75, 23)
        Me.lotwtoqrz.Text = "QRZ.com"
        '
        'TextBoxLOTWinfo1
        '
        Me.TextBoxLOTWinfo1.Location = New System.Drawing.Point(6, 48)
        Me.TextBoxLOTWinfo1.Name = "TextBoxLOTWinfo1"
        Me.TextBoxLOTWinfo1.ReadOnly = True
        Me.TextBoxLOTWinfo1.Size = New System.Drawing.Size(688, 20)
        '
        'TextBoxLOTWinfo2
        '
        Me.TextBoxLOTWinfo2.Location = New System.Drawing.Point(6, 74)
        Me.TextBoxLOTWinfo2.Name = "TextBoxLOTWinfo2"
        Me.TextBoxLOTWinfo2.ReadOnly = True
        Me.TextBoxLOTWinfo2.Size = New System.Drawing.Size(688, 20)
        '
        'TextBoxCOMMAND
        '
        Me.TextBoxCOMMAND.Anchor = ((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right)
        Me.TextBoxCOMMAND.Enabled = False
        Me.TextBoxCOMMAND.Location = New System.Drawing.Point(4, 625)
        Me.TextBoxCOMMAND.Multiline = False
        Me.TextBoxCOMMAND.Name = "TextBoxCOMMAND"
        Me.TextBoxCOMMAND.Size = New System.Drawing.Size(908, 22)
        '
        'ButtonINVIA
        '
        Me.ButtonINVIA.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.ButtonINVIA.Enabled = False
        Me.ButtonINVIA.Location = New System.Drawing.Point(918, 624)
        Me.ButtonINVIA.Name = "ButtonINVIA"
        Me.ButtonINVIA.Size = New System.Drawing.Size(78, 24)
        Me.ButtonINVIA.Text = "Send"
        '
        'ButtonSPOT
        '
        Me.ButtonSPOT.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.ButtonSPOT.Enabled = False
        Me.ButtonSPOT.Location = New System.Drawing.Point(4, 651)
        Me.ButtonSPOT.Name = "ButtonSPOT"
        Me.ButtonSPOT.Size = New System.Drawing.Size(75, 24)
        Me.ButtonSPOT.Text = "SPOT"
        '
        'ButtonTALK
        '
        Me.ButtonTALK.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.ButtonTALK.Enabled = False
        Me.ButtonTALK.Location = New System.Drawing.Point(84, 651)
        Me.ButtonTALK.Name = "ButtonTALK"
        Me.ButtonTALK.Size = New System.Drawing.Size(75, 24)
        Me.ButtonTALK.Text = "TALK"
        '
        'ButtonAnnounce
        '
        Me.ButtonAnnounce.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.ButtonAnnounce.Enabled = False
        Me.ButtonAnnounce.Location = New System.Drawing.Point(164, 651)
        Me.ButtonAnnounce.Name = "ButtonAnnounce"
        Me.ButtonAnnounce.Size = New System.Drawing.Size(75, 24)
        Me.ButtonAnnounce.Text = "ANNOUNCE"
        '
        'ButtonSHANN
        '
        Me.ButtonSHANN.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.ButtonSHANN.Enabled = False
        Me.ButtonSHANN.Location = New System.Drawing.Point(244, 651)
        Me.ButtonSHANN.Name = "ButtonSHANN"
        Me.ButtonSHANN.Size = New System.Drawing.Size(75, 24)
        Me.ButtonSHANN.Text = "SH/ANN"
        '
        'ButtonSHSTA
        '
        Me.ButtonSHSTA.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.ButtonSHSTA.Enabled = False
        Me.ButtonSHSTA.Location = New System.Drawing.Point(324, 651)
        Me.ButtonSHSTA.Name = "ButtonSHSTA"
        Me.ButtonSHSTA.Size = New System.Drawing.Size(75, 24)
        Me.ButtonSHSTA.Text = "SH/STA"
        '
        'ButtonDX
        '
        Me.ButtonDX.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.ButtonDX.Enabled = False
        Me.ButtonDX.Location = New System.Drawing.Point(404, 651)
        Me.ButtonDX.Name = "ButtonDX"
        Me.ButtonDX.Size = New System.Drawing.Size(75, 24)
        Me.ButtonDX.Text = "SH/DX"
        '
        'ButtonWWV
        '
        Me.ButtonWWV.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.ButtonWWV.Enabled = False
        Me.ButtonWWV.Location = New System.Drawing.Point(484, 651)
        Me.ButtonWWV.Name = "ButtonWWV"
        Me.ButtonWWV.Size = New System.Drawing.Size(75, 24)
        Me.ButtonWWV.Text = "WWV"
        '
        'ButtonHELP
        '
        Me.ButtonHELP.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.ButtonHELP.Enabled = False
        Me.ButtonHELP.Location = New System.Drawing.Point(564, 651)
        Me.ButtonHELP.Name = "ButtonHELP"
        Me.ButtonHELP.Size = New System.Drawing.Size(75, 24)
        Me.ButtonHELP.Text = "HELP"
        '
        'CheckBoxPrimoPiano
        '
        Me.CheckBoxPrimoPiano.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.CheckBoxPrimoPiano.AutoSize = True
        Me.CheckBoxPrimoPiano.Location = New System.Drawing.Point(894, 655)
        Me.CheckBoxPrimoPiano.Name = "CheckBoxPrimoPiano"
        Me.CheckBoxPrimoPiano.Size = New System.Drawing.Size(94, 17)
        Me.CheckBoxPrimoPiano.Text = "Always on top"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStripNotifyIcon
        Me.NotifyIcon1.Icon = System.Drawing.SystemIcons.Application
        Me.NotifyIcon1.Text = "DX FIGHTER Cluster"
        Me.NotifyIcon1.Visible = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.CheckBoxPrimoPiano)
        Me.Controls.Add(Me.ButtonHELP)
        Me.Controls.Add(Me.ButtonWWV)
        Me.Controls.Add(Me.ButtonDX)
        Me.Controls.Add(Me.ButtonSHSTA)
        Me.Controls.Add(Me.ButtonSHANN)
        Me.Controls.Add(Me.ButtonAnnounce)
        Me.Controls.Add(Me.ButtonTALK)
        Me.Controls.Add(Me.ButtonSPOT)
        Me.Controls.Add(Me.ButtonINVIA)
        Me.Controls.Add(Me.TextBoxCOMMAND)
        Me.Controls.Add(Me.TabControlMAIN)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "DX FIGHTER Cluster"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStripListBox.ResumeLayout(False)
        Me.ContextMenuStripRTB.ResumeLayout(False)
        Me.ContextMenuStripTAB.ResumeLayout(False)
        Me.ContextMenuStripNotifyIcon.ResumeLayout(False)
        Me.TabControlMAIN.ResumeLayout(False)
        Me.TabPageSPOT.ResumeLayout(False)
        Me.TabPageSPOT.PerformLayout()
        Me.TabPageTERMINALE.ResumeLayout(False)
        Me.TabPageQUERY.ResumeLayout(False)
        Me.TabPageQUERY.PerformLayout()
        Me.TabPageANN.ResumeLayout(False)
        Me.TabPageEVENT.ResumeLayout(False)
        Me.TabPageRADIO.ResumeLayout(False)
        Me.TabPageHELPER.ResumeLayout(False)
        Me.TabControlSPOT.ResumeLayout(False)
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.StatusStripSPOT.ResumeLayout(False)
        Me.StatusStripSPOT.PerformLayout()
        Me.TabPageALL.ResumeLayout(False)
        Me.TabPageCUSTOM.ResumeLayout(False)
        Me.TabPageDXCCpriority.ResumeLayout(False)
        Me.TabPageAllert.ResumeLayout(False)
        Me.TabPageIgnored.ResumeLayout(False)
        Me.TabControlALL.ResumeLayout(False)
        Me.TabPageAllbm.ResumeLayout(False)
        Me.TabPageAllCW.ResumeLayout(False)
        Me.TabPageAllPH.ResumeLayout(False)
        Me.TabPageAllRY.ResumeLayout(False)
        Me.TabControlCustom.ResumeLayout(False)
        Me.TabPageCustomAll.ResumeLayout(False)
        Me.TabPageCustomCW.ResumeLayout(False)
        Me.TabPageCustomPH.ResumeLayout(False)
        Me.TabPageCustomRY.ResumeLayout(False)
        Me.TabControlPriority.ResumeLayout(False)
        Me.TabPageNewOne.ResumeLayout(False)
        Me.TabPageNewOneBand.ResumeLayout(False)
        Me.TabPageNewOneMode.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.StatusStripQUERY.ResumeLayout(False)
        Me.StatusStripQUERY.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PanelRADIO.ResumeLayout(False)
        Me.PanelRADIO.PerformLayout()
        Me.GroupBoxA.ResumeLayout(False)
        Me.GroupBoxA.PerformLayout()
        Me.GroupBoxB.ResumeLayout(False)
        Me.GroupBoxB.PerformLayout()
        Me.GroupBoxS.ResumeLayout(False)
        Me.GroupBoxS.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents INVIOAUTOMATICOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuMode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TextBoxHOST As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TextBoxPORT As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ButtonCONNECT As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ButtonBYE As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ComboBoxRadio As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ButtonCATconnect As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ButtonCATdisconnect As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ButtonSTAT As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents StatusLabelRadio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusAutoSPOT As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusAutoANN As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents CheckBoxPrimoPiano As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxCOMMAND As System.Windows.Forms.RichTextBox
    Friend WithEvents ButtonSPOT As System.Windows.Forms.Button
    Friend WithEvents ButtonTALK As System.Windows.Forms.Button
    Friend WithEvents ButtonAnnounce As System.Windows.Forms.Button
    Friend WithEvents ButtonSHANN As System.Windows.Forms.Button
    Friend WithEvents ButtonSHSTA As System.Windows.Forms.Button
    Friend WithEvents ButtonINVIA As System.Windows.Forms.Button
    Friend WithEvents ButtonDX As System.Windows.Forms.Button
    Friend WithEvents ButtonWWV As System.Windows.Forms.Button
    Friend WithEvents ButtonHELP As System.Windows.Forms.Button
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents TimerAutoANN As System.Windows.Forms.Timer
    Friend WithEvents TimerAutoSPOT As System.Windows.Forms.Timer
    Friend WithEvents TabPageEVENT As System.Windows.Forms.TabPage
    Friend WithEvents ListBoxCOMANDI As System.Windows.Forms.ListBox
    Friend WithEvents TabPageHELPER As System.Windows.Forms.TabPage
    Friend WithEvents TabPageRADIO As System.Windows.Forms.TabPage
    Friend WithEvents TabPageANN As System.Windows.Forms.TabPage
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RichTextBoxANN As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPageSPOT As System.Windows.Forms.TabPage
    Friend WithEvents TabPageTERMINALE As System.Windows.Forms.TabPage
    Friend WithEvents RichTextBoxTerminale As System.Windows.Forms.RichTextBox
    Friend WithEvents TabControlMAIN As System.Windows.Forms.TabControl

End Class
