Imports System.Drawing.Imaging
Imports System.IO
Imports System.Text.RegularExpressions

Public Class TemplateTests

    <Fact>
    Public Sub ATemplateOpensAsTheDesignSavedInIt()
        Dim f = TestForm.Fresh()
        Design(f)
        Dim saved = Pixels(TestForm.Preview(f))
        Dim order = aPaintOrder.ToArray()
        ' No answers are needed: Design created the folder and deleted any old template, so no
        ' dialog asks about them.
        TestForm.Answering(Sub() f.btnSaveTemplate.PerformClick())
        TestForm.Answering(Sub() f.btnClearAll.PerformClick())
        ' This makes sure Clear All changed the picture, so the equality after opening proves the
        ' template restored it.
        Assert.NotEqual(saved, Pixels(TestForm.Preview(f)))
        ' TemplateName picks the template to open. The team name "Test Team" was saved with an
        ' underscore as Test_Team.xml.
        TemplateName = "Test_Team"
        TestForm.Answering(Sub() f.btnOpenTemplate.PerformClick())
        Assert.Equal(saved, Pixels(TestForm.Preview(f)))
        Assert.Equal(order, aPaintOrder)
        Assert.Equal("Template ""Test_Team"" Loaded", f.ToolStripStatusLabel1.Text)
        Assert.Equal("Layer Order: Template", f.ToolStripStatusLabel3.Text)
    End Sub

    <Fact>
    Public Sub ClearAllBringsBackTheStart()
        Dim f = TestForm.Fresh()
        Dim start = Pixels(TestForm.Preview(f))
        Dim startValues = DesignValues()
        Design(f)
        TestForm.Answering(Sub() f.btnClearAll.PerformClick())
        Assert.Equal(start, Pixels(TestForm.Preview(f)))
        ' Every public field of Jersey and Resize must be back at its start value, not only the
        ' picture.
        Assert.Equal(startValues, DesignValues())
        Assert.False(f.btnUndo.Enabled)
    End Sub

    <Fact>
    Public Sub ATemplateWithoutLayerOrderOpensInTheDefaultOrder()
        Dim f = TestForm.Fresh()
        Design(f)
        TestForm.Answering(Sub() f.btnSaveTemplate.PerformClick())
        Dim file = TemplatesFolder & "Test_Team.xml"
        ' Each aPaint element is removed, so the template has no layer order. Because .* stops at
        ' a line end, the elements are removed one per line.
        IO.File.WriteAllText(file, Regex.Replace(IO.File.ReadAllText(file), "<aPaint\d+>.*</aPaint\d+>", ""))
        TestForm.Answering(Sub() f.btnOpenTemplate.PerformClick())
        Assert.Equal(aPaintDefaultOrder, aPaintOrder)
        Assert.Equal("Layer Order: Default", f.ToolStripStatusLabel3.Text)
    End Sub

    ''' <summary>
    ''' A design with every kind of element a template keeps, the items moved apart as dragging
    ''' moves them; the templates folder is kept in the options, as Options keeps it.
    ''' </summary>
    Private Sub Design(f As Form1)
        TemplatesFolder = Path.GetTempPath() & "jc-templates/"
        Directory.CreateDirectory(TemplatesFolder)
        setOptions()
        f.txtTeamName.Text = "Test Team"
        ' The old template is removed so saving does not ask to overwrite it.
        IO.File.Delete(TemplatesFolder & "Test_Team.xml")
        f.KryptonContextMenuRadioButton1_Click(Nothing, Nothing)
        f.KryptonColorButton1.SelectedColor = Color.Navy
        ' The colour set after each choice goes to the slot that choice picks.
        f.cboPiping.Text = "Single 2px"
        f.KryptonColorButton1.SelectedColor = Color.Gold
        f.cboPinstripes.Text = "Thick"
        f.KryptonColorButton1.SelectedColor = Color.White
        originalLogo1 = Png(120, 60, Color.Red)
        f.Slider1.Value = 90
        ' The logo positions are set directly, as a drag would leave them.
        logoLocation.Location = New Point(20, 330)
        f.chkFromFont.Checked = True
        f.txtText.Text = "TIGERS"
        f.cboTextPath.Text = "Straight"
        f.nudLetterSpacing.Value = 90
        f.KryptonColorButton1.SelectedColor = Color.Yellow
        f.chkUseSwash.Checked = True
        f.txtSwashLetter.Text = "A"
        f.txtText2.Text = "CLUB"
        f.cboTextPath2.Text = "Angled"
        f.nudAngle2.Value = 20
        f.KryptonContextMenuRadioButton24_Click(Nothing, Nothing)
        f.KryptonColorButton1.SelectedColor = Color.Lime
        f.chkUseLeftPatch.Checked = True
        originalLogo2 = Png(40, 40, Color.Green)
        f.tbResizeLeftPatch.Value = 80
        f.nudLeftPatchAngle.Value = 30
        logoLocation2.Location = New Point(20, 100)
        f.chkUseRightPatch.Checked = True
        originalLogo3 = Png(30, 50, Color.Blue)
        f.tbResizeRightPatch.Value = 70
        logoLocation3.Location = New Point(200, 100)
        logoLocation7.Location = New Point(20, 200)
        logoLocation9.Location = New Point(330, 330)
        f.chkUseExtraLayer.Checked = True
        LayerCount = 1
        ' Each layer is one coloured pixel, at (0, 15) and at (15, 0). Png fills the whole image
        ' when x + y is 0, so a single pixel at (0, 0) cannot be drawn this way.
        ImportedLayer = {Png(16, 16, Color.Purple, 0, 15), Png(16, 16, Color.Pink, 15, 0)}
        ' Swapping two layers and marking the order Edited makes the template store a non-default
        ' order.
        aPaintOrder(14) = "Text 1" : aPaintOrder(15) = "Logo"
        PaintOrderUsed = "Edited"
    End Sub

    ''' <summary>A one-colour image (or one pixel of it) as a loaded PNG file gives it.</summary>
    Private Function Png(w As Integer, h As Integer, c As Color, Optional x As Integer = 0, Optional y As Integer = 0) As Bitmap
        Dim ms As New MemoryStream()
        Using b As New Bitmap(w, h), g = Graphics.FromImage(b)
            If x + y = 0 Then g.Clear(c) Else b.SetPixel(x, y, c)
            b.Save(ms, ImageFormat.Png)
        End Using
        ' The image is loaded back from the PNG bytes, so it is what loading a file gives. The
        ' stream stays open because GDI+ reads the image from it for as long as the image lives.
        Return Image.FromStream(ms)
    End Function

    ''' <summary>The fields of modules Jersey and Resize, as text.</summary>
    Private Function DesignValues() As String()
        Dim values As New List(Of String)
        For Each m In {GetType(Jersey), GetType(Resize)}
            For Each fi In m.GetFields()
                Dim v = fi.GetValue(Nothing)
                ' String arrays are joined so they compare by content. Nothing becomes "", and
                ' other values compare by their ToString.
                If TypeOf v Is String() Then v = String.Join(",", v)
                values.Add(fi.Name & "=" & If(v, "").ToString())
            Next
        Next
        Return values.ToArray()
    End Function

    Private Function Pixels(b As Bitmap) As Byte()
        ' Locking as 32-bit ARGB gives raw bytes that can be compared exactly. A 512 × 512 preview
        ' gives 2048 × 512 = 1,048,576 bytes.
        Dim d = b.LockBits(New Rectangle(0, 0, b.Width, b.Height), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
        Dim bytes(d.Stride * d.Height - 1) As Byte
        Runtime.InteropServices.Marshal.Copy(d.Scan0, bytes, 0, bytes.Length)
        b.UnlockBits(d)
        Return bytes
    End Function
End Class
