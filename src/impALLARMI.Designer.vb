<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class impALLARMI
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
        Me.GroupBoxCommento = New System.Windows.Forms.GroupBox()
        Me.TextBoxCommento = New System.Windows.Forms.TextBox()
        Me.ButtonAddCommento = New System.Windows.Forms.Button()
        Me.ListBoxCommento = New System.Windows.Forms.ListBox()
        Me.ButtonRemoveCommento = New System.Windows.Forms.Button()
        Me.GroupBoxEntity = New System.Windows.Forms.GroupBox()
        Me.ComboBoxEntity = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBand = New System.Windows.Forms.ComboBox()
        Me.ComboBoxMode = New System.Windows.Forms.ComboBox()
        Me.ButtonAddEntity = New System.Windows.Forms.Button()
        Me.ListViewEntity = New System.Windows.Forms.ListView()
        Me.ColumnHeaderEntity = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeaderBand = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeaderMode = New System.Windows.Forms.ColumnHeader()
        Me.ButtonRemoveEntity = New System.Windows.Forms.Button()
        Me.GroupBoxCALL.SuspendLayout()
        Me.GroupBoxCommento.SuspendLayout()
        Me.GroupBoxEntity.SuspendLayout()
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
        Me.GroupBoxCALL.Size = New System.Drawing.Size(160, 240)
        Me.GroupBoxCALL.TabIndex = 0
        Me.GroupBoxCALL.TabStop = False
        Me.GroupBoxCALL.Text = "Callsigns"
        '
        'TextBoxCALL
        '
        Me.TextBoxCALL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBoxCALL.Location = New System.Drawing.Point(6, 19)
        Me.TextBoxCALL.Name = "TextBoxCALL"
        Me.TextBoxCALL.Size = New System.Drawing.Size(94, 20)
        Me.TextBoxCALL.TabIndex = 0
        '
        'ButtonAddCALL
        '
        Me.ButtonAddCALL.Location = New System.Drawing.Point(106, 17)
        Me.ButtonAddCALL.Name = "ButtonAddCALL"
        Me.ButtonAddCALL.Size = New System.Drawing.Size(48, 23)
        Me.ButtonAddCALL.TabIndex = 1
        Me.ButtonAddCALL.Text = "Add"
        Me.ButtonAddCALL.UseVisualStyleBackColor = True
        '
        'ListBoxCALL
        '
        Me.ListBoxCALL.FormattingEnabled = True
        Me.ListBoxCALL.Location = New System.Drawing.Point(6, 46)
        Me.ListBoxCALL.Name = "ListBoxCALL"
        Me.ListBoxCALL.Size = New System.Drawing.Size(148, 147)
        Me.ListBoxCALL.TabIndex = 2
        '
        'ButtonRemoveCALL
        '
        Me.ButtonRemoveCALL.Location = New System.Drawing.Point(79, 205)
        Me.ButtonRemoveCALL.Name = "ButtonRemoveCALL"
        Me.ButtonRemoveCALL.Size = New System.Drawing.Size(75, 23)
        Me.ButtonRemoveCALL.TabIndex = 3
        Me.ButtonRemoveCALL.Text = "Remove"
        Me.ButtonRemoveCALL.UseVisualStyleBackColor = True
        '
        'GroupBoxCommento
        '
        Me.GroupBoxCommento.Controls.Add(Me.TextBoxCommento)
        Me.GroupBoxCommento.Controls.Add(Me.ButtonAddCommento)
        Me.GroupBoxCommento.Controls.Add(Me.ListBoxCommento)
        Me.GroupBoxCommento.Controls.Add(Me.ButtonRemoveCommento)
        Me.GroupBoxCommento.Location = New System.Drawing.Point(178, 12)
        Me.GroupBoxCommento.Name = "GroupBoxCommento"
        Me.GroupBoxCommento.Size = New System.Drawing.Size(160, 240)
        Me.GroupBoxCommento.TabIndex = 1
        Me.GroupBoxCommento.TabStop = False
        Me.GroupBoxCommento.Text = "Words in the comment"
        '
        'TextBoxCommento
        '
        Me.TextBoxCommento.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBoxCommento.Location = New System.Drawing.Point(6, 19)
        Me.TextBoxCommento.Name = "TextBoxCommento"
        Me.TextBoxCommento.Size = New System.Drawing.Size(94, 20)
        Me.TextBoxCommento.TabIndex = 0
        '
        'ButtonAddCommento
        '
        Me.ButtonAddCommento.Location = New System.Drawing.Point(106, 17)
        Me.ButtonAddCommento.Name = "ButtonAddCommento"
        Me.ButtonAddCommento.Size = New System.Drawing.Size(48, 23)
        Me.ButtonAddCommento.TabIndex = 1
        Me.ButtonAddCommento.Text = "Add"
        Me.ButtonAddCommento.UseVisualStyleBackColor = True
        '
        'ListBoxCommento
        '
        Me.ListBoxCommento.FormattingEnabled = True
        Me.ListBoxCommento.Location = New System.Drawing.Point(6, 46)
        Me.ListBoxCommento.Name = "ListBoxCommento"
        Me.ListBoxCommento.Size = New System.Drawing.Size(148, 147)
        Me.ListBoxCommento.TabIndex = 2
        '
        'ButtonRemoveCommento
        '
        Me.ButtonRemoveCommento.Location = New System.Drawing.Point(79, 205)
        Me.ButtonRemoveCommento.Name = "ButtonRemoveCommento"
        Me.ButtonRemoveCommento.Size = New System.Drawing.Size(75, 23)
        Me.ButtonRemoveCommento.TabIndex = 3
        Me.ButtonRemoveCommento.Text = "Remove"
        Me.ButtonRemoveCommento.UseVisualStyleBackColor = True
        '
        'GroupBoxEntity
        '
        Me.GroupBoxEntity.Controls.Add(Me.ComboBoxEntity)
        Me.GroupBoxEntity.Controls.Add(Me.ComboBoxBand)
        Me.GroupBoxEntity.Controls.Add(Me.ComboBoxMode)
        Me.GroupBoxEntity.Controls.Add(Me.ButtonAddEntity)
        Me.GroupBoxEntity.Controls.Add(Me.ListViewEntity)
        Me.GroupBoxEntity.Controls.Add(Me.ButtonRemoveEntity)
        Me.GroupBoxEntity.Location = New System.Drawing.Point(344, 12)
        Me.GroupBoxEntity.Name = "GroupBoxEntity"
        Me.GroupBoxEntity.Size = New System.Drawing.Size(330, 240)
        Me.GroupBoxEntity.TabIndex = 2
        Me.GroupBoxEntity.TabStop = False
        Me.GroupBoxEntity.Text = "Entity, band and mode"
        '
        'ComboBoxEntity
        '
        Me.ComboBoxEntity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBoxEntity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxEntity.FormattingEnabled = True
        Me.ComboBoxEntity.Location = New System.Drawing.Point(6, 19)
        Me.ComboBoxEntity.Name = "ComboBoxEntity"
        Me.ComboBoxEntity.Size = New System.Drawing.Size(140, 21)
        Me.ComboBoxEntity.Sorted = True
        Me.ComboBoxEntity.TabIndex = 0
        '
        'ComboBoxBand
        '
        Me.ComboBoxBand.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBand.FormattingEnabled = True
        Me.ComboBoxBand.Items.AddRange(New Object() {"160M", "80M", "60M", "40M", "30M", "20M", "17M", "15M", "12M", "10M", "6M", "4M", "2M", "UHF"})
        Me.ComboBoxBand.Location = New System.Drawing.Point(152, 19)
        Me.ComboBoxBand.Name = "ComboBoxBand"
        Me.ComboBoxBand.Size = New System.Drawing.Size(56, 21)
        Me.ComboBoxBand.TabIndex = 1
        '
        'ComboBoxMode
        '
        Me.ComboBoxMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMode.FormattingEnabled = True
        Me.ComboBoxMode.Items.AddRange(New Object() {"CW", "DATA", "PHONE"})
        Me.ComboBoxMode.Location = New System.Drawing.Point(214, 19)
        Me.ComboBoxMode.Name = "ComboBoxMode"
        Me.ComboBoxMode.Size = New System.Drawing.Size(62, 21)
        Me.ComboBoxMode.TabIndex = 2
        '
        'ButtonAddEntity
        '
        Me.ButtonAddEntity.Location = New System.Drawing.Point(282, 17)
        Me.ButtonAddEntity.Name = "ButtonAddEntity"
        Me.ButtonAddEntity.Size = New System.Drawing.Size(42, 23)
        Me.ButtonAddEntity.TabIndex = 3
        Me.ButtonAddEntity.Text = "Add"
        Me.ButtonAddEntity.UseVisualStyleBackColor = True
        '
        'ListViewEntity
        '
        Me.ListViewEntity.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderEntity, Me.ColumnHeaderBand, Me.ColumnHeaderMode})
        Me.ListViewEntity.FullRowSelect = True
        Me.ListViewEntity.HideSelection = False
        Me.ListViewEntity.Location = New System.Drawing.Point(6, 46)
        Me.ListViewEntity.MultiSelect = False
        Me.ListViewEntity.Name = "ListViewEntity"
        Me.ListViewEntity.Size = New System.Drawing.Size(318, 153)
        Me.ListViewEntity.TabIndex = 4
        Me.ListViewEntity.UseCompatibleStateImageBehavior = False
        Me.ListViewEntity.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderEntity
        '
        Me.ColumnHeaderEntity.Text = "Entity"
        Me.ColumnHeaderEntity.Width = 180
        '
        'ColumnHeaderBand
        '
        Me.ColumnHeaderBand.Text = "Band"
        Me.ColumnHeaderBand.Width = 60
        '
        'ColumnHeaderMode
        '
        Me.ColumnHeaderMode.Text = "Mode"
        Me.ColumnHeaderMode.Width = 60
        '
        'ButtonRemoveEntity
        '
        Me.ButtonRemoveEntity.Location = New System.Drawing.Point(249, 205)
        Me.ButtonRemoveEntity.Name = "ButtonRemoveEntity"
        Me.ButtonRemoveEntity.Size = New System.Drawing.Size(75, 23)
        Me.ButtonRemoveEntity.TabIndex = 5
        Me.ButtonRemoveEntity.Text = "Remove"
        Me.ButtonRemoveEntity.UseVisualStyleBackColor = True
        '
        'impALLARMI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(686, 264)
        Me.Controls.Add(Me.GroupBoxCALL)
        Me.Controls.Add(Me.GroupBoxCommento)
        Me.Controls.Add(Me.GroupBoxEntity)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "impALLARMI"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "DX FIGHTER Cluster - Alarms"
        Me.TopMost = True
        Me.GroupBoxCALL.ResumeLayout(False)
        Me.GroupBoxCALL.PerformLayout()
        Me.GroupBoxCommento.ResumeLayout(False)
        Me.GroupBoxCommento.PerformLayout()
        Me.GroupBoxEntity.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxCALL As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxCALL As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAddCALL As System.Windows.Forms.Button
    Friend WithEvents ListBoxCALL As System.Windows.Forms.ListBox
    Friend WithEvents ButtonRemoveCALL As System.Windows.Forms.Button
    Friend WithEvents GroupBoxCommento As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxCommento As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAddCommento As System.Windows.Forms.Button
    Friend WithEvents ListBoxCommento As System.Windows.Forms.ListBox
    Friend WithEvents ButtonRemoveCommento As System.Windows.Forms.Button
    Friend WithEvents GroupBoxEntity As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxEntity As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxBand As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxMode As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonAddEntity As System.Windows.Forms.Button
    Friend WithEvents ListViewEntity As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeaderEntity As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderBand As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderMode As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonRemoveEntity As System.Windows.Forms.Button
End Class
