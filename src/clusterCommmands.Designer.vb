<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class clusterCommmands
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonSET = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonDIR = New System.Windows.Forms.Button()
        Me.ButtonLIST = New System.Windows.Forms.Button()
        Me.ButtonDXonMW = New System.Windows.Forms.Button()
        Me.ButtonDXonDC = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ButtonHELP = New System.Windows.Forms.Button()
        Me.ButtonDX = New System.Windows.Forms.Button()
        Me.ButtonFiles = New System.Windows.Forms.Button()
        Me.ButtonHFstat = New System.Windows.Forms.Button()
        Me.ButtonDXstat = New System.Windows.Forms.Button()
        Me.ButtonConf = New System.Windows.Forms.Button()
        Me.ButtonMOON = New System.Windows.Forms.Button()
        Me.ButtonSUN = New System.Windows.Forms.Button()
        Me.ButtonUSER = New System.Windows.Forms.Button()
        Me.ButtonSHwcy = New System.Windows.Forms.Button()
        Me.ButtonSHlog = New System.Windows.Forms.Button()
        Me.ButtonSHfilter = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout
        Me.GroupBox2.SuspendLayout
        Me.GroupBox3.SuspendLayout
        Me.SuspendLayout
        '
        'ButtonSET
        '
        Me.ButtonSET.Enabled = false
        Me.ButtonSET.Location = New System.Drawing.Point(6, 47)
        Me.ButtonSET.Name = "ButtonSET"
        Me.ButtonSET.Size = New System.Drawing.Size(248, 23)
        Me.ButtonSET.TabIndex = 0
        Me.ButtonSET.Text = "SET/..."
        Me.ButtonSET.UseVisualStyleBackColor = true
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(6, 21)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(248, 20)
        Me.TextBox1.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonSET)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(260, 79)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "SET/..."
        '
        'ButtonDIR
        '
        Me.ButtonDIR.Location = New System.Drawing.Point(145, 97)
        Me.ButtonDIR.Name = "ButtonDIR"
        Me.ButtonDIR.Size = New System.Drawing.Size(121, 23)
        Me.ButtonDIR.TabIndex = 3
        Me.ButtonDIR.Text = "DIR"
        Me.ButtonDIR.UseVisualStyleBackColor = true
        '
        'ButtonLIST
        '
        Me.ButtonLIST.Location = New System.Drawing.Point(18, 97)
        Me.ButtonLIST.Name = "ButtonLIST"
        Me.ButtonLIST.Size = New System.Drawing.Size(121, 23)
        Me.ButtonLIST.TabIndex = 4
        Me.ButtonLIST.Text = "LIST message"
        Me.ButtonLIST.UseVisualStyleBackColor = true
        '
        'ButtonDXonMW
        '
        Me.ButtonDXonMW.Location = New System.Drawing.Point(6, 19)
        Me.ButtonDXonMW.Name = "ButtonDXonMW"
        Me.ButtonDXonMW.Size = New System.Drawing.Size(121, 23)
        Me.ButtonDXonMW.TabIndex = 5
        Me.ButtonDXonMW.Text = "DX on MediumWave"
        Me.ButtonDXonMW.UseVisualStyleBackColor = true
        '
        'ButtonDXonDC
        '
        Me.ButtonDXonDC.Location = New System.Drawing.Point(133, 19)
        Me.ButtonDXonDC.Name = "ButtonDXonDC"
        Me.ButtonDXonDC.Size = New System.Drawing.Size(121, 23)
        Me.ButtonDXonDC.TabIndex = 6
        Me.ButtonDXonDC.Text = "DX on Broadcast"
        Me.ButtonDXonDC.UseVisualStyleBackColor = true
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ButtonDXonDC)
        Me.GroupBox2.Controls.Add(Me.ButtonDXonMW)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 126)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(260, 54)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "SWL server"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ButtonHELP)
        Me.GroupBox3.Controls.Add(Me.ButtonDX)
        Me.GroupBox3.Controls.Add(Me.ButtonFiles)
        Me.GroupBox3.Controls.Add(Me.ButtonHFstat)
        Me.GroupBox3.Controls.Add(Me.ButtonDXstat)
        Me.GroupBox3.Controls.Add(Me.ButtonConf)
        Me.GroupBox3.Controls.Add(Me.ButtonMOON)
        Me.GroupBox3.Controls.Add(Me.ButtonSUN)
        Me.GroupBox3.Controls.Add(Me.ButtonUSER)
        Me.GroupBox3.Controls.Add(Me.ButtonSHwcy)
        Me.GroupBox3.Controls.Add(Me.ButtonSHlog)
        Me.GroupBox3.Controls.Add(Me.ButtonSHfilter)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 186)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(260, 143)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = false
        Me.GroupBox3.Text = "SHOW/"
        '
        'ButtonHELP
        '
        Me.ButtonHELP.Location = New System.Drawing.Point(174, 106)
        Me.ButtonHELP.Name = "ButtonHELP"
        Me.ButtonHELP.Size = New System.Drawing.Size(78, 23)
        Me.ButtonHELP.TabIndex = 9
        Me.ButtonHELP.Text = "HELP"
        Me.ButtonHELP.UseVisualStyleBackColor = true
        '
        'ButtonDX
        '
        Me.ButtonDX.Location = New System.Drawing.Point(90, 106)
        Me.ButtonDX.Name = "ButtonDX"
        Me.ButtonDX.Size = New System.Drawing.Size(78, 23)
        Me.ButtonDX.TabIndex = 10
        Me.ButtonDX.Text = "DX"
        Me.ButtonDX.UseVisualStyleBackColor = true
        '
        'ButtonFiles
        '
        Me.ButtonFiles.Location = New System.Drawing.Point(6, 106)
        Me.ButtonFiles.Name = "ButtonFiles"
        Me.ButtonFiles.Size = New System.Drawing.Size(78, 23)
        Me.ButtonFiles.TabIndex = 9
        Me.ButtonFiles.Text = "FILES"
        Me.ButtonFiles.UseVisualStyleBackColor = true
        '
        'ButtonHFstat
        '
        Me.ButtonHFstat.Location = New System.Drawing.Point(174, 77)
        Me.ButtonHFstat.Name = "ButtonHFstat"
        Me.ButtonHFstat.Size = New System.Drawing.Size(78, 23)
        Me.ButtonHFstat.TabIndex = 8
        Me.ButtonHFstat.Text = "HF STAT"
        Me.ButtonHFstat.UseVisualStyleBackColor = true
        '
        'ButtonDXstat
        '
        Me.ButtonDXstat.Location = New System.Drawing.Point(90, 77)
        Me.ButtonDXstat.Name = "ButtonDXstat"
        Me.ButtonDXstat.Size = New System.Drawing.Size(78, 23)
        Me.ButtonDXstat.TabIndex = 7
        Me.ButtonDXstat.Text = "DX STAT"
        Me.ButtonDXstat.UseVisualStyleBackColor = true
        '
        'ButtonConf
        '
        Me.ButtonConf.Location = New System.Drawing.Point(6, 77)
        Me.ButtonConf.Name = "ButtonConf"
        Me.ButtonConf.Size = New System.Drawing.Size(78, 23)
        Me.ButtonConf.TabIndex = 6
        Me.ButtonConf.Text = "CONF"
        Me.ButtonConf.UseVisualStyleBackColor = true
        '
        'ButtonMOON
        '
        Me.ButtonMOON.Location = New System.Drawing.Point(174, 48)
        Me.ButtonMOON.Name = "ButtonMOON"
        Me.ButtonMOON.Size = New System.Drawing.Size(78, 23)
        Me.ButtonMOON.TabIndex = 5
        Me.ButtonMOON.Text = "MOON"
        Me.ButtonMOON.UseVisualStyleBackColor = true
        '
        'ButtonSUN
        '
        Me.ButtonSUN.Location = New System.Drawing.Point(90, 48)
        Me.ButtonSUN.Name = "ButtonSUN"
        Me.ButtonSUN.Size = New System.Drawing.Size(78, 23)
        Me.ButtonSUN.TabIndex = 4
        Me.ButtonSUN.Text = "SUN"
        Me.ButtonSUN.UseVisualStyleBackColor = true
        '
        'ButtonUSER
        '
        Me.ButtonUSER.Location = New System.Drawing.Point(6, 48)
        Me.ButtonUSER.Name = "ButtonUSER"
        Me.ButtonUSER.Size = New System.Drawing.Size(78, 23)
        Me.ButtonUSER.TabIndex = 3
        Me.ButtonUSER.Text = "USER"
        Me.ButtonUSER.UseVisualStyleBackColor = true
        '
        'ButtonSHwcy
        '
        Me.ButtonSHwcy.Location = New System.Drawing.Point(90, 19)
        Me.ButtonSHwcy.Name = "ButtonSHwcy"
        Me.ButtonSHwcy.Size = New System.Drawing.Size(78, 23)
        Me.ButtonSHwcy.TabIndex = 2
        Me.ButtonSHwcy.Text = "WCY"
        Me.ButtonSHwcy.UseVisualStyleBackColor = true
        '
        'ButtonSHlog
        '
        Me.ButtonSHlog.Location = New System.Drawing.Point(174, 19)
        Me.ButtonSHlog.Name = "ButtonSHlog"
        Me.ButtonSHlog.Size = New System.Drawing.Size(78, 23)
        Me.ButtonSHlog.TabIndex = 1
        Me.ButtonSHlog.Text = "LOG"
        Me.ButtonSHlog.UseVisualStyleBackColor = true
        '
        'ButtonSHfilter
        '
        Me.ButtonSHfilter.Location = New System.Drawing.Point(6, 19)
        Me.ButtonSHfilter.Name = "ButtonSHfilter"
        Me.ButtonSHfilter.Size = New System.Drawing.Size(78, 23)
        Me.ButtonSHfilter.TabIndex = 0
        Me.ButtonSHfilter.Text = "Filter"
        Me.ButtonSHfilter.UseVisualStyleBackColor = true
        '
        'clusterCommmands
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 343)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ButtonLIST)
        Me.Controls.Add(Me.ButtonDIR)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "clusterCommmands"
        Me.ShowIcon = false
        Me.Text = "DX FIGHTER Cluster - cluster commmands"
        Me.TopMost = true
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox3.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents ButtonSET As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonDIR As System.Windows.Forms.Button
    Friend WithEvents ButtonLIST As System.Windows.Forms.Button
    Friend WithEvents ButtonDXonMW As System.Windows.Forms.Button
    Friend WithEvents ButtonDXonDC As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonDX As System.Windows.Forms.Button
    Friend WithEvents ButtonFiles As System.Windows.Forms.Button
    Friend WithEvents ButtonHFstat As System.Windows.Forms.Button
    Friend WithEvents ButtonDXstat As System.Windows.Forms.Button
    Friend WithEvents ButtonConf As System.Windows.Forms.Button
    Friend WithEvents ButtonMOON As System.Windows.Forms.Button
    Friend WithEvents ButtonSUN As System.Windows.Forms.Button
    Friend WithEvents ButtonUSER As System.Windows.Forms.Button
    Friend WithEvents ButtonSHwcy As System.Windows.Forms.Button
    Friend WithEvents ButtonSHlog As System.Windows.Forms.Button
    Friend WithEvents ButtonSHfilter As System.Windows.Forms.Button
    Friend WithEvents ButtonHELP As System.Windows.Forms.Button
End Class
