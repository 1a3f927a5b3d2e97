''' <summary>
''' Starts the main window once for all tests, as the program's start does: the LOTW report is placed
''' in the data folder first, and a callsign is set, so that no message box stops the load.
''' </summary>
Public Module ProgramHost

    Public ReadOnly CartellaDati As String = FileIO.SpecialDirectories.CurrentUserApplicationData.Replace(Application.ProductVersion, "Files")

    ''' <summary>The folder of the built tests, beside the program and its seed files.</summary>
    Public ReadOnly CartellaTest As String = IO.Path.GetDirectoryName(GetType(ProgramHost).Assembly.Location)

    Public Function Principale() As Form1
        If Not My.Forms.Form1.Visible Then
            Environment.CurrentDirectory = CartellaTest
            IO.Directory.CreateDirectory(CartellaDati)
            IO.File.Copy(IO.Path.Combine(CartellaTest, "data", "lotwreport.adi"), IO.Path.Combine(CartellaDati, "lotwreport.adi"), True)
            If My.Settings.MyCall = "" Then My.Settings.MyCall = "IK0TST"
            My.Forms.Form1.Show()
            Attendi(Function() My.Forms.Form1.Visible)
        End If
        Return My.Forms.Form1
    End Function

    ''' <summary>Pumps the UI thread until the condition holds or the time runs out.</summary>
    Public Function Attendi(condizione As Func(Of Boolean), Optional millisecondi As Integer = 5000) As Boolean
        Dim limite = Date.Now.AddMilliseconds(millisecondi)
        Do
            Application.DoEvents()
            If condizione() Then Return True
            Threading.Thread.Sleep(10)
        Loop While Date.Now < limite
        Return condizione()
    End Function

End Module
