''' <summary>
''' Tests how text and image wordmarks are drawn in the preview. Each test sets up form controls and
''' unqualified shared values, renders with TestForm.Preview, and then checks pixels inside the
''' logoLocation rectangles or the sizes of those rectangles. ColoursAcross reduces one pixel row to
''' a string of colour labels, so a test can assert the order of outline and fill, as in "21F12".
''' Several tests untick chkFromFont, or clear the images and the angle, at the end.
''' </summary>
Public Class WordmarkTextTests
    ''' <summary>
    ''' The three colours are far apart: Fill and Outline1 differ by 170+10+160=340 in summed
    ''' channels, which is well above the match limit of 40.
    ''' </summary>
    Private Shared ReadOnly Fill As Color = Color.FromArgb(200, 30, 40)
    Private Shared ReadOnly Outline1 As Color = Color.FromArgb(30, 40, 200)
    Private Shared ReadOnly Outline2 As Color = Color.FromArgb(40, 200, 30)

    ''' <summary>
    ''' The colours met along the preview row through the middle of rect, named F, 1 and 2, each
    ''' run once.
    ''' </summary>
    Private Shared Function ColoursAcross(f As Form1, rect As Rectangle) As String
        Dim bmp = TestForm.Preview(f)
        Dim seen As String = ""
        Dim y = rect.Y + rect.Height \ 2
        ' The scan is clamped to columns 0 to 511 of the preview.
        For x = Math.Max(0, rect.Left) To Math.Min(511, rect.Right)
            Dim p = bmp.GetPixel(x, y)
            For Each named In {("F", Fill), ("1", Outline1), ("2", Outline2)}
                ' A pixel matches a colour when its summed channel distance is under 40, which
                ' tolerates antialiasing. A label is appended only when it differs from the last
                ' one, so a run of pixels such as 2,2,1,F,F,1,2 gives "21F12".
                If Math.Abs(CInt(p.R) - named.Item2.R) + Math.Abs(CInt(p.G) - named.Item2.G) + Math.Abs(CInt(p.B) - named.Item2.B) < 40 AndAlso Not seen.EndsWith(named.Item1) Then seen &= named.Item1
            Next
        Next
        Return seen
    End Function

    <Theory>
    <InlineData("Straight")>
    <InlineData("Angled")>
    <InlineData("Curved")>
    Public Sub TextOneIsDrawnFilledInsideItsTwoOutlinesOnEachPath(path As String)
        Dim f = TestForm.Fresh()
        f.chkFromImage.Checked = False
        f.chkFromFont.Checked = True
        f.txtText.Text = "I"
        f.txtText2.Text = ""
        f.nudOutlineSize1.Value = 3
        f.nudOutlineSize2.Value = 3
        f.nudAngle.Value = 340
        ' Clearing the selection first makes setting Text a real change even when path was already
        ' selected; 0 then 300 on Slider2 does the same for the slider.
        f.cboTextPath.SelectedIndex = -1
        f.cboTextPath.Text = path
        f.Slider2.Value = 0
        f.Slider2.Value = 300
        c5 = Fill : c6 = Outline1 : c17 = Outline2
        TestForm.Preview(f)

        ' The slot is picked by SelectedIndex, which indexes the three rectangles in the order of
        ' the combo items.
        Dim across = ColoursAcross(f, {logoLocation4, logoLocation5, logoLocation6}(f.cboTextPath.SelectedIndex))
        ' Across the middle of the single letter "I", the row must go outer outline, inner
        ' outline, fill, then back out.
        Assert.Contains("21F12", across)
        f.chkFromFont.Checked = False
    End Sub

    <Fact>
    Public Sub AngledTextAtNoAngleIsCroppedAsStraightTextIs()
        Dim f = TestForm.Fresh()
        f.chkFromFont.Checked = True
        f.txtText.Text = "I"
        f.txtText2.Text = ""
        f.nudAngle.Value = 0
        Dim slots As New List(Of Size)
        For Each path In {"Straight", "Angled"}
            f.cboTextPath.Text = path
            f.Slider2.Value = 0
            f.Slider2.Value = 300
            TestForm.Preview(f)
            ' slots.Count serves as the index: the first pass reads logoLocation4 and the second
            ' reads logoLocation5.
            slots.Add({logoLocation4, logoLocation5}(slots.Count).Size)
        Next
        Assert.Equal(slots(0), slots(1))
        f.chkFromFont.Checked = False
    End Sub

    <Fact>
    Public Sub TextTwoHasItsOwnColoursAndLetterSpacingWidensIt()
        Dim f = TestForm.Fresh()
        f.chkFromImage.Checked = False
        f.chkFromFont.Checked = True
        f.txtText.Text = ""
        f.txtText2.Text = "HH"
        f.nudOutlineSize1_2.Value = 3
        f.nudOutlineSize2_2.Value = 3
        f.cboTextPath2.SelectedIndex = -1
        f.cboTextPath2.Text = "Straight"
        f.Slider3.Value = 0
        f.Slider3.Value = 300
        c24 = Fill : c25 = Outline1 : c26 = Outline2

        f.nudLetterSpacing2.Value = 30
        TestForm.Preview(f)
        Assert.Contains("21F12", ColoursAcross(f, logoLocation8))
        Dim narrow = logoLocation8.Width / logoLocation8.Height
        f.nudLetterSpacing2.Value = 100
        TestForm.Preview(f)
        ' The ratio is compared rather than the width alone, so a change in height can't hide the
        ' widening; for example, with a narrow ratio of 2.0 the wide ratio must exceed 2.6.
        Assert.True(logoLocation8.Width / logoLocation8.Height > narrow * 1.3)
        f.chkFromFont.Checked = False
    End Sub

    <Fact>
    Public Sub ImageSlotsTakeTheirSizeBoxAndAngleAroundTheirCentre()
        Dim f = TestForm.Fresh()
        WordmarkAngle = 0 : SleevePatchLeftAngle = 0
        originalLogo1 = New Bitmap(200, 100)
        Graphics.FromImage(originalLogo1).Clear(Fill)
        f.Slider1.Value = 20
        f.Slider1.Value = 100
        Dim centre = New Point(logoLocation.X + logoLocation.Width \ 2, logoLocation.Y + logoLocation.Height \ 2)
        ' At slider value 100 the 200x100 image fills a 100x50 box, which is half its size with
        ' the aspect kept.
        Assert.Equal(New Size(100, 50), logoLocation.Size)
        Assert.Equal(Fill.ToArgb(), TestForm.Preview(f).GetPixel(centre.X, centre.Y).ToArgb())

        ' Turned a quarter, the wordmark stands in the same box, about the same centre.
        f.nudWordmarkAngle.Value = 90
        ' At 90° the box swaps to 50 wide and 100 tall, and its centre must stay within one pixel
        ' of where it was.
        Assert.Equal(100, logoLocation.Height)
        Assert.InRange(logoLocation.Width, 49, 51)
        Assert.InRange(logoLocation.X + logoLocation.Width \ 2 - centre.X, -1, 1)
        Assert.InRange(logoLocation.Y + logoLocation.Height \ 2 - centre.Y, -1, 1)
        ' A square turned an eighth keeps its corners: it fills half its box.
        originalLogo1 = New Bitmap(100, 100)
        Graphics.FromImage(originalLogo1).Clear(Fill)
        f.nudWordmarkAngle.Value = 45
        Dim bmp = TestForm.Preview(f)
        Dim filled = Aggregate x In Enumerable.Range(logoLocation.Left, logoLocation.Width) From y In Enumerable.Range(logoLocation.Top, logoLocation.Height) Where bmp.GetPixel(x, y).ToArgb() = Fill.ToArgb() Into Count()
        ' A square turned 45° inside its bounding box is a diamond of half the box's area. Only
        ' exact Fill pixels are counted, so edge blending pulls the ratio a little below 0.5.
        Assert.InRange(filled / (logoLocation.Width * logoLocation.Height), 0.4, 0.52)

        ' A sleeve patch follows its own size slider.
        originalLogo2 = New Bitmap(40, 80)
        f.chkUseLeftPatch.Checked = True
        f.tbResizeLeftPatch.Value = 120
        ' The 40x80 patch at 120 becomes 60x120: its height follows the slider and its width keeps
        ' the 1:2 shape.
        Assert.Equal(New Size(60, 120), logoLocation2.Size)
        f.chkUseLeftPatch.Checked = False
        originalLogo1 = Nothing : originalLogo2 = Nothing : WordmarkAngle = 0
    End Sub
    <Fact>
    Public Sub TextTypedAfterTickingTextShowsOnThePathTheFormShows()
        Dim f = TestForm.Fresh()
        f.chkFromFont.Checked = True
        f.txtText2.Text = ""
        f.txtText.Text = "HI"
        c5 = Fill
        Dim bmp = TestForm.Preview(f)
        Dim r = logoLocation6
        ' Ticking Text without choosing a path must leave the form showing "Curved", and the Fill
        ' pixel is looked for in that path's slot, logoLocation6.
        Assert.Equal("Curved", f.cboTextPath.Text)
        Assert.Contains(Fill.ToArgb(), From x In Enumerable.Range(r.Left, r.Width) From y In Enumerable.Range(r.Top, r.Height) Select bmp.GetPixel(x, y).ToArgb())
    End Sub

    <Fact>
    Public Sub UseSwashShowsTheLetterInTheSwashBoxAtOnceAndAfterClearAll()
        Dim f = TestForm.Fresh()
        Dim fillPixels = Function()
                             Dim bmp = TestForm.Preview(f)
                             Return (From x In Enumerable.Range(0, 512) From y In Enumerable.Range(0, 512) Where bmp.GetPixel(x, y).ToArgb() = Fill.ToArgb()).Count()
                         End Function
        For Each start In {"Fresh", "Clear All"}
            If start = "Clear All" Then TestForm.Answering(Sub() f.btnClearAll.PerformClick())
            f.chkFromFont.Checked = True
            f.cboTextPath.Text = "Straight"
            c5 = Fill
            Dim textOnly = fillPixels()
            f.chkUseSwash.Checked = True
            ' start is the failure message, so a failing run tells whether it began from a fresh
            ' form or after Clear All.
            Assert.True(fillPixels() > textOnly, start)
        Next
        Dim withX = fillPixels()
        f.txtSwashLetter.Text = "Q"
        ' Changing the swash letter must change the count of Fill pixels, which shows the swash is
        ' redrawn from txtSwashLetter.
        Assert.NotEqual(withX, fillPixels())
        f.chkUseSwash.Checked = False
        f.chkFromFont.Checked = False
    End Sub
End Class
