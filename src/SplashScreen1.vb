''' <summary>
''' Splash form that fills its labels from the assembly information on load. Its loading indicator
''' spins only between the form being shown and it starting to close.
''' </summary>
Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        LoadingCircle1.Active = True
    End Sub

    Private Sub SplashScreen1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        LoadingCircle1.Active = False
    End Sub

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set up the dialog text at runtime according to the application's assembly information.  

        ' Application title
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' Version.Text is used as a format string whose {0} to {3} placeholders receive major,
        ' minor, build and revision. The designer text must therefore contain those placeholders.
        Version.Text = System.String.Format(Version.Text,
            My.Application.Info.Version.Major,
            My.Application.Info.Version.Minor,
            My.Application.Info.Version.Build,
            My.Application.Info.Version.Revision)

        ' Copyright info
        Copyright.Text = My.Application.Info.Copyright
    End Sub

End Class
