<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SendSPOT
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxFREQ = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxCOMMENTO = New System.Windows.Forms.TextBox()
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(145, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Frequency (kHz):"
        '
        'TextBoxFREQ
        '
        Me.TextBoxFREQ.Location = New System.Drawing.Point(145, 25)
        Me.TextBoxFREQ.MaxLength = 10
        Me.TextBoxFREQ.Name = "TextBoxFREQ"
        Me.TextBoxFREQ.Size = New System.Drawing.Size(135, 20)
        Me.TextBoxFREQ.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Comment:"
        '
        'TextBoxCOMMENTO
        '
        Me.TextBoxCOMMENTO.Location = New System.Drawing.Point(12, 69)
        Me.TextBoxCOMMENTO.MaxLength = 30
        Me.TextBoxCOMMENTO.Name = "TextBoxCOMMENTO"
        Me.TextBoxCOMMENTO.Size = New System.Drawing.Size(268, 20)
        Me.TextBoxCOMMENTO.TabIndex = 5
        '
        'ButtonINVIA
        '
        Me.ButtonINVIA.Enabled = False
        Me.ButtonINVIA.Location = New System.Drawing.Point(205, 97)
        Me.ButtonINVIA.Name = "ButtonINVIA"
        Me.ButtonINVIA.Size = New System.Drawing.Size(75, 23)
        Me.ButtonINVIA.TabIndex = 6
        Me.ButtonINVIA.Text = "Send"
        Me.ButtonINVIA.UseVisualStyleBackColor = True
        '
        'SendSPOT
        '
        Me.AcceptButton = Me.ButtonINVIA
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 130)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxCALL)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBoxFREQ)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxCOMMENTO)
        Me.Controls.Add(Me.ButtonINVIA)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SendSPOT"
        Me.ShowInTaskbar = False
        Me.Text = "DX FIGHTER Cluster - Send SPOT"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCALL As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFREQ As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCOMMENTO As System.Windows.Forms.TextBox
    Friend WithEvents ButtonINVIA As System.Windows.Forms.Button
End Class
