Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The start, the About box, the update check and closing the program.</summary>
Public Class StartTests
    <Fact>
    Public Sub Form1LoadsAndPaintsTheDefaultJersey()
        Dim f = TestForm.Fresh()
        Assert.Equal("Layer Order: Default", f.ToolStripStatusLabel3.Text)
        ' The front and back base, in colour slot 1, fills the lower part of the preview.
        Jersey.c1 = Color.Red
        ' The slot is changed after the load. Preview makes the box paint again, so the colour is
        ' read when the preview is drawn.
        Assert.Equal(Color.Red.ToArgb(), TestForm.Preview(f).GetPixel(100, 400).ToArgb())
    End Sub

    <Fact>
    Public Sub AboutBoxShowsTheProgramsInformation()
        Dim f = TestForm.Fresh()
        Dim shown As String() = Nothing
        TestForm.Answering(Sub() f.AboutToolStripMenuItem.PerformClick(),
                           Sub(d)
                               Dim a = CType(d, AboutBox1)
                               ' The texts are read inside the answer, before OK closes and
                               ' disposes the box.
                               shown = {a.Text, a.LabelProductName.Text, a.LabelVersion.Text, a.LabelCompanyName.Text, a.LabelCopyright.Text, a.TextBoxDescription.Text}
                               a.OKButton.PerformClick()
                           End Sub)
        Assert.Equal({"About Jersey Creator", "Jersey Creator", "Version 1.0.0.0", "elrelor Software"}, shown.Take(4))
        Assert.StartsWith("Copyright", shown(4))
        Assert.StartsWith("Designs baseball jerseys", shown(5))
    End Sub

    <Fact>
    Public Sub UpdateCheckTellsOfANewerVersionAtStartAndFromOptions()
        Dim cast = Path.GetTempPath() & "jc-cast.xml"
        File.WriteAllText(cast, "<item><version>9.1.0.0</version><url>http://127.0.0.1/jc-9.1.zip</url></item>")
        Environment.SetEnvironmentVariable("JC_UPDATE_URL", New Uri(cast).AbsoluteUri)
        Dim f = TestForm.Fresh()
        Dim seen As New List(Of String)
        ' setOptions saves the check as on, undoing what Fresh saved, so the next start runs it.
        ' The restart happens inside Answering, so its dialog is answered.
        AutoUpdateOn = True
        setOptions()
        TestForm.Answering(Sub() TestForm.Restart(), TestForm.Press("OK", seen))
        Assert.Equal("Update Available", seen(0))

        File.WriteAllText(cast, "<item><version>1.0.0.0</version><url>http://127.0.0.1/jc.zip</url></item>")
        seen.Clear()
        ' Restart made a new default instance, so f is taken again.
        f = Jersey_Creator.My.MyProject.Forms.Form1
        ' The answers go in turn: Check Now in Options, then OK on the result, recording its
        ' texts, then Cancel on Options.
        TestForm.Answering(Sub() f.OptionsToolStripMenuItem.PerformClick(),
                           Sub(d) CType(d, Options).btnCheckNow.PerformClick(), TestForm.Press("OK", seen), Sub(d) CType(d, Options).btnCancel.PerformClick())
        ' The variable is cleared before the assertion, so a failure does not leave it set for the
        ' tests that follow.
        Environment.SetEnvironmentVariable("JC_UPDATE_URL", Nothing)
        Assert.Equal("No Update Available", seen(0))
    End Sub

    <Fact>
    Public Sub ClosingAsksUntilToldNotTo()
        Dim f = TestForm.Fresh()
        TestForm.Answering(Sub() f.Close(), TestForm.Press("No"))
        Assert.False(f.IsDisposed)
        ' The checkbox is ticked before Yes, so the choice is saved with the close.
        TestForm.Answering(Sub() f.Close(), TestForm.Press("Don't ask me this again."), TestForm.Press("Yes"))
        Assert.True(f.IsDisposed)

        ' The next start closes without asking.
        f = TestForm.Restart()
        Dim asked = False
        ' Any modal dialog at all would set asked.
        TestForm.Answering(Sub() f.Close(), Sub(d) asked = True)
        Assert.True(f.IsDisposed)
        Assert.False(asked)
    End Sub
End Class
