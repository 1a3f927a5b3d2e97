Partial Public Class Form1
    Inherits Form

    '=========SPOT SEZIONE FORM
    ''' <summary>
    ''' Every field here is WithEvents, so Visual Basic attaches any handler whose Handles clause
    ''' names the field when the field is assigned, and detaches it from the previous object. A
    ''' handler therefore follows a replaced control, but nothing is wired while the field is
    ''' Nothing.
    ''' </summary>
    Friend WithEvents TabPageALL As TabPage
    Friend WithEvents StatusStripSPOT As StatusStrip
    ''' <summary>
    ''' A Handles clause refers to the field by name, so renaming a field here means renaming it in
    ''' those clauses too, or the build fails. Friend access lets any code in this assembly read or
    ''' replace these controls, not only this form.
    ''' </summary>
    Friend WithEvents ServerListToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As ToolStripSeparator
    Friend WithEvents DXCCToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LOTWToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ContextMenuStripRTB As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2Copia As ToolStripMenuItem
    Friend WithEvents ContextMenuStripListBox As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents LOTWUserListToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label5 As Label
    Friend WithEvents ButtonLOTWpaste As Button
    Friend WithEvents lotwtoqrz As Button
    Friend WithEvents GeneralToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents ListBoxTunedSpot As ListBox
    Friend WithEvents AlarmsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Button11 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents ButtonVFOab As Button
    Friend WithEvents ButtonSETa As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents ButtonSETb As Button
    Friend WithEvents GroupBoxS As GroupBox
    Friend WithEvents LabelModeS As Label
    Friend WithEvents LabelVFOS As Label
    Friend WithEvents GroupBoxB As GroupBox
    Friend WithEvents LabelModeB As Label
    Friend WithEvents GroupBoxA As GroupBox
    Friend WithEvents LabelModeA As Label
    Friend WithEvents RadiosCATToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FilterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents ImageList1 As ImageList
End Class
