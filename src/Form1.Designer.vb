Partial Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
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
