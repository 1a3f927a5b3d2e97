<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AutoSEND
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxCALL = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxFREQ = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxCOMMENTO = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NumericUpDownSPOT = New System.Windows.Forms.NumericUpDown()
        Me.ButtonSPOT = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxANN = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NumericUpDownANN = New System.Windows.Forms.NumericUpDown()
        Me.ButtonANN = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDownSPOT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDownANN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBoxCALL)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBoxFREQ)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBoxCOMMENTO)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.NumericUpDownSPOT)
        Me.GroupBox1.Controls.Add(Me.ButtonSPOT)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(268, 140)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Auto SPOT"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Callsign:"
        '
        'TextBoxCALL
        '
        Me.TextBoxCALL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBoxCALL.Location = New System.Drawing.Point(8, 36)
        Me.TextBoxCALL.MaxLength = 15
        Me.TextBoxCALL.Name = "TextBoxCALL"
        Me.TextBoxCALL.Size = New System.Drawing.Size(110, 20)
        Me.TextBoxCALL.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(130, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Frequency (kHz):"
        '
        'TextBoxFREQ
        '
        Me.TextBoxFREQ.Location = New System.Drawing.Point(130, 36)
        Me.TextBoxFREQ.MaxLength = 10
        Me.TextBoxFREQ.Name = "TextBoxFREQ"
        Me.TextBoxFREQ.Size = New System.Drawing.Size(130, 20)
        Me.TextBoxFREQ.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Comment:"
        '
        'TextBoxCOMMENTO
        '
        Me.TextBoxCOMMENTO.Location = New System.Drawing.Point(8, 78)
        Me.TextBoxCOMMENTO.MaxLength = 30
        Me.TextBoxCOMMENTO.Name = "TextBoxCOMMENTO"
        Me.TextBoxCOMMENTO.Size = New System.Drawing.Size(252, 20)
        Me.TextBoxCOMMENTO.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Every (minutes):"
        '
        'NumericUpDownSPOT
        '
        Me.NumericUpDownSPOT.Location = New System.Drawing.Point(100, 109)
        Me.NumericUpDownSPOT.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDownSPOT.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownSPOT.Name = "NumericUpDownSPOT"
        Me.NumericUpDownSPOT.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDownSPOT.TabIndex = 7
        Me.NumericUpDownSPOT.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ButtonSPOT
        '
        Me.ButtonSPOT.Enabled = False
        Me.ButtonSPOT.Location = New System.Drawing.Point(185, 107)
        Me.ButtonSPOT.Name = "ButtonSPOT"
        Me.ButtonSPOT.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSPOT.TabIndex = 8
        Me.ButtonSPOT.Text = "Start"
        Me.ButtonSPOT.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.TextBoxANN)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownANN)
        Me.GroupBox2.Controls.Add(Me.ButtonANN)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 160)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(268, 96)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Auto ANNOUNCE"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Text to send:"
        '
        'TextBoxANN
        '
        Me.TextBoxANN.Location = New System.Drawing.Point(8, 36)
        Me.TextBoxANN.MaxLength = 130
        Me.TextBoxANN.Name = "TextBoxANN"
        Me.TextBoxANN.Size = New System.Drawing.Size(252, 20)
        Me.TextBoxANN.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Every (minutes):"
        '
        'NumericUpDownANN
        '
        Me.NumericUpDownANN.Location = New System.Drawing.Point(100, 65)
        Me.NumericUpDownANN.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDownANN.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownANN.Name = "NumericUpDownANN"
        Me.NumericUpDownANN.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDownANN.TabIndex = 3
        Me.NumericUpDownANN.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ButtonANN
        '
        Me.ButtonANN.Enabled = False
        Me.ButtonANN.Location = New System.Drawing.Point(185, 63)
        Me.ButtonANN.Name = "ButtonANN"
        Me.ButtonANN.Size = New System.Drawing.Size(75, 23)
        Me.ButtonANN.TabIndex = 4
        Me.ButtonANN.Text = "Start"
        Me.ButtonANN.UseVisualStyleBackColor = True
        '
        'AutoSEND
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 268)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AutoSEND"
        Me.ShowInTaskbar = False
        Me.Text = "DX FIGHTER Cluster - Auto send"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumericUpDownSPOT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NumericUpDownANN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCALL As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFREQ As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxCOMMENTO As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSPOT As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonSPOT As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxANN As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownANN As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonANN As System.Windows.Forms.Button
End Class
