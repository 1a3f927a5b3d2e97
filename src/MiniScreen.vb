Public Class MiniScreen

    ''' <summary>
    ''' A MiniScreen made again after one was closed takes the terminal's font (FontSize) too.
    ''' Form1 writes into the MiniScreen while it is hidden; under Mono a RichTextBox drops the
    ''' colours of its text when its handle is made, so font and handle are set before any text.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        RichTextBox1.Font = Form1.RichTextBoxTerminale.Font
        Dim maniglia As IntPtr = RichTextBox1.Handle
    End Sub

    ''' <summary>
    ''' Takes the place and size saved the last time.
    ''' </summary>
    Private Sub MiniScreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = My.Settings.MiniScreenLOC
        Me.Size = My.Settings.MiniScreenSIZE
    End Sub

    ''' <summary>
    ''' Saves place and size (not while minimized or maximized) and gives the main window back,
    ''' which the MiniScreen menu item hid; not when the program itself is closing.
    ''' </summary>
    Private Sub MiniScreen_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.MiniScreenLOC = Me.Location
            My.Settings.MiniScreenSIZE = Me.Size
            My.Settings.Save()
        End If
        If e.CloseReason = CloseReason.UserClosing Then
            Form1.Show()
            Form1.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Follows the new text as the terminal does, unless Scroll Lock is on.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
        If Not (My.Computer.Keyboard.ScrollLock) Then
            RichTextBox1.SelectionStart = RichTextBox1.Text.Length
            RichTextBox1.ScrollToCaret()
        End If
    End Sub

End Class
