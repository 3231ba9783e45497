' Stands in for AutoUpdaterDotNET.AutoUpdater: reads an app cast XML
' (<item><version>..</version><url>..</url></item>) and compares its version with the running
' program's. The environment variable JC_UPDATE_URL, when set, replaces the app cast address the
' program gives (the real update server can't be had; stubs/appcast.xml can be served instead).
Namespace AutoUpdaterDotNET

    Public NotInheritable Class AutoUpdater

        ''' <summary>
        ''' Tells the user when the cast has a newer version, with its download link. With
        ''' reportAll True it also says when the program is up to date or the cast can't be read.
        ''' </summary>
        Public Shared Sub Start(ByVal appCast As String, ByVal reportAll As Boolean)
            Dim url As String = Environment.GetEnvironmentVariable("JC_UPDATE_URL")
            If String.IsNullOrEmpty(url) Then url = appCast
            Dim current As Version = Reflection.Assembly.GetCallingAssembly().GetName().Version
            Dim latest As Version, download As String
            Try
                Dim request As Net.WebRequest = Net.WebRequest.Create(url)
                request.Timeout = 10000
                Dim doc As New Xml.XmlDocument()
                Using response As Net.WebResponse = request.GetResponse(), stream As IO.Stream = response.GetResponseStream()
                    doc.Load(stream)
                End Using
                latest = New Version(doc.SelectSingleNode("//item/version").InnerText.Trim())
                download = doc.SelectSingleNode("//item/url").InnerText.Trim()
            Catch ex As Exception
                If reportAll Then MessageBox.Show("The update server can't be reached." & vbNewLine & vbNewLine & url & vbNewLine & ex.Message,
                                                  "Update Check Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End Try
            If latest > current Then
                MessageBox.Show("A new version " & latest.ToString() & " is available (you have " & current.ToString() & ")." & vbNewLine & vbNewLine &
                                "Download it from:" & vbNewLine & download, "Update Available", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf reportAll Then
                MessageBox.Show("You are using the latest version (" & current.ToString() & ").", "No Update Available",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Sub
    End Class

End Namespace
