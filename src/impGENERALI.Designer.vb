<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class impGENERALI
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
        Me.CheckBoxUTC = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NumericUpDownFontSize = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumericUpDownRTTY = New System.Windows.Forms.NumericUpDown()
        Me.ButtonSalva = New System.Windows.Forms.Button()
        CType(Me.NumericUpDownFontSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownRTTY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CheckBoxUTC
        '
        Me.CheckBoxUTC.AutoSize = True
        Me.CheckBoxUTC.Location = New System.Drawing.Point(12, 12)
        Me.CheckBoxUTC.Name = "CheckBoxUTC"
        Me.CheckBoxUTC.Size = New System.Drawing.Size(92, 17)
        Me.CheckBoxUTC.TabIndex = 0
        Me.CheckBoxUTC.Text = "Clock in UTC"
        Me.CheckBoxUTC.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Font size:"
        '
        'NumericUpDownFontSize
        '
        Me.NumericUpDownFontSize.Location = New System.Drawing.Point(150, 40)
        Me.NumericUpDownFontSize.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.NumericUpDownFontSize.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NumericUpDownFontSize.Name = "NumericUpDownFontSize"
        Me.NumericUpDownFontSize.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDownFontSize.TabIndex = 2
        Me.NumericUpDownFontSize.Value = New Decimal(New Integer() {11, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "RTTY offset:"
        '
        'NumericUpDownRTTY
        '
        Me.NumericUpDownRTTY.Location = New System.Drawing.Point(150, 68)
        Me.NumericUpDownRTTY.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NumericUpDownRTTY.Minimum = New Decimal(New Integer() {3000, 0, 0, -2147483648})
        Me.NumericUpDownRTTY.Name = "NumericUpDownRTTY"
        Me.NumericUpDownRTTY.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDownRTTY.TabIndex = 4
        Me.NumericUpDownRTTY.Value = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        '
        'ButtonSalva
        '
        Me.ButtonSalva.Location = New System.Drawing.Point(145, 102)
        Me.ButtonSalva.Name = "ButtonSalva"
        Me.ButtonSalva.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSalva.TabIndex = 5
        Me.ButtonSalva.Text = "Save"
        Me.ButtonSalva.UseVisualStyleBackColor = True
        '
        'impGENERALI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(232, 137)
        Me.Controls.Add(Me.CheckBoxUTC)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NumericUpDownFontSize)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NumericUpDownRTTY)
        Me.Controls.Add(Me.ButtonSalva)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "impGENERALI"
        Me.ShowInTaskbar = False
        Me.Text = "DX FIGHTER Cluster - General"
        Me.TopMost = True
        CType(Me.NumericUpDownFontSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownRTTY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBoxUTC As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownFontSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownRTTY As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonSalva As System.Windows.Forms.Button
End Class
