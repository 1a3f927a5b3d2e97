<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class statisticheDXCC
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelNewOne = New System.Windows.Forms.Label()
        Me.LabelNewOneBand = New System.Windows.Forms.Label()
        Me.LabelNewOneMode = New System.Windows.Forms.Label()
        Me.LabelSconosciuti = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StatusLabelTOT = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(304, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        '
        'LabelNewOne
        '
        Me.LabelNewOne.AutoSize = True
        Me.LabelNewOne.Location = New System.Drawing.Point(12, 36)
        Me.LabelNewOne.Name = "LabelNewOne"
        Me.LabelNewOne.Size = New System.Drawing.Size(68, 13)
        Me.LabelNewOne.TabIndex = 1
        Me.LabelNewOne.Text = "NEW ONE: 0"
        '
        'LabelNewOneBand
        '
        Me.LabelNewOneBand.AutoSize = True
        Me.LabelNewOneBand.Location = New System.Drawing.Point(12, 62)
        Me.LabelNewOneBand.Name = "LabelNewOneBand"
        Me.LabelNewOneBand.Size = New System.Drawing.Size(98, 13)
        Me.LabelNewOneBand.TabIndex = 2
        Me.LabelNewOneBand.Text = "New one of band: 0"
        '
        'LabelNewOneMode
        '
        Me.LabelNewOneMode.AutoSize = True
        Me.LabelNewOneMode.Location = New System.Drawing.Point(12, 88)
        Me.LabelNewOneMode.Name = "LabelNewOneMode"
        Me.LabelNewOneMode.Size = New System.Drawing.Size(99, 13)
        Me.LabelNewOneMode.TabIndex = 3
        Me.LabelNewOneMode.Text = "New one of mode: 0"
        '
        'LabelSconosciuti
        '
        Me.LabelSconosciuti.AutoSize = True
        Me.LabelSconosciuti.Location = New System.Drawing.Point(12, 114)
        Me.LabelSconosciuti.Name = "LabelSconosciuti"
        Me.LabelSconosciuti.Size = New System.Drawing.Size(85, 13)
        Me.LabelSconosciuti.TabIndex = 4
        Me.LabelSconosciuti.Text = "Unknown calls: 0"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabelTOT})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 140)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(304, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'StatusLabelTOT
        '
        Me.StatusLabelTOT.Name = "StatusLabelTOT"
        Me.StatusLabelTOT.Size = New System.Drawing.Size(73, 17)
        Me.StatusLabelTOT.Text = "Total SPOT: 0"
        '
        'statisticheDXCC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(304, 162)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.LabelSconosciuti)
        Me.Controls.Add(Me.LabelNewOneMode)
        Me.Controls.Add(Me.LabelNewOneBand)
        Me.Controls.Add(Me.LabelNewOne)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "statisticheDXCC"
        Me.ShowIcon = False
        Me.Text = "DX FIGHTER Cluster - Statistic for DXCC priority"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelNewOne As System.Windows.Forms.Label
    Friend WithEvents LabelNewOneBand As System.Windows.Forms.Label
    Friend WithEvents LabelNewOneMode As System.Windows.Forms.Label
    Friend WithEvents LabelSconosciuti As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabelTOT As System.Windows.Forms.ToolStripStatusLabel
End Class
