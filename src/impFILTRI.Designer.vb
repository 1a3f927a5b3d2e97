<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class impFILTRI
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
        Me.GroupBoxCALL = New System.Windows.Forms.GroupBox()
        Me.TextBoxCALL = New System.Windows.Forms.TextBox()
        Me.ButtonAddCALL = New System.Windows.Forms.Button()
        Me.ListBoxCALL = New System.Windows.Forms.ListBox()
        Me.ButtonRemoveCALL = New System.Windows.Forms.Button()
        Me.GroupBoxCountry = New System.Windows.Forms.GroupBox()
        Me.ComboBoxCountry = New System.Windows.Forms.ComboBox()
        Me.ButtonAddCountry = New System.Windows.Forms.Button()
        Me.ListBoxCountry = New System.Windows.Forms.ListBox()
        Me.ButtonRemoveCountry = New System.Windows.Forms.Button()
        Me.CheckBoxCNFD = New System.Windows.Forms.CheckBox()
        Me.GroupBoxCALL.SuspendLayout()
        Me.GroupBoxCountry.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxCALL
        '
        Me.GroupBoxCALL.Controls.Add(Me.TextBoxCALL)
        Me.GroupBoxCALL.Controls.Add(Me.ButtonAddCALL)
        Me.GroupBoxCALL.Controls.Add(Me.ListBoxCALL)
        Me.GroupBoxCALL.Controls.Add(Me.ButtonRemoveCALL)
        Me.GroupBoxCALL.Location = New System.Drawing.Point(12, 12)
        Me.GroupBoxCALL.Name = "GroupBoxCALL"
        Me.GroupBoxCALL.Size = New System.Drawing.Size(190, 240)
        Me.GroupBoxCALL.TabIndex = 0
        Me.GroupBoxCALL.TabStop = False
        Me.GroupBoxCALL.Text = "Ignore callsigns containing"
        '
        'TextBoxCALL
        '
        Me.TextBoxCALL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBoxCALL.Location = New System.Drawing.Point(6, 19)
        Me.TextBoxCALL.Name = "TextBoxCALL"
        Me.TextBoxCALL.Size = New System.Drawing.Size(118, 20)
        Me.TextBoxCALL.TabIndex = 0
        '
        'ButtonAddCALL
        '
        Me.ButtonAddCALL.Location = New System.Drawing.Point(130, 17)
        Me.ButtonAddCALL.Name = "ButtonAddCALL"
        Me.ButtonAddCALL.Size = New System.Drawing.Size(54, 23)
        Me.ButtonAddCALL.TabIndex = 1
        Me.ButtonAddCALL.Text = "Add"
        Me.ButtonAddCALL.UseVisualStyleBackColor = True
        '
        'ListBoxCALL
        '
        Me.ListBoxCALL.FormattingEnabled = True
        Me.ListBoxCALL.Location = New System.Drawing.Point(6, 46)
        Me.ListBoxCALL.Name = "ListBoxCALL"
        Me.ListBoxCALL.Size = New System.Drawing.Size(178, 147)
        Me.ListBoxCALL.TabIndex = 2
        '
        'ButtonRemoveCALL
        '
        Me.ButtonRemoveCALL.Location = New System.Drawing.Point(109, 205)
        Me.ButtonRemoveCALL.Name = "ButtonRemoveCALL"
        Me.ButtonRemoveCALL.Size = New System.Drawing.Size(75, 23)
        Me.ButtonRemoveCALL.TabIndex = 3
        Me.ButtonRemoveCALL.Text = "Remove"
        Me.ButtonRemoveCALL.UseVisualStyleBackColor = True
        '
        'GroupBoxCountry
        '
        Me.GroupBoxCountry.Controls.Add(Me.ComboBoxCountry)
        Me.GroupBoxCountry.Controls.Add(Me.ButtonAddCountry)
        Me.GroupBoxCountry.Controls.Add(Me.ListBoxCountry)
        Me.GroupBoxCountry.Controls.Add(Me.ButtonRemoveCountry)
        Me.GroupBoxCountry.Location = New System.Drawing.Point(208, 12)
        Me.GroupBoxCountry.Name = "GroupBoxCountry"
        Me.GroupBoxCountry.Size = New System.Drawing.Size(220, 240)
        Me.GroupBoxCountry.TabIndex = 1
        Me.GroupBoxCountry.TabStop = False
        Me.GroupBoxCountry.Text = "Ignore entities"
        '
        'ComboBoxCountry
        '
        Me.ComboBoxCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxCountry.FormattingEnabled = True
        Me.ComboBoxCountry.Location = New System.Drawing.Point(6, 19)
        Me.ComboBoxCountry.Name = "ComboBoxCountry"
        Me.ComboBoxCountry.Size = New System.Drawing.Size(148, 21)
        Me.ComboBoxCountry.Sorted = True
        Me.ComboBoxCountry.TabIndex = 0
        '
        'ButtonAddCountry
        '
        Me.ButtonAddCountry.Location = New System.Drawing.Point(160, 17)
        Me.ButtonAddCountry.Name = "ButtonAddCountry"
        Me.ButtonAddCountry.Size = New System.Drawing.Size(54, 23)
        Me.ButtonAddCountry.TabIndex = 1
        Me.ButtonAddCountry.Text = "Add"
        Me.ButtonAddCountry.UseVisualStyleBackColor = True
        '
        'ListBoxCountry
        '
        Me.ListBoxCountry.FormattingEnabled = True
        Me.ListBoxCountry.Location = New System.Drawing.Point(6, 46)
        Me.ListBoxCountry.Name = "ListBoxCountry"
        Me.ListBoxCountry.Size = New System.Drawing.Size(208, 147)
        Me.ListBoxCountry.TabIndex = 2
        '
        'ButtonRemoveCountry
        '
        Me.ButtonRemoveCountry.Location = New System.Drawing.Point(139, 205)
        Me.ButtonRemoveCountry.Name = "ButtonRemoveCountry"
        Me.ButtonRemoveCountry.Size = New System.Drawing.Size(75, 23)
        Me.ButtonRemoveCountry.TabIndex = 3
        Me.ButtonRemoveCountry.Text = "Remove"
        Me.ButtonRemoveCountry.UseVisualStyleBackColor = True
        '
        'CheckBoxCNFD
        '
        Me.CheckBoxCNFD.AutoSize = True
        Me.CheckBoxCNFD.Location = New System.Drawing.Point(18, 262)
        Me.CheckBoxCNFD.Name = "CheckBoxCNFD"
        Me.CheckBoxCNFD.Size = New System.Drawing.Size(216, 17)
        Me.CheckBoxCNFD.TabIndex = 2
        Me.CheckBoxCNFD.Text = "Hide spots confirmed in band and mode"
        Me.CheckBoxCNFD.UseVisualStyleBackColor = True
        '
        'impFILTRI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 291)
        Me.Controls.Add(Me.GroupBoxCALL)
        Me.Controls.Add(Me.GroupBoxCountry)
        Me.Controls.Add(Me.CheckBoxCNFD)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "impFILTRI"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "DX FIGHTER Cluster - Filters"
        Me.TopMost = True
        Me.GroupBoxCALL.ResumeLayout(False)
        Me.GroupBoxCALL.PerformLayout()
        Me.GroupBoxCountry.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBoxCALL As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxCALL As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAddCALL As System.Windows.Forms.Button
    Friend WithEvents ListBoxCALL As System.Windows.Forms.ListBox
    Friend WithEvents ButtonRemoveCALL As System.Windows.Forms.Button
    Friend WithEvents GroupBoxCountry As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxCountry As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonAddCountry As System.Windows.Forms.Button
    Friend WithEvents ListBoxCountry As System.Windows.Forms.ListBox
    Friend WithEvents ButtonRemoveCountry As System.Windows.Forms.Button
    Friend WithEvents CheckBoxCNFD As System.Windows.Forms.CheckBox
End Class
