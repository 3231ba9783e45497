Imports System.IO

''' <summary>
''' The jersey parts, the colour slots and the imported pictures, started through Form1's own
''' handlers and controls as a user starts them.
''' </summary>
Public Class PartsTests
    <Fact>
    Public Sub PartsDrawTheColourOfTheirSlot()
        Dim f = TestForm.Fresh()
        ' Combo, choice, the slot menu item picked after it (0: keep the slot the choice picks), a
        ' pixel where the part lies in that slot's colour.
        Dim rows = {
            Tuple.Create(f.cboPiping, "Single 2px", 0, New Point(342, 420)),
            Tuple.Create(f.cboPiping, "Double #3", 9, New Point(339, 420)),
            Tuple.Create(f.cboV_Neck, "Thick", 0, New Point(174, 305)),
            Tuple.Create(f.cboSleeveStripes, "TriColor", 18, New Point(239, 190)),
            Tuple.Create(f.cboShoulders, "Shoulders", 0, New Point(262, 300)),
            Tuple.Create(f.cboSidePanels, "Medium", 0, New Point(455, 420)),
            Tuple.Create(f.cboMiscellaneous, "Placket", 21, New Point(362, 440)),
            Tuple.Create(f.cboPinstripes, "Bi-Color", 0, New Point(348, 420)),
            Tuple.Create(f.cboButtons, "Colored Full", 0, New Point(353, 461))}
        ' i counts rows from 1, so each row gets its own colour: row 1 is (200, 20, 90) and row 9
        ' is (200, 180, 90). A pixel left from an earlier row can therefore not match.
        Dim i = 0
        For Each r In rows
            i += 1
            r.Item1.Text = r.Item2
            ' The slot item's Click handler is called by name. For example, 9 calls
            ' KryptonContextMenuRadioButton9_Click with no sender and no arguments.
            If r.Item3 > 0 Then CallByName(f, "KryptonContextMenuRadioButton" & r.Item3 & "_Click", CallType.Method, Nothing, Nothing)
            Dim c = Color.FromArgb(200, 20 * i, 90)
            f.KryptonColorButton1.SelectedColor = c
            ' The choice is put in front of both values, so a failure names the row.
            Assert.Equal(r.Item2 & " " & c.ToArgb(), r.Item2 & " " & TestForm.Preview(f).GetPixel(r.Item4.X, r.Item4.Y).ToArgb())
            ' The part is set back to None so that it cannot cover the pixel checked for a later
            ' row.
            r.Item1.Text = "None"
        Next
        ' Short sleeves, ticked at the start, in slot 2.
        f.KryptonContextMenuRadioButton2_Click(Nothing, Nothing)
        f.KryptonColorButton1.SelectedColor = Color.Teal
        Assert.Equal(Color.Teal.ToArgb(), TestForm.Preview(f).GetPixel(20, 100).ToArgb())
    End Sub

    <Fact>
    Public Sub EachSlotMenuItemPicksTheSlotTheColourButtonAndEyeDropperSet()
        Dim f = TestForm.Fresh()
        ' The eye dropper's handler is not public, so it is found by reflection and later called
        ' with the sender and the colour, as the control's event passes them.
        Dim eyeDropper = GetType(Form1).GetMethod("GEyeDropper1_SelectedColorChanged", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For n = 1 To 26
            CallByName(f, "KryptonContextMenuRadioButton" & n & "_Click", CallType.Method, Nothing, Nothing)
            ' Each slot is a public shared field of Jersey, named c1 to c26.
            Dim slot = GetType(Jersey).GetField("c" & n)
            ' The colour button sets (n, 100, 200) and the eye dropper sets (n, 200, 100). Because
            ' they differ, the second assertion cannot pass on the value left by the first.
            f.KryptonColorButton1.SelectedColor = Color.FromArgb(n, 100, 200)
            Assert.Equal("c" & n & " " & Color.FromArgb(n, 100, 200).ToArgb(), "c" & n & " " & slot.GetValue(Nothing).ToArgb())
            eyeDropper.Invoke(f, {f.GEyeDropper1, Color.FromArgb(n, 200, 100)})
            Assert.Equal("c" & n & " " & Color.FromArgb(n, 200, 100).ToArgb(), "c" & n & " " & slot.GetValue(Nothing).ToArgb())
        Next
    End Sub

    <Fact>
    Public Sub ProfilePictureAndExtraLayersImport()
        Dim f = TestForm.Fresh()
        ' The three PNGs are written to a folder under the temp path that the test creates itself.
        Dim dir = Path.GetTempPath() & "jc-parts/"
        Directory.CreateDirectory(dir)
        Png(dir & "pic.png", 100, 100, Color.Orange, New Rectangle(0, 0, 100, 100))
        ' The red square covers x 50–149 and y 400–499 of a 512 × 512 image, and the lime square
        ' covers x 250–349. The rest stays transparent, so both layers can show side by side.
        Png(dir & "red.png", 512, 512, Color.Red, New Rectangle(50, 400, 100, 100))
        Png(dir & "lime.png", 512, 512, Color.Lime, New Rectangle(250, 400, 100, 100))
        ' The profile picture's panel opened; its box is ticked at the start.
        f.Header17.Collapsed = False
        ' The point checked below, (418, 87), is the middle of the frame's box: 333 + 170 / 2 and
        ' 10 + 154 / 2.
        TestForm.Answering(Sub() f.btnImportProfilePic.PerformClick(), TestForm.Choose(dir & "pic.png"))
        ' The picture fills the frame's box at (333, 10), 170 x 154.
        Assert.Equal(Color.Orange.ToArgb(), TestForm.Preview(f).GetPixel(418, 87).ToArgb())

        f.chkUseExtraLayer.Checked = True
        ' Both names are quoted and separated by a space, as a file dialog that selects several
        ' files takes them. The box then shows a count of 2.
        TestForm.Answering(Sub() f.btnImportLayer.PerformClick(), TestForm.Choose("""" & dir & "red.png"" """ & dir & "lime.png"""))
        Assert.Equal("2", f.txtExtraLayers.Text)
        Dim b = TestForm.Preview(f)
        Assert.Equal(Color.Red.ToArgb(), b.GetPixel(100, 450).ToArgb())
        Assert.Equal(Color.Lime.ToArgb(), b.GetPixel(300, 450).ToArgb())
    End Sub

    Private Sub Png(file As String, width As Integer, height As Integer, colour As Color, area As Rectangle)
        ' A new Bitmap is 32-bit ARGB and fully transparent, and PNG keeps the alpha. Only the
        ' area is coloured.
        Using bmp As New Bitmap(width, height), g = Graphics.FromImage(bmp), brush As New SolidBrush(colour)
            g.FillRectangle(brush, area)
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
    End Sub
End Class
