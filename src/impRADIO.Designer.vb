<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class impRADIO
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(impRADIO))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBoxHLc = New System.Windows.Forms.GroupBox()
        Me.ButtonHLslaveSave = New System.Windows.Forms.Button()
        Me.ButtonDefault = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxHmlibIP = New System.Windows.Forms.TextBox()
        Me.TextBoxHamlibPort = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBoxRadioHL = New System.Windows.Forms.GroupBox()
        Me.ButtonHL = New System.Windows.Forms.Button()
        Me.ComboBoxHLDCD = New System.Windows.Forms.ComboBox()
        Me.CheckBoxHLDTR = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBoxNOME = New System.Windows.Forms.ComboBox()
        Me.CheckBoxHLRTS = New System.Windows.Forms.CheckBox()
        Me.TextBoxHLCIV = New System.Windows.Forms.TextBox()
        Me.ComboBoxPortaSeriale = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ComboBoxVelocitàHL = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumericUpDownHLSTOPBIT = New System.Windows.Forms.NumericUpDown()
        Me.GroupBoxHRD = New System.Windows.Forms.GroupBox()
        Me.ButtonHRDsave = New System.Windows.Forms.Button()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ComboBoxHRDvCOM2 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxHRDvCOM1 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.RemoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBoxHLc.SuspendLayout()
        Me.GroupBoxRadioHL.SuspendLayout()
        CType(Me.NumericUpDownHLSTOPBIT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxHRD.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.SizingGrip = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        '
        'GroupBoxHLc
        '
        Me.GroupBoxHLc.Controls.Add(Me.ButtonHLslaveSave)
        Me.GroupBoxHLc.Controls.Add(Me.ButtonDefault)
        Me.GroupBoxHLc.Controls.Add(Me.Label4)
        Me.GroupBoxHLc.Controls.Add(Me.TextBoxHmlibIP)
        Me.GroupBoxHLc.Controls.Add(Me.TextBoxHamlibPort)
        Me.GroupBoxHLc.Controls.Add(Me.Label3)
        resources.ApplyResources(Me.GroupBoxHLc, "GroupBoxHLc")
        Me.GroupBoxHLc.Name = "GroupBoxHLc"
        Me.GroupBoxHLc.TabStop = False
        '
        'ButtonHLslaveSave
        '
        resources.ApplyResources(Me.ButtonHLslaveSave, "ButtonHLslaveSave")
        Me.ButtonHLslaveSave.Name = "ButtonHLslaveSave"
        Me.ButtonHLslaveSave.UseVisualStyleBackColor = True
        '
        'ButtonDefault
        '
        resources.ApplyResources(Me.ButtonDefault, "ButtonDefault")
        Me.ButtonDefault.Name = "ButtonDefault"
        Me.ButtonDefault.UseVisualStyleBackColor = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'TextBoxHmlibIP
        '
        resources.ApplyResources(Me.TextBoxHmlibIP, "TextBoxHmlibIP")
        Me.TextBoxHmlibIP.Name = "TextBoxHmlibIP"
        '
        'TextBoxHamlibPort
        '
        resources.ApplyResources(Me.TextBoxHamlibPort, "TextBoxHamlibPort")
        Me.TextBoxHamlibPort.Name = "TextBoxHamlibPort"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'GroupBoxRadioHL
        '
        Me.GroupBoxRadioHL.Controls.Add(Me.ButtonHL)
        Me.GroupBoxRadioHL.Controls.Add(Me.ComboBoxHLDCD)
        Me.GroupBoxRadioHL.Controls.Add(Me.CheckBoxHLDTR)
        Me.GroupBoxRadioHL.Controls.Add(Me.Label8)
        Me.GroupBoxRadioHL.Controls.Add(Me.ComboBoxNOME)
        Me.GroupBoxRadioHL.Controls.Add(Me.CheckBoxHLRTS)
        Me.GroupBoxRadioHL.Controls.Add(Me.TextBoxHLCIV)
        Me.GroupBoxRadioHL.Controls.Add(Me.ComboBoxPortaSeriale)
        Me.GroupBoxRadioHL.Controls.Add(Me.Label9)
        Me.GroupBoxRadioHL.Controls.Add(Me.ComboBoxVelocitàHL)
        Me.GroupBoxRadioHL.Controls.Add(Me.Label7)
        Me.GroupBoxRadioHL.Controls.Add(Me.Label1)
        Me.GroupBoxRadioHL.Controls.Add(Me.Label2)
        Me.GroupBoxRadioHL.Controls.Add(Me.NumericUpDownHLSTOPBIT)
        resources.ApplyResources(Me.GroupBoxRadioHL, "GroupBoxRadioHL")
        Me.GroupBoxRadioHL.Name = "GroupBoxRadioHL"
        Me.GroupBoxRadioHL.TabStop = False
        '
        'ButtonHL
        '
        resources.ApplyResources(Me.ButtonHL, "ButtonHL")
        Me.ButtonHL.Name = "ButtonHL"
        Me.ButtonHL.UseVisualStyleBackColor = True
        '
        'ComboBoxHLDCD
        '
        Me.ComboBoxHLDCD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxHLDCD.FormattingEnabled = True
        Me.ComboBoxHLDCD.Items.AddRange(New Object() {resources.GetString("ComboBoxHLDCD.Items"), resources.GetString("ComboBoxHLDCD.Items1"), resources.GetString("ComboBoxHLDCD.Items2"), resources.GetString("ComboBoxHLDCD.Items3"), resources.GetString("ComboBoxHLDCD.Items4")})
        resources.ApplyResources(Me.ComboBoxHLDCD, "ComboBoxHLDCD")
        Me.ComboBoxHLDCD.Name = "ComboBoxHLDCD"
        '
        'CheckBoxHLDTR
        '
        resources.ApplyResources(Me.CheckBoxHLDTR, "CheckBoxHLDTR")
        Me.CheckBoxHLDTR.Checked = True
        Me.CheckBoxHLDTR.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxHLDTR.Name = "CheckBoxHLDTR"
        Me.CheckBoxHLDTR.UseVisualStyleBackColor = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'ComboBoxNOME
        '
        Me.ComboBoxNOME.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxNOME, "ComboBoxNOME")
        Me.ComboBoxNOME.Name = "ComboBoxNOME"
        Me.ComboBoxNOME.Sorted = True
        '
        'CheckBoxHLRTS
        '
        resources.ApplyResources(Me.CheckBoxHLRTS, "CheckBoxHLRTS")
        Me.CheckBoxHLRTS.Checked = True
        Me.CheckBoxHLRTS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxHLRTS.Name = "CheckBoxHLRTS"
        Me.CheckBoxHLRTS.UseVisualStyleBackColor = True
        '
        'TextBoxHLCIV
        '
        resources.ApplyResources(Me.TextBoxHLCIV, "TextBoxHLCIV")
        Me.TextBoxHLCIV.Name = "TextBoxHLCIV"
        '
        'ComboBoxPortaSeriale
        '
        Me.ComboBoxPortaSeriale.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPortaSeriale.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxPortaSeriale, "ComboBoxPortaSeriale")
        Me.ComboBoxPortaSeriale.Name = "ComboBoxPortaSeriale"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'ComboBoxVelocitàHL
        '
        Me.ComboBoxVelocitàHL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxVelocitàHL.FormattingEnabled = True
        Me.ComboBoxVelocitàHL.Items.AddRange(New Object() {resources.GetString("ComboBoxVelocitàHL.Items"), resources.GetString("ComboBoxVelocitàHL.Items1"), resources.GetString("ComboBoxVelocitàHL.Items2"), resources.GetString("ComboBoxVelocitàHL.Items3"), resources.GetString("ComboBoxVelocitàHL.Items4"), resources.GetString("ComboBoxVelocitàHL.Items5")})
        resources.ApplyResources(Me.ComboBoxVelocitàHL, "ComboBoxVelocitàHL")
        Me.ComboBoxVelocitàHL.Name = "ComboBoxVelocitàHL"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'NumericUpDownHLSTOPBIT
        '
        resources.ApplyResources(Me.NumericUpDownHLSTOPBIT, "NumericUpDownHLSTOPBIT")
        Me.NumericUpDownHLSTOPBIT.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDownHLSTOPBIT.Name = "NumericUpDownHLSTOPBIT"
        Me.NumericUpDownHLSTOPBIT.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBoxHRD
        '
        Me.GroupBoxHRD.Controls.Add(Me.ButtonHRDsave)
        Me.GroupBoxHRD.Controls.Add(Me.RichTextBox1)
        Me.GroupBoxHRD.Controls.Add(Me.ComboBoxHRDvCOM2)
        Me.GroupBoxHRD.Controls.Add(Me.ComboBoxHRDvCOM1)
        Me.GroupBoxHRD.Controls.Add(Me.Label13)
        Me.GroupBoxHRD.Controls.Add(Me.Label11)
        resources.ApplyResources(Me.GroupBoxHRD, "GroupBoxHRD")
        Me.GroupBoxHRD.Name = "GroupBoxHRD"
        Me.GroupBoxHRD.TabStop = False
        '
        'ButtonHRDsave
        '
        resources.ApplyResources(Me.ButtonHRDsave, "ButtonHRDsave")
        Me.ButtonHRDsave.Name = "ButtonHRDsave"
        Me.ButtonHRDsave.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        resources.ApplyResources(Me.RichTextBox1, "RichTextBox1")
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        '
        'ComboBoxHRDvCOM2
        '
        Me.ComboBoxHRDvCOM2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxHRDvCOM2.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxHRDvCOM2, "ComboBoxHRDvCOM2")
        Me.ComboBoxHRDvCOM2.Name = "ComboBoxHRDvCOM2"
        '
        'ComboBoxHRDvCOM1
        '
        Me.ComboBoxHRDvCOM1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxHRDvCOM1.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxHRDvCOM1, "ComboBoxHRDvCOM1")
        Me.ComboBoxHRDvCOM1.Name = "ComboBoxHRDvCOM1"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        resources.ApplyResources(Me.DataGridView1, "DataGridView1")
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'RemoveToolStripMenuItem
        '
        resources.ApplyResources(Me.RemoveToolStripMenuItem, "RemoveToolStripMenuItem")
        Me.RemoveToolStripMenuItem.Name = "RemoveToolStripMenuItem"
        '
        'impRADIO
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBoxHRD)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.GroupBoxHLc)
        Me.Controls.Add(Me.GroupBoxRadioHL)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "impRADIO"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.TopMost = True
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBoxHLc.ResumeLayout(False)
        Me.GroupBoxHLc.PerformLayout()
        Me.GroupBoxRadioHL.ResumeLayout(False)
        Me.GroupBoxRadioHL.PerformLayout()
        CType(Me.NumericUpDownHLSTOPBIT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxHRD.ResumeLayout(False)
        Me.GroupBoxHRD.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents GroupBoxHLc As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonDefault As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxHmlibIP As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHamlibPort As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxRadioHL As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxHLDCD As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxHLDTR As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxNOME As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxHLRTS As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxHLCIV As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxPortaSeriale As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxVelocitàHL As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownHLSTOPBIT As System.Windows.Forms.NumericUpDown
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBoxHRD As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxHRDvCOM2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxHRDvCOM1 As System.Windows.Forms.ComboBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents ButtonHL As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonHLslaveSave As System.Windows.Forms.Button
    Friend WithEvents ButtonHRDsave As System.Windows.Forms.Button
End Class
