''' <summary>
''' Splash screen whose labels are filled from assembly information when it loads.
''' </summary>
Public NotInheritable Class SplashScreen1

	''' <summary>
	''' The designer text of Version is the format string, so version 2.5 shows as "Versione 2.05".
	''' </summary>
	Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
		'Set up the dialog text at runtime according to the application's assembly information.  

		'Apply the version information to the label in the form.

		If My.Application.Info.Title <> "" Then
			ApplicationTitle.Text = My.Application.Info.Title
		Else
			'If the application title is missing, use the application name, without the extension
			ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
		End If

		'Format the version information using the text set into the Version control at design time as the
		'  formatting string.  This allows for effective localization if desired.
		Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)

		'Copyright info
		Copyright.Text = My.Application.Info.Copyright

	End Sub

End Class
