<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LogBook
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
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LogBook))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.RadioButtonLOTW = New System.Windows.Forms.RadioButton()
        Me.RadioButtonMIX = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ListBoxMIXED = New System.Windows.Forms.ListBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageMIXED = New System.Windows.Forms.TabPage()
        Me.TabPagePH = New System.Windows.Forms.TabPage()
        Me.ListBoxPH = New System.Windows.Forms.ListBox()
        Me.TabPageCW = New System.Windows.Forms.TabPage()
        Me.ListBoxCW = New System.Windows.Forms.ListBox()
        Me.TabPageDATA = New System.Windows.Forms.TabPage()
        Me.ListBoxRY = New System.Windows.Forms.ListBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageMIXED.SuspendLayout()
        Me.TabPagePH.SuspendLayout()
        Me.TabPageCW.SuspendLayout()
        Me.TabPageDATA.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1})
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'ToolStripButton1
        '
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'OpenFileDialog1
        '
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        '
        'RadioButtonLOTW
        '
        resources.ApplyResources(Me.RadioButtonLOTW, "RadioButtonLOTW")
        Me.RadioButtonLOTW.Checked = True
        Me.RadioButtonLOTW.Name = "RadioButtonLOTW"
        Me.RadioButtonLOTW.TabStop = True
        Me.RadioButtonLOTW.UseVisualStyleBackColor = True
        '
        'RadioButtonMIX
        '
        resources.ApplyResources(Me.RadioButtonMIX, "RadioButtonMIX")
        Me.RadioButtonMIX.Name = "RadioButtonMIX"
        Me.RadioButtonMIX.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.RadioButtonMIX)
        Me.GroupBox1.Controls.Add(Me.RadioButtonLOTW)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ListView2)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        resources.ApplyResources(Me.ListView2, "ListView2")
        Me.ListView2.FullRowSelect = True
        Me.ListView2.GridLines = True
        Me.ListView2.Items.AddRange(New System.Windows.Forms.ListViewItem() {CType(resources.GetObject("ListView2.Items"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListView2.Items1"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListView2.Items2"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListView2.Items3"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListView2.Items4"), System.Windows.Forms.ListViewItem)})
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
        'ListBoxMIXED
        '
        resources.ApplyResources(Me.ListBoxMIXED, "ListBoxMIXED")
        Me.ListBoxMIXED.FormattingEnabled = True
        Me.ListBoxMIXED.Name = "ListBoxMIXED"
        Me.ListBoxMIXED.Sorted = True
        '
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.TabPageMIXED)
        Me.TabControl1.Controls.Add(Me.TabPagePH)
        Me.TabControl1.Controls.Add(Me.TabPageCW)
        Me.TabControl1.Controls.Add(Me.TabPageDATA)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPageMIXED
        '
        Me.TabPageMIXED.Controls.Add(Me.ListBoxMIXED)
        resources.ApplyResources(Me.TabPageMIXED, "TabPageMIXED")
        Me.TabPageMIXED.Name = "TabPageMIXED"
        Me.TabPageMIXED.UseVisualStyleBackColor = True
        '
        'TabPagePH
        '
        Me.TabPagePH.Controls.Add(Me.ListBoxPH)
        resources.ApplyResources(Me.TabPagePH, "TabPagePH")
        Me.TabPagePH.Name = "TabPagePH"
        Me.TabPagePH.UseVisualStyleBackColor = True
        '
        'ListBoxPH
        '
        resources.ApplyResources(Me.ListBoxPH, "ListBoxPH")
        Me.ListBoxPH.FormattingEnabled = True
        Me.ListBoxPH.Name = "ListBoxPH"
        Me.ListBoxPH.Sorted = True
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
        'TabPageDATA
        '
        Me.TabPageDATA.Controls.Add(Me.ListBoxRY)
        resources.ApplyResources(Me.TabPageDATA, "TabPageDATA")
        Me.TabPageDATA.Name = "TabPageDATA"
        Me.TabPageDATA.UseVisualStyleBackColor = True
        '
        'ListBoxRY
        '
        resources.ApplyResources(Me.ListBoxRY, "ListBoxRY")
        Me.ListBoxRY.FormattingEnabled = True
        Me.ListBoxRY.Name = "ListBoxRY"
        Me.ListBoxRY.Sorted = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        '
        'LogBook
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "LogBook"
        Me.ShowIcon = False
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageMIXED.ResumeLayout(False)
        Me.TabPagePH.ResumeLayout(False)
        Me.TabPageCW.ResumeLayout(False)
        Me.TabPageDATA.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents RadioButtonLOTW As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonMIX As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListBoxMIXED As System.Windows.Forms.ListBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageMIXED As System.Windows.Forms.TabPage
    Friend WithEvents TabPagePH As System.Windows.Forms.TabPage
    Friend WithEvents ListBoxCW As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxPH As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxRY As System.Windows.Forms.ListBox
    Friend WithEvents TabPageCW As System.Windows.Forms.TabPage
    Friend WithEvents TabPageDATA As System.Windows.Forms.TabPage
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
End Class
