<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LOTW
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata usando Progettazione Windows Form. 
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LOTW))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ListBoxWAS = New System.Windows.Forms.ListBox()
        Me.ListBox3play = New System.Windows.Forms.ListBox()
        Me.GroupBoxLOTW = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxUser = New System.Windows.Forms.TextBox()
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ButtonDownloadReport = New System.Windows.Forms.ToolStripButton()
        Me.ButtonImportaReport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ButtonExportReport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BackgroundWorkerDOWNLOAD = New System.ComponentModel.BackgroundWorker()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.BackgroundWorkerImporta = New System.ComponentModel.BackgroundWorker()
        Me.GroupBoxDXCC = New System.Windows.Forms.GroupBox()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.StatusLabelDXCC = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageAwards = New System.Windows.Forms.TabPage()
        Me.ListViewAwards = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPageMIXED = New System.Windows.Forms.TabPage()
        Me.ListBoxMIXED = New System.Windows.Forms.ListBox()
        Me.TabPageCW = New System.Windows.Forms.TabPage()
        Me.ListBoxCW = New System.Windows.Forms.ListBox()
        Me.TabPagePHONE = New System.Windows.Forms.TabPage()
        Me.ListBoxPHONE = New System.Windows.Forms.ListBox()
        Me.TabPageDigital = New System.Windows.Forms.TabPage()
        Me.ListBoxDIGI = New System.Windows.Forms.ListBox()
        Me.TabPageWAS = New System.Windows.Forms.TabPage()
        Me.TabPage160 = New System.Windows.Forms.TabPage()
        Me.ListBox160 = New System.Windows.Forms.ListBox()
        Me.TabPage80 = New System.Windows.Forms.TabPage()
        Me.ListBox80 = New System.Windows.Forms.ListBox()
        Me.TabPage40 = New System.Windows.Forms.TabPage()
        Me.ListBox40 = New System.Windows.Forms.ListBox()
        Me.TabPage30 = New System.Windows.Forms.TabPage()
        Me.ListBox30 = New System.Windows.Forms.ListBox()
        Me.TabPage20 = New System.Windows.Forms.TabPage()
        Me.ListBox20 = New System.Windows.Forms.ListBox()
        Me.TabPage17 = New System.Windows.Forms.TabPage()
        Me.ListBox17 = New System.Windows.Forms.ListBox()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.ListBox15 = New System.Windows.Forms.ListBox()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.ListBox12 = New System.Windows.Forms.ListBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.ListBox10 = New System.Windows.Forms.ListBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.ListBox6 = New System.Windows.Forms.ListBox()
        Me.TabPage60 = New System.Windows.Forms.TabPage()
        Me.ListBox60 = New System.Windows.Forms.ListBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CheckBoxCW = New System.Windows.Forms.CheckBox()
        Me.CheckBoxRY = New System.Windows.Forms.CheckBox()
        Me.CheckBoxPH = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBoxLOTWinfo = New System.Windows.Forms.TextBox()
        Me.ButtonQRZ = New System.Windows.Forms.Button()
        Me.ButtonPASTE = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxCallsing = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ButtonProcess = New System.Windows.Forms.Button()
        Me.RadioButtonMIX = New System.Windows.Forms.RadioButton()
        Me.RadioButtonLOTW = New System.Windows.Forms.RadioButton()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBoxLOTW.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBoxDXCC.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageAwards.SuspendLayout()
        Me.TabPageMIXED.SuspendLayout()
        Me.TabPageCW.SuspendLayout()
        Me.TabPagePHONE.SuspendLayout()
        Me.TabPageDigital.SuspendLayout()
        Me.TabPageWAS.SuspendLayout()
        Me.TabPage160.SuspendLayout()
        Me.TabPage80.SuspendLayout()
        Me.TabPage40.SuspendLayout()
        Me.TabPage30.SuspendLayout()
        Me.TabPage20.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage60.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListBoxWAS)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.ListBox3play)
        '
        'ListBoxWAS
        '
        resources.ApplyResources(Me.ListBoxWAS, "ListBoxWAS")
        Me.ListBoxWAS.FormattingEnabled = True
        Me.ListBoxWAS.Name = "ListBoxWAS"
        Me.ListBoxWAS.Sorted = True
        '
        'ListBox3play
        '
        resources.ApplyResources(Me.ListBox3play, "ListBox3play")
        Me.ListBox3play.FormattingEnabled = True
        Me.ListBox3play.Name = "ListBox3play"
        Me.ListBox3play.Sorted = True
        '
        'GroupBoxLOTW
        '
        Me.GroupBoxLOTW.Controls.Add(Me.Button1)
        Me.GroupBoxLOTW.Controls.Add(Me.Label2)
        Me.GroupBoxLOTW.Controls.Add(Me.TextBoxUser)
        Me.GroupBoxLOTW.Controls.Add(Me.MaskedTextBox1)
        Me.GroupBoxLOTW.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.GroupBoxLOTW, "GroupBoxLOTW")
        Me.GroupBoxLOTW.Name = "GroupBoxLOTW"
        Me.GroupBoxLOTW.TabStop = False
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'TextBoxUser
        '
        resources.ApplyResources(Me.TextBoxUser, "TextBoxUser")
        Me.TextBoxUser.Name = "TextBoxUser"
        '
        'MaskedTextBox1
        '
        resources.ApplyResources(Me.MaskedTextBox1, "MaskedTextBox1")
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonDownloadReport, Me.ButtonImportaReport, Me.ToolStripSeparator1, Me.ButtonExportReport, Me.ToolStripSeparator2})
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'ButtonDownloadReport
        '
        resources.ApplyResources(Me.ButtonDownloadReport, "ButtonDownloadReport")
        Me.ButtonDownloadReport.Name = "ButtonDownloadReport"
        '
        'ButtonImportaReport
        '
        resources.ApplyResources(Me.ButtonImportaReport, "ButtonImportaReport")
        Me.ButtonImportaReport.Name = "ButtonImportaReport"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ButtonExportReport
        '
        resources.ApplyResources(Me.ButtonExportReport, "ButtonExportReport")
        Me.ButtonExportReport.Name = "ButtonExportReport"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "lotwreport"
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'GroupBoxDXCC
        '
        resources.ApplyResources(Me.GroupBoxDXCC, "GroupBoxDXCC")
        Me.GroupBoxDXCC.Controls.Add(Me.StatusStrip2)
        Me.GroupBoxDXCC.Controls.Add(Me.TabControl1)
        Me.GroupBoxDXCC.Name = "GroupBoxDXCC"
        Me.GroupBoxDXCC.TabStop = False
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabelDXCC})
        resources.ApplyResources(Me.StatusStrip2, "StatusStrip2")
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.SizingGrip = False
        '
        'StatusLabelDXCC
        '
        Me.StatusLabelDXCC.Name = "StatusLabelDXCC"
        resources.ApplyResources(Me.StatusLabelDXCC, "StatusLabelDXCC")
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.TabPageAwards)
        Me.TabControl1.Controls.Add(Me.TabPageMIXED)
        Me.TabControl1.Controls.Add(Me.TabPageCW)
        Me.TabControl1.Controls.Add(Me.TabPagePHONE)
        Me.TabControl1.Controls.Add(Me.TabPageDigital)
        Me.TabControl1.Controls.Add(Me.TabPageWAS)
        Me.TabControl1.Controls.Add(Me.TabPage160)
        Me.TabControl1.Controls.Add(Me.TabPage80)
        Me.TabControl1.Controls.Add(Me.TabPage40)
        Me.TabControl1.Controls.Add(Me.TabPage30)
        Me.TabControl1.Controls.Add(Me.TabPage20)
        Me.TabControl1.Controls.Add(Me.TabPage17)
        Me.TabControl1.Controls.Add(Me.TabPage15)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage60)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPageAwards
        '
        Me.TabPageAwards.Controls.Add(Me.ListViewAwards)
        resources.ApplyResources(Me.TabPageAwards, "TabPageAwards")
        Me.TabPageAwards.Name = "TabPageAwards"
        Me.TabPageAwards.UseVisualStyleBackColor = True
        '
        'ListViewAwards
        '
        Me.ListViewAwards.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        resources.ApplyResources(Me.ListViewAwards, "ListViewAwards")
        Me.ListViewAwards.FullRowSelect = True
        Me.ListViewAwards.GridLines = True
        Me.ListViewAwards.Items.AddRange(New System.Windows.Forms.ListViewItem() {CType(resources.GetObject("ListViewAwards.Items"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListViewAwards.Items1"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListViewAwards.Items2"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListViewAwards.Items3"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListViewAwards.Items4"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListViewAwards.Items5"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListViewAwards.Items6"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListViewAwards.Items7"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListViewAwards.Items8"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListViewAwards.Items9"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListViewAwards.Items10"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListViewAwards.Items11"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListViewAwards.Items12"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListViewAwards.Items13"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListViewAwards.Items14"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListViewAwards.Items15"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListViewAwards.Items16"), System.Windows.Forms.ListViewItem)})
        Me.ListViewAwards.Name = "ListViewAwards"
        Me.ListViewAwards.UseCompatibleStateImageBehavior = False
        Me.ListViewAwards.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        resources.ApplyResources(Me.ColumnHeader5, "ColumnHeader5")
        '
        'ColumnHeader6
        '
        resources.ApplyResources(Me.ColumnHeader6, "ColumnHeader6")
        '
        'ColumnHeader7
        '
        resources.ApplyResources(Me.ColumnHeader7, "ColumnHeader7")
        '
        'TabPageMIXED
        '
        Me.TabPageMIXED.Controls.Add(Me.ListBoxMIXED)
        resources.ApplyResources(Me.TabPageMIXED, "TabPageMIXED")
        Me.TabPageMIXED.Name = "TabPageMIXED"
        Me.TabPageMIXED.UseVisualStyleBackColor = True
        '
        'ListBoxMIXED
        '
        resources.ApplyResources(Me.ListBoxMIXED, "ListBoxMIXED")
        Me.ListBoxMIXED.FormattingEnabled = True
        Me.ListBoxMIXED.Name = "ListBoxMIXED"
        Me.ListBoxMIXED.Sorted = True
        '
        'TabPageCW
        '
        Me.TabPageCW.Controls.Add(Me.ListBoxCW)
        resources.ApplyResources(Me.TabPageCW, "TabPageCW")
        Me.TabPageCW.Name = "TabPageCW"
        Me.TabPageCW.UseVisualStyleBackColor = True
        '
        'ListBoxCW
        '
        resources.ApplyResources(Me.ListBoxCW, "ListBoxCW")
        Me.ListBoxCW.FormattingEnabled = True
        Me.ListBoxCW.Name = "ListBoxCW"
        Me.ListBoxCW.Sorted = True
        '
        'TabPagePHONE
        '
        Me.TabPagePHONE.Controls.Add(Me.ListBoxPHONE)
        resources.ApplyResources(Me.TabPagePHONE, "TabPagePHONE")
        Me.TabPagePHONE.Name = "TabPagePHONE"
        Me.TabPagePHONE.UseVisualStyleBackColor = True
        '
        'ListBoxPHONE
        '
        resources.ApplyResources(Me.ListBoxPHONE, "ListBoxPHONE")
        Me.ListBoxPHONE.FormattingEnabled = True
        Me.ListBoxPHONE.Name = "ListBoxPHONE"
        Me.ListBoxPHONE.Sorted = True
        '
        'TabPageDigital
        '
        Me.TabPageDigital.Controls.Add(Me.ListBoxDIGI)
        resources.ApplyResources(Me.TabPageDigital, "TabPageDigital")
        Me.TabPageDigital.Name = "TabPageDigital"
        Me.TabPageDigital.UseVisualStyleBackColor = True
        '
        'ListBoxDIGI
        '
        resources.ApplyResources(Me.ListBoxDIGI, "ListBoxDIGI")
        Me.ListBoxDIGI.FormattingEnabled = True
        Me.ListBoxDIGI.Name = "ListBoxDIGI"
        Me.ListBoxDIGI.Sorted = True
        '
        'TabPageWAS
        '
        Me.TabPageWAS.Controls.Add(Me.SplitContainer1)
        resources.ApplyResources(Me.TabPageWAS, "TabPageWAS")
        Me.TabPageWAS.Name = "TabPageWAS"
        Me.TabPageWAS.UseVisualStyleBackColor = True
        '
        'TabPage160
        '
        Me.TabPage160.Controls.Add(Me.ListBox160)
        resources.ApplyResources(Me.TabPage160, "TabPage160")
        Me.TabPage160.Name = "TabPage160"
        Me.TabPage160.UseVisualStyleBackColor = True
        '
        'ListBox160
        '
        resources.ApplyResources(Me.ListBox160, "ListBox160")
        Me.ListBox160.FormattingEnabled = True
        Me.ListBox160.Name = "ListBox160"
        Me.ListBox160.Sorted = True
        '
        'TabPage80
        '
        Me.TabPage80.Controls.Add(Me.ListBox80)
        resources.ApplyResources(Me.TabPage80, "TabPage80")
        Me.TabPage80.Name = "TabPage80"
        Me.TabPage80.UseVisualStyleBackColor = True
        '
        'ListBox80
        '
        resources.ApplyResources(Me.ListBox80, "ListBox80")
        Me.ListBox80.FormattingEnabled = True
        Me.ListBox80.Name = "ListBox80"
        Me.ListBox80.Sorted = True
        '
        'TabPage40
        '
        Me.TabPage40.Controls.Add(Me.ListBox40)
        resources.ApplyResources(Me.TabPage40, "TabPage40")
        Me.TabPage40.Name = "TabPage40"
        Me.TabPage40.UseVisualStyleBackColor = True
        '
        'ListBox40
        '
        resources.ApplyResources(Me.ListBox40, "ListBox40")
        Me.ListBox40.FormattingEnabled = True
        Me.ListBox40.Name = "ListBox40"
        Me.ListBox40.Sorted = True
        '
        'TabPage30
        '
        Me.TabPage30.Controls.Add(Me.ListBox30)
        resources.ApplyResources(Me.TabPage30, "TabPage30")
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.UseVisualStyleBackColor = True
        '
        'ListBox30
        '
        resources.ApplyResources(Me.ListBox30, "ListBox30")
        Me.ListBox30.FormattingEnabled = True
        Me.ListBox30.Name = "ListBox30"
        Me.ListBox30.Sorted = True
        '
        'TabPage20
        '
        Me.TabPage20.Controls.Add(Me.ListBox20)
        resources.ApplyResources(Me.TabPage20, "TabPage20")
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.UseVisualStyleBackColor = True
        '
        'ListBox20
        '
        resources.ApplyResources(Me.ListBox20, "ListBox20")
        Me.ListBox20.FormattingEnabled = True
        Me.ListBox20.Name = "ListBox20"
        Me.ListBox20.Sorted = True
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.ListBox17)
        resources.ApplyResources(Me.TabPage17, "TabPage17")
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'ListBox17
        '
        resources.ApplyResources(Me.ListBox17, "ListBox17")
        Me.ListBox17.FormattingEnabled = True
        Me.ListBox17.Name = "ListBox17"
        Me.ListBox17.Sorted = True
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.ListBox15)
        resources.ApplyResources(Me.TabPage15, "TabPage15")
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'ListBox15
        '
        resources.ApplyResources(Me.ListBox15, "ListBox15")
        Me.ListBox15.FormattingEnabled = True
        Me.ListBox15.Name = "ListBox15"
        Me.ListBox15.Sorted = True
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.ListBox12)
        resources.ApplyResources(Me.TabPage12, "TabPage12")
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'ListBox12
        '
        resources.ApplyResources(Me.ListBox12, "ListBox12")
        Me.ListBox12.FormattingEnabled = True
        Me.ListBox12.Name = "ListBox12"
        Me.ListBox12.Sorted = True
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.ListBox10)
        resources.ApplyResources(Me.TabPage10, "TabPage10")
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'ListBox10
        '
        resources.ApplyResources(Me.ListBox10, "ListBox10")
        Me.ListBox10.FormattingEnabled = True
        Me.ListBox10.Name = "ListBox10"
        Me.ListBox10.Sorted = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.ListBox6)
        resources.ApplyResources(Me.TabPage6, "TabPage6")
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'ListBox6
        '
        resources.ApplyResources(Me.ListBox6, "ListBox6")
        Me.ListBox6.FormattingEnabled = True
        Me.ListBox6.Name = "ListBox6"
        Me.ListBox6.Sorted = True
        '
        'TabPage60
        '
        Me.TabPage60.Controls.Add(Me.ListBox60)
        resources.ApplyResources(Me.TabPage60, "TabPage60")
        Me.TabPage60.Name = "TabPage60"
        Me.TabPage60.UseVisualStyleBackColor = True
        '
        'ListBox60
        '
        resources.ApplyResources(Me.ListBox60, "ListBox60")
        Me.ListBox60.FormattingEnabled = True
        Me.ListBox60.Name = "ListBox60"
        Me.ListBox60.Sorted = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.ListBox4)
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'ListBox4
        '
        resources.ApplyResources(Me.ListBox4, "ListBox4")
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Sorted = True
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "lotwreport"
        resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ProgressBar1})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        Me.ToolStripStatusLabel1.Spring = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Name = "ProgressBar1"
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ListView2)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        resources.ApplyResources(Me.ListView2, "ListView2")
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.Items.AddRange(New System.Windows.Forms.ListViewItem() {CType(resources.GetObject("ListView2.Items"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListView2.Items1"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListView2.Items2"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListView2.Items3"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListView2.Items4"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListView2.Items5"), System.Windows.Forms.ListViewItem)})
        Me.ListView2.Name = "ListView2"
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        resources.ApplyResources(Me.ColumnHeader3, "ColumnHeader3")
        '
        'ColumnHeader4
        '
        resources.ApplyResources(Me.ColumnHeader4, "ColumnHeader4")
        '
        'CheckBoxCW
        '
        resources.ApplyResources(Me.CheckBoxCW, "CheckBoxCW")
        Me.CheckBoxCW.Checked = True
        Me.CheckBoxCW.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxCW.Name = "CheckBoxCW"
        Me.CheckBoxCW.UseVisualStyleBackColor = True
        '
        'CheckBoxRY
        '
        resources.ApplyResources(Me.CheckBoxRY, "CheckBoxRY")
        Me.CheckBoxRY.Checked = True
        Me.CheckBoxRY.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxRY.Name = "CheckBoxRY"
        Me.CheckBoxRY.UseVisualStyleBackColor = True
        '
        'CheckBoxPH
        '
        resources.ApplyResources(Me.CheckBoxPH, "CheckBoxPH")
        Me.CheckBoxPH.Checked = True
        Me.CheckBoxPH.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxPH.Name = "CheckBoxPH"
        Me.CheckBoxPH.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckBoxPH)
        Me.GroupBox2.Controls.Add(Me.CheckBoxCW)
        Me.GroupBox2.Controls.Add(Me.CheckBoxRY)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Controls.Add(Me.TextBoxLOTWinfo)
        Me.GroupBox3.Controls.Add(Me.ButtonQRZ)
        Me.GroupBox3.Controls.Add(Me.ButtonPASTE)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.TextBoxCallsing)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'TextBoxLOTWinfo
        '
        resources.ApplyResources(Me.TextBoxLOTWinfo, "TextBoxLOTWinfo")
        Me.TextBoxLOTWinfo.Name = "TextBoxLOTWinfo"
        Me.TextBoxLOTWinfo.ReadOnly = True
        '
        'ButtonQRZ
        '
        resources.ApplyResources(Me.ButtonQRZ, "ButtonQRZ")
        Me.ButtonQRZ.Name = "ButtonQRZ"
        Me.ButtonQRZ.UseVisualStyleBackColor = True
        '
        'ButtonPASTE
        '
        resources.ApplyResources(Me.ButtonPASTE, "ButtonPASTE")
        Me.ButtonPASTE.Name = "ButtonPASTE"
        Me.ButtonPASTE.UseVisualStyleBackColor = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'TextBoxCallsing
        '
        Me.TextBoxCallsing.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.TextBoxCallsing, "TextBoxCallsing")
        Me.TextBoxCallsing.Name = "TextBoxCallsing"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ButtonProcess)
        Me.GroupBox4.Controls.Add(Me.RadioButtonMIX)
        Me.GroupBox4.Controls.Add(Me.RadioButtonLOTW)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'ButtonProcess
        '
        resources.ApplyResources(Me.ButtonProcess, "ButtonProcess")
        Me.ButtonProcess.Name = "ButtonProcess"
        Me.ButtonProcess.UseVisualStyleBackColor = True
        '
        'RadioButtonMIX
        '
        resources.ApplyResources(Me.RadioButtonMIX, "RadioButtonMIX")
        Me.RadioButtonMIX.Name = "RadioButtonMIX"
        Me.RadioButtonMIX.UseVisualStyleBackColor = True
        '
        'RadioButtonLOTW
        '
        resources.ApplyResources(Me.RadioButtonLOTW, "RadioButtonLOTW")
        Me.RadioButtonLOTW.Checked = True
        Me.RadioButtonLOTW.Name = "RadioButtonLOTW"
        Me.RadioButtonLOTW.TabStop = True
        Me.RadioButtonLOTW.UseVisualStyleBackColor = True
        '
        'LOTW
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBoxDXCC)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBoxLOTW)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "LOTW"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBoxLOTW.ResumeLayout(False)
        Me.GroupBoxLOTW.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBoxDXCC.ResumeLayout(False)
        Me.GroupBoxDXCC.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageAwards.ResumeLayout(False)
        Me.TabPageMIXED.ResumeLayout(False)
        Me.TabPageCW.ResumeLayout(False)
        Me.TabPagePHONE.ResumeLayout(False)
        Me.TabPageDigital.ResumeLayout(False)
        Me.TabPageWAS.ResumeLayout(False)
        Me.TabPage160.ResumeLayout(False)
        Me.TabPage80.ResumeLayout(False)
        Me.TabPage40.ResumeLayout(False)
        Me.TabPage30.ResumeLayout(False)
        Me.TabPage20.ResumeLayout(False)
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage60.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBoxLOTW As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxUser As System.Windows.Forms.TextBox
    Friend WithEvents MaskedTextBox1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ButtonDownloadReport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButtonImportaReport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BackgroundWorkerDOWNLOAD As System.ComponentModel.BackgroundWorker
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BackgroundWorkerImporta As System.ComponentModel.BackgroundWorker
    Friend WithEvents GroupBoxDXCC As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageAwards As System.Windows.Forms.TabPage
    Friend WithEvents ListViewAwards As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPageMIXED As System.Windows.Forms.TabPage
    Friend WithEvents ListBoxMIXED As System.Windows.Forms.ListBox
    Friend WithEvents TabPageCW As System.Windows.Forms.TabPage
    Friend WithEvents ListBoxCW As System.Windows.Forms.ListBox
    Friend WithEvents TabPagePHONE As System.Windows.Forms.TabPage
    Friend WithEvents ListBoxPHONE As System.Windows.Forms.ListBox
    Friend WithEvents TabPageDigital As System.Windows.Forms.TabPage
    Friend WithEvents ListBoxDIGI As System.Windows.Forms.ListBox
    Friend WithEvents TabPage160 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox160 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage80 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox80 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage40 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox40 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage30 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox30 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage20 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox20 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox17 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox15 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox12 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox10 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox6 As System.Windows.Forms.ListBox
    Friend WithEvents TabPageWAS As System.Windows.Forms.TabPage
    Friend WithEvents ListBox3play As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxWAS As System.Windows.Forms.ListBox
    Friend WithEvents TabPage60 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox60 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents ButtonExportReport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabelDXCC As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CheckBoxCW As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxRY As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxPH As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxLOTWinfo As System.Windows.Forms.TextBox
    Friend WithEvents ButtonQRZ As System.Windows.Forms.Button
    Friend WithEvents ButtonPASTE As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCallsing As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonProcess As System.Windows.Forms.Button
    Friend WithEvents RadioButtonMIX As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonLOTW As System.Windows.Forms.RadioButton
End Class
