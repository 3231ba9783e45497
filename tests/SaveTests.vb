Imports System.IO

Public Class SaveTests
    <Fact>
    Public Sub SaveJerseyWritesThePngAndOverwritesAsAnswered()
        Dim f = TestForm.Fresh()
        JerseyFolder = Path.GetTempPath() & "jc-saved\"
        ' The folder is deleted so the first save finds it missing and shows the folder dialog.
        If Directory.Exists(JerseyFolder) Then Directory.Delete(JerseyFolder, True)
        f.txtTeamName.Text = "Red Sox"
        ' The team name's space becomes an underscore in the file name.
        Dim file = Path.GetTempPath() & "jc-saved/jerseys_Red_Sox.png"
        ' Using disposes the bitmap so the file is not held open when a later save overwrites it.
        ' (100, 400) lies on the base in slot 1.
        Dim red = Function()
                      Using b As New Bitmap(file)
                          Return b.GetPixel(100, 400).ToArgb() = Color.Red.ToArgb()
                      End Using
                  End Function

        ' The folder is missing: the task dialog creates it and saves.
        Dim seen As New List(Of String)
        Jersey.c1 = Color.Red
        ' The recording Press collects every text of the folder dialog before pressing, so the
        ' other choice it offers can be checked. OK answers the message that follows the save.
        TestForm.Answering(Sub() f.btnSaveJersey.PerformClick(), TestForm.Press("Create Folder Now", seen), TestForm.Press("OK"))
        Assert.Contains("Change Path in Options", seen)
        Assert.True(red())

        ' The file exists: No keeps it, Yes overwrites it.
        Jersey.c1 = Color.Blue
        ' No keeps the old file and brings up no further dialog, so a single answer is enough.
        TestForm.Answering(Sub() f.btnSaveJersey.PerformClick(), TestForm.Press("No"))
        Assert.True(red())
        TestForm.Answering(Sub() f.btnSaveJersey.PerformClick(), TestForm.Press("Yes"), TestForm.Press("OK"))
        Assert.False(red())
    End Sub

    <Fact>
    Public Sub SaveTemplateWritesTheXmlAndOverwritesAsAnswered()
        Dim f = TestForm.Fresh()
        TemplatesFolder = Path.GetTempPath() & "jc-tmpl\"
        If Directory.Exists(TemplatesFolder) Then Directory.Delete(TemplatesFolder, True)
        f.txtTeamName.Text = "Cubs"
        ' The saved template holds slot 1's colour by name, so Red and Blue are told apart by this
        ' element.
        Dim saved = Function() File.ReadAllText(TemplatesFolder & "Cubs.xml").Contains("<Color1>Red</Color1>")

        Jersey.c1 = Color.Red
        TestForm.Answering(Sub() f.btnSaveTemplate.PerformClick(), TestForm.Press("Create Folder Now"), TestForm.Press("OK"))
        Assert.True(saved())

        Jersey.c1 = Color.Blue
        TestForm.Answering(Sub() f.btnSaveTemplate.PerformClick(), TestForm.Press("No"))
        Assert.True(saved())
        TestForm.Answering(Sub() f.btnSaveTemplate.PerformClick(), TestForm.Press("Yes"), TestForm.Press("OK"))
        Assert.False(saved())
    End Sub
End Class
