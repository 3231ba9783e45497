<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub Form1LoadsAndPaintsTheDefaultJersey()
        Dim f = TestForm.Fresh()
        Assert.Equal("Layer Order: Default", f.ToolStripStatusLabel3.Text)
        ' The front and back base, in colour slot 1, fills the lower part of the preview.
        Jersey.c1 = Color.Red
        Assert.Equal(Color.Red.ToArgb(), TestForm.Preview(f).GetPixel(100, 400).ToArgb())
    End Sub

    <Fact>
    Public Sub OptionsSurviveInJcXml()
        TestForm.Fresh()
        JerseyFolder = "/tmp/jc-save/" : TemplatesFolder = "/tmp/jc-templates/" : ProfilePicFolder = "/tmp/jc-pics/"
        ConfirmExit = False : AutoUpdateOn = False
        setOptions()
        JerseyFolder = "" : TemplatesFolder = "" : ProfilePicFolder = "" : ConfirmExit = True : AutoUpdateOn = True
        getOptions()
        Assert.Equal({"/tmp/jc-save/", "/tmp/jc-templates/", "/tmp/jc-pics/"}, {JerseyFolder, TemplatesFolder, ProfilePicFolder})
        Assert.False(ConfirmExit)
        Assert.False(AutoUpdateOn)
        ConfirmExit = True : AutoUpdateOn = True
        setOptions()
    End Sub

    <Fact>
    Public Sub DefaultLayerOrderSurvivesInItsFile()
        Dim f = TestForm.Fresh()
        Dim reversed = aPaintFactoryOrder.Reverse().ToArray()
        Array.Copy(reversed, aPaintDefaultOrder, 18)
        setDefaultLayerOrder()
        Array.Copy(aPaintFactoryOrder, aPaintDefaultOrder, 18)
        getDefaultLayerOrder()
        Assert.Equal(reversed, aPaintDefaultOrder)
        Array.Copy(aPaintFactoryOrder, aPaintDefaultOrder, 18)
        setDefaultLayerOrder()
    End Sub
End Class
