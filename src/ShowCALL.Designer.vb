<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ShowCALL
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxCALL = New System.Windows.Forms.TextBox()
        Me.ButtonINVIA = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Callsign:"
        '
        'TextBoxCALL
        '
        Me.TextBoxCALL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBoxCALL.Location = New System.Drawing.Point(12, 25)
        Me.TextBoxCALL.MaxLength = 15
        Me.TextBoxCALL.Name = "TextBoxCALL"
        Me.TextBoxCALL.Size = New System.Drawing.Size(120, 20)
        Me.TextBoxCALL.TabIndex = 1
        '
        'ButtonINVIA
        '
        Me.ButtonINVIA.Enabled = False
        Me.ButtonINVIA.Location = New System.Drawing.Point(145, 23)
        Me.ButtonINVIA.Name = "ButtonINVIA"
        Me.ButtonINVIA.Size = New System.Drawing.Size(75, 23)
        Me.ButtonINVIA.TabIndex = 2
        Me.ButtonINVIA.Text = "Show"
        Me.ButtonINVIA.UseVisualStyleBackColor = True
        '
        'ShowCALL
        '
        Me.AcceptButton = Me.ButtonINVIA
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(232, 57)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxCALL)
        Me.Controls.Add(Me.ButtonINVIA)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ShowCALL"
        Me.ShowInTaskbar = False
        Me.Text = "DX FIGHTER Cluster - SH/STA"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCALL As System.Windows.Forms.TextBox
    Friend WithEvents ButtonINVIA As System.Windows.Forms.Button
End Class
