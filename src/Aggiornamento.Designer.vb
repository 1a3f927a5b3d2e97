<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Aggiornamento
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
        Me.LabelVersioneInstallata = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelUltimaVersione = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LinkLabelPagina = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Installed version:"
        '
        'LabelVersioneInstallata
        '
        Me.LabelVersioneInstallata.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVersioneInstallata.Location = New System.Drawing.Point(130, 12)
        Me.LabelVersioneInstallata.Name = "LabelVersioneInstallata"
        Me.LabelVersioneInstallata.Size = New System.Drawing.Size(150, 13)
        Me.LabelVersioneInstallata.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Last version:"
        '
        'LabelUltimaVersione
        '
        Me.LabelUltimaVersione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUltimaVersione.Location = New System.Drawing.Point(130, 35)
        Me.LabelUltimaVersione.Name = "LabelUltimaVersione"
        Me.LabelUltimaVersione.Size = New System.Drawing.Size(150, 13)
        Me.LabelUltimaVersione.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Download and update:"
        '
        'LinkLabelPagina
        '
        Me.LinkLabelPagina.Location = New System.Drawing.Point(130, 58)
        Me.LinkLabelPagina.Name = "LinkLabelPagina"
        Me.LinkLabelPagina.Size = New System.Drawing.Size(180, 13)
        Me.LinkLabelPagina.TabIndex = 5
        Me.LinkLabelPagina.TabStop = True
        Me.LinkLabelPagina.Text = "http://dxfighter.galvonia.it"
        '
        'Aggiornamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(320, 83)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelVersioneInstallata)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelUltimaVersione)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LinkLabelPagina)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Aggiornamento"
        Me.ShowInTaskbar = False
        Me.Text = "DX FIGHTER Cluster - Update"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelVersioneInstallata As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelUltimaVersione As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LinkLabelPagina As System.Windows.Forms.LinkLabel
End Class
