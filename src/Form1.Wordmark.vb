' Event handlers for the jersey form's wordmark panel, which works in one of two modes set by
' Jersey.FromImage or Jersey.FromFont. In image mode a picture file becomes originalLogo1, and
' size and angle changes rescale it. In font mode two typed texts, a swash letter, outline widths,
' spacing, angles and text paths are written into shared form fields. A handler updates its
' fields, calls scaleImage for the affected numbered slot when a size or angle changes, then
' invalidates pbJersey so it redraws from that shared state. Most handlers do nothing until
' FormIsLoaded is set, and DoNotLoad suppresses the repaint.
Option Strict On
Option Explicit On

Imports System.IO
Imports System.Runtime.InteropServices
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class Form1

    'Load wordmark image from file
    Private Sub btnAddImage_Click(sender As System.Object, e As System.EventArgs) Handles btnAddImage.Click
        ' Dialog state is reset each time, so it opens with no preset name or folder.
        OpenFileDialog1.Title = "Open Wordmark"
        OpenFileDialog1.Filter = "Image Files (*.png,*.jpg,*.gif,*.bmp)|*.png;*.jpg;*.gif;*.bmp"
        OpenFileDialog1.InitialDirectory = ""
        OpenFileDialog1.FileName = ""
        ' Any result other than Cancel goes ahead. File.ReadAllBytes closes the file after
        ' reading, so only the in-memory copy backs the bitmap.
        If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            ' The stream stays open: GDI+ reads from it for as long as the image lives.
            Dim str As New MemoryStream(File.ReadAllBytes(OpenFileDialog1.FileName))
            ' DirectCast turns the image into a Bitmap. The same object is shown in pbLogo and
            ' kept as the slot 1 source for later rescaling.
            originalLogo1 = DirectCast(Image.FromStream(str), Bitmap) 'Load image
            pbLogo.Image = originalLogo1
            ' A new wordmark starts unrotated. Changing nudWordmarkAngle to 0 can run
            ' nudWordmarkAngle_ValueChanged, which in image mode also rescales slot 1.
            WordmarkAngle = 0
            nudWordmarkAngle.Value = CDec(WordmarkAngle)
            ' The new picture is scaled into the jersey preview only in image mode. In font mode
            ' it is just loaded and shown in pbLogo.
            If Jersey.FromImage Then
                scaleImage(originalLogo1, 1, CInt(WordmarkAngle))
                If Not DoNotLoad Then
                    pbJersey.Invalidate()
                End If
            End If
            ' The folder keeps a trailing backslash so a file name can be appended to it directly.
            Jersey.TeamNamePath = Path.GetDirectoryName(OpenFileDialog1.FileName) & "\"
            Jersey.TempTeamName = Path.GetFileName(OpenFileDialog1.FileName)
            ' Drops the last four characters, which for the filter's types are the dot and
            ' three-letter extension, e.g. 'Lions.png' gives 'Lions'. Setting this text runs
            ' txtTeamName_TextChanged, which derives the template name.
            txtTeamName.Text = Jersey.TempTeamName.Remove(Jersey.TempTeamName.Length - 4)
        End If
    End Sub

    'Change Wordmark angle
    Private Sub nudWordmarkAngle_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudWordmarkAngle.ValueChanged
        ' Wraps the angle: a value above 359 is set to 0, and one below 0 is set to 359. Those
        ' assignments raise this event again, and the second pass stores the wrapped angle and
        ' rescales, so the wrap branches store nothing themselves. E.g. stepping up from 359 to
        ' 360 ends with WordmarkAngle 0.
        If FormIsLoaded And Jersey.FromImage Then
            If nudWordmarkAngle.Value > 359 Then
                nudWordmarkAngle.Value = 0
            ElseIf nudWordmarkAngle.Value < 0 Then
                nudWordmarkAngle.Value = 359
            Else
                nudWordmarkAngle.Enabled = True
                WordmarkAngle = nudWordmarkAngle.Value
                'Rotate and scale image
                scaleImage(originalLogo1, 1, CInt(WordmarkAngle))
                If Not DoNotLoad Then
                    pbJersey.Invalidate()
                End If
            End If
        End If
    End Sub

    'Change first font
    Private Sub btnFont_Click(sender As System.Object, e As System.EventArgs) Handles btnFont.Click
        ' Errors from building the font or from the dialog are shown in a message box instead of
        ' propagating.
        Try
            'Show only recent fonts
            fontDialog.Font = New Font(selFont.Name, 20)
            ' The dialog opens preset to the current first font at size 20. Only an OK result
            ' changes anything.
            If fontDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                'Set font and style chosen
                selFont = fontDialog.Font
                selFontStyle = fontDialog.Font.Style
                txtSelectedFont.Text = fontDialog.Font.Name
                'Add font to recent list
                fontDialog.AddFontToRecentList(fontDialog.Font.FontFamily)
                If Not DoNotLoad Then
                    pbJersey.Invalidate()
                End If
            End If
        Catch ex As Exception
            KryptonMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'Change second font
    Private Sub btnFont2_Click(sender As System.Object, e As System.EventArgs) Handles btnFont2.Click
        ' Mirrors btnFont_Click for the second text, storing into selFont2 and selFontStyle2 and
        ' sharing the same dialog and recent list.
        Try
            'Show only recent fonts
            fontDialog.Font = New Font(selFont2.Name, 20)
            If fontDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                'Set font and style chosen
                selFont2 = fontDialog.Font
                selFontStyle2 = fontDialog.Font.Style
                txtSelectedFont2.Text = fontDialog.Font.Name
                'Add font to recent list
                fontDialog.AddFontToRecentList(fontDialog.Font.FontFamily)
                If Not DoNotLoad Then
                    pbJersey.Invalidate()
                End If
            End If
        Catch ex As Exception
            KryptonMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'Show chart of swash characters
    Private Sub btnSwashesChart_Click(sender As System.Object, e As System.EventArgs) Handles btnSwashesChart.Click
        ' The chart is shown modally, so Dispose runs only after it is closed.
        Swashes.ShowDialog()

        Swashes.Dispose()
    End Sub

    'Change name typed for first font
    Private Sub txtText_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtText.TextChanged
        ' Acts only in font mode after loading. A non-empty first text makes the font color
        ' (selColor 5, radio button 5, c5) the active entry in the color picker. selColor, the
        ' checked radio button, the color button and the label are set together so they agree.
        If FormIsLoaded And Jersey.FromFont Then
            If txtText.Text <> "" Then
                'Add text to font
                strText = txtText.Text
                noText = False
                Jersey.selColor = 5
                KryptonContextMenuRadioButton5.Checked = True
                KryptonColorButton1.Text = "Font Color"
                KryptonColorButton1.SelectedColor = c5
                dbSelectColorItem.Text = "Font"
            Else
                'Remove text and clear variables
                strText = ""
                ' Empty text zeroes Slider2 and returns slots 4 to 7 to their bmpW/bmpH sizes.
                ' These assignments run after the slider change, so they are what remains even if
                ' that change runs Slider2_ValueChanged and clamps to 20.
                noText = True
                Slider2.Value = 0

                newWidth4 = bmpW4
                newHeight4 = bmpH4
                newWidth5 = bmpW5
                newHeight5 = bmpH5
                newWidth6 = bmpW6
                newHeight6 = bmpH6
                newWidth7 = bmpW7
                newHeight7 = bmpH7
            End If
            'Set text from font controls
            SetFromFontControls()
        End If
    End Sub

    'Change name typed for second font
    Private Sub txtText2_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtText2.TextChanged
        ' Same as txtText_TextChanged but for the second text, using color entry 24, slots 8 to 10
        ' and Slider3.
        If FormIsLoaded And Jersey.FromFont Then
            If txtText2.Text IsNot "" Then
                'Add text to font
                strText2 = txtText2.Text
                noText2 = False
                Jersey.selColor = 24
                KryptonContextMenuRadioButton24.Checked = True
                KryptonColorButton1.Text = "Font 2 Color"
                KryptonColorButton1.SelectedColor = c24
                dbSelectColorItem.Text = "Font 2"
            Else
                'Remove text and clear variables
                strText2 = ""
                noText2 = True
                Slider3.Value = 0

                newWidth8 = bmpW8
                newHeight8 = bmpH8
                newWidth9 = bmpW9
                newHeight9 = bmpH9
                newWidth10 = bmpW10
                newHeight10 = bmpH10
            End If
            'Set text from font controls
            SetFromFontControls()
        End If
    End Sub

    'Change typed team name to add to template name
    Private Sub txtTeamName_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtTeamName.TextChanged
        ' Spaces become underscores in the stored name, and the box shows them back as spaces, so
        ' a typed underscore turns into a space. Writing a changed Text raises this event once
        ' more, and that second pass writes back identical text.
        TempTeamName = txtTeamName.Text.Replace(" ", "_")
        txtTeamName.Text = TempTeamName.Replace("_", " ")
        ' E.g. 'New York' gives TemplateName 'New_York' and the file 'jerseys_New_York.png'. An
        ' empty box gives 'jerseys_Unnamed.png'.
        If txtTeamName.Text <> "" Then
            TemplateName = TempTeamName
            txtNewTeamName.Text = "jerseys_" & TempTeamName & ".png"
        Else
            TemplateName = "Unnamed"
            txtNewTeamName.Text = "jerseys_" & TemplateName & ".png"
        End If
    End Sub

    'Change typed swash character and show swash
    Private Sub txtSwashLetter_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtSwashLetter.TextChanged
        ' Acts only when swashes are turned on in font mode.
        If FormIsLoaded And Jersey.FromFont And chkUseSwash.Checked Then
            If txtSwashLetter.Text <> "" Then
                strSwash = txtSwashLetter.Text
                noSwash = False
                ' getSwash leaves its bitmap in oBitmap, which becomes the slot 7 source. On the
                ' angled path (2) it is scaled with selTextAngle so it turns with the text.
                getSwash()
                originalLogo7 = oBitmap
                If selTextPath = 2 Then
                    scaleImage(originalLogo7, 7, CInt(selTextAngle))
                Else
                    scaleImage(originalLogo7, 7)
                End If
            Else
                ' Clearing the letter only flags noSwash; slot 7 keeps its last bitmap.
                strSwash = ""
                noSwash = True
            End If
            SetFromFontControls()
        End If
    End Sub

    'Change outline sizes to create outline
    Private Sub nudOutlineSize1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudOutlineSize1.ValueChanged
        ' Outline widths are stored doubled, and the second is cumulative: inner 3 and outer 2
        ' give FontOutlineSize1 6 and FontOutlineSize2 10. CByte raises an OverflowException if a
        ' result passes 255.
        If FormIsLoaded And Jersey.FromFont Then
            FontOutlineSize1 = CByte(nudOutlineSize1.Value * 2)
            FontOutlineSize2 = CByte(nudOutlineSize2.Value * 2 + nudOutlineSize1.Value * 2)
            ' A positive width makes outline 1 the active color and enables its radio button. Zero
            ' falls back to the font color and disables that button.
            If nudOutlineSize1.Value > 0 Then
                Jersey.selColor = 6
                KryptonColorButton1.Text = "Font Outline 1 Color"
                KryptonColorButton1.SelectedColor = c6
                dbSelectColorItem.Text = "Font Outline 1"
                KryptonContextMenuRadioButton6.Enabled = True
                KryptonContextMenuRadioButton6.Checked = True
            Else
                Jersey.selColor = 5
                KryptonContextMenuRadioButton5.Checked = True
                KryptonColorButton1.Text = "Font Color"
                KryptonColorButton1.SelectedColor = c5
                dbSelectColorItem.Text = "Font"
                KryptonContextMenuRadioButton6.Enabled = False
                KryptonContextMenuRadioButton6.Checked = False
            End If
            If Not DoNotLoad Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    'Change outline sizes to create outline
    Private Sub nudOutlineSize2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudOutlineSize2.ValueChanged
        If FormIsLoaded And Jersey.FromFont Then
            ' Only the outer total is recomputed here, since the inner width has not changed.
            ' selColor 17 is outline 2's color entry, with 5 as the fallback.
            FontOutlineSize2 = CByte(nudOutlineSize2.Value * 2 + nudOutlineSize1.Value * 2)
            If nudOutlineSize2.Value > 0 Then
                Jersey.selColor = 17
                KryptonColorButton1.Text = "Font Outline 2 Color"
                KryptonColorButton1.SelectedColor = c17
                dbSelectColorItem.Text = "Font Outline 2"
                KryptonContextMenuRadioButton17.Enabled = True
                KryptonContextMenuRadioButton17.Checked = True
            Else
                Jersey.selColor = 5
                KryptonContextMenuRadioButton5.Checked = True
                KryptonColorButton1.Text = "Font Color"
                KryptonColorButton1.SelectedColor = c5
                dbSelectColorItem.Text = "Font"
                KryptonContextMenuRadioButton17.Enabled = False
                KryptonContextMenuRadioButton17.Checked = False
            End If
            If Not DoNotLoad Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    'Change outline sizes to create outline
    Private Sub nudOutlineSize1_2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudOutlineSize1_2.ValueChanged
        If FormIsLoaded And Jersey.FromFont Then
            ' Uses the same doubling and cumulative rule for the second text's outlines. Color
            ' entry 25 is its inner outline, and 24, the font 2 color, is the fallback.
            FontOutlineSize1_2 = CByte(nudOutlineSize1_2.Value * 2)
            FontOutlineSize2_2 = CByte(nudOutlineSize2_2.Value * 2 + nudOutlineSize1_2.Value * 2)
            If nudOutlineSize1_2.Value > 0 Then
                Jersey.selColor = 25
                KryptonColorButton1.Text = "Font Outline 2-1 Color"
                KryptonColorButton1.SelectedColor = c25
                dbSelectColorItem.Text = "Font Outline 2-1"
                KryptonContextMenuRadioButton25.Enabled = True
                KryptonContextMenuRadioButton25.Checked = True
            Else
                Jersey.selColor = 24
                KryptonContextMenuRadioButton24.Checked = True
                KryptonColorButton1.Text = "Font 2 Color"
                KryptonColorButton1.SelectedColor = c24
                dbSelectColorItem.Text = "Font 2"
                KryptonContextMenuRadioButton25.Enabled = False
                KryptonContextMenuRadioButton25.Checked = False
            End If
            If Not DoNotLoad Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    'Change outline sizes to create outline
    Private Sub nudOutlineSize2_2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudOutlineSize2_2.ValueChanged
        If FormIsLoaded And Jersey.FromFont Then
            ' Recomputes only the second text's outer total. Entry 26 is its outer outline color,
            ' and 24 is the fallback.
            FontOutlineSize2_2 = CByte(nudOutlineSize2_2.Value * 2 + nudOutlineSize1_2.Value * 2)
            If nudOutlineSize2_2.Value > 0 Then
                Jersey.selColor = 26
                KryptonColorButton1.Text = "Font Outline 2-2 Color"
                KryptonColorButton1.SelectedColor = c26
                dbSelectColorItem.Text = "Font Outline 2-2"
                KryptonContextMenuRadioButton26.Enabled = True
                KryptonContextMenuRadioButton26.Checked = True
            Else
                Jersey.selColor = 24
                KryptonContextMenuRadioButton24.Checked = True
                KryptonColorButton1.Text = "Font 2 Color"
                KryptonColorButton1.SelectedColor = c24
                dbSelectColorItem.Text = "Font 2"
                KryptonContextMenuRadioButton26.Enabled = False
                KryptonContextMenuRadioButton26.Checked = False
            End If
            If Not DoNotLoad Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    'Change the letter spacing between letters
    Private Sub nudLetterSpacing_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudLetterSpacing.ValueChanged
        If FormIsLoaded And Jersey.FromFont Then
            ' CInt rounds the control's Decimal value to a whole percentage for the first text.
            LetterSpacePercentage = CInt(nudLetterSpacing.Value)
            If Not DoNotLoad Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    'Change the letter spacing between letters
    Private Sub nudLetterSpacing2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudLetterSpacing2.ValueChanged
        If FormIsLoaded And Jersey.FromFont Then
            ' The second text's spacing is kept separately from the first.
            LetterSpacePercentage2 = CInt(nudLetterSpacing2.Value)
            If Not DoNotLoad Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    'Change angle of first angled text
    Private Sub nudAngle_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nudAngle.ValueChanged
        ' Uses the same wrap as the wordmark angle: 360 becomes 0 and -1 becomes 359. selTextAngle
        ' is stored by the event that this assignment raises again.
        If FormIsLoaded And Jersey.FromFont Then
            If nudAngle.Value > 359 Then
                nudAngle.Value = 0
            ElseIf nudAngle.Value < 0 Then
                nudAngle.Value = 359
            Else
                selTextAngle = nudAngle.Value
                If Not DoNotLoad Then
                    pbJersey.Invalidate()
                End If
            End If
        End If
    End Sub

    'Change angle of second angled text
    Private Sub nudAngle2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudAngle2.ValueChanged
        ' The second text's angle, wrapped the same way into selTextAngle2.
        If FormIsLoaded And Jersey.FromFont Then
            If nudAngle2.Value > 359 Then
                nudAngle2.Value = 0
            ElseIf nudAngle2.Value < 0 Then
                nudAngle2.Value = 359
            Else
                selTextAngle2 = nudAngle2.Value
                If Not DoNotLoad Then
                    pbJersey.Invalidate()
                End If
            End If
        End If
    End Sub

    'Change text path from first font
    Private Sub cboTextPath_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboTextPath.SelectedIndexChanged
        ' Ignored while the first text is empty. Path names map to selTextPath 1 for straight, 2
        ' for angled and 3 for curved, and only angled enables the angle box.
        If FormIsLoaded And Jersey.FromFont And strText <> "" Then
            Select Case cboTextPath.Text
                Case "Straight"
                    Jersey.selTextPath = 1
                    nudAngle.Enabled = False
                    nudLetterSpacing.Enabled = True
                    chkUseSwash.Enabled = True
                    ' Swash detail controls are enabled only if swashes are already on. Curved
                    ' text disables letter spacing and every swash control.
                    If chkUseSwash.Checked Then
                        txtSwashLetter.Enabled = True
                        btnSwashesChart.Enabled = True
                        chkLockSwash.Enabled = True
                    End If
                Case "Angled"
                    Jersey.selTextPath = 2
                    nudAngle.Enabled = True
                    nudLetterSpacing.Enabled = True
                    chkUseSwash.Enabled = True
                    If chkUseSwash.Checked Then
                        txtSwashLetter.Enabled = True
                        btnSwashesChart.Enabled = True
                        chkLockSwash.Enabled = True
                    End If
                Case "Curved"
                    Jersey.selTextPath = 3
                    nudAngle.Enabled = False
                    nudLetterSpacing.Enabled = False
                    chkUseSwash.Enabled = False
                    txtSwashLetter.Enabled = False
                    btnSwashesChart.Enabled = False
                    chkLockSwash.Enabled = False
            End Select
            If Not DoNotLoad Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    'Change text path from second font
    Private Sub cboTextPath2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboTextPath2.SelectedIndexChanged
        ' Same mapping for the second text, into selTextPath2. The second text has no swash
        ' controls to toggle.
        If FormIsLoaded And Jersey.FromFont And strText2 <> "" Then
            Select Case cboTextPath2.Text
                Case "Straight"
                    Jersey.selTextPath2 = 1
                    nudAngle2.Enabled = False
                    nudLetterSpacing2.Enabled = True
                Case "Angled"
                    Jersey.selTextPath2 = 2
                    nudAngle2.Enabled = True
                    nudLetterSpacing2.Enabled = True
                Case "Curved"
                    Jersey.selTextPath2 = 3
                    nudAngle2.Enabled = False
                    nudLetterSpacing2.Enabled = False
            End Select
            If Not DoNotLoad Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    'Use swash or not
    Private Sub chkUseSwash_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkUseSwash.CheckedChanged
        ' Turning swashes on builds the swash bitmap at once, as txtSwashLetter_TextChanged does,
        ' so it appears without retyping the letter. Turning them off only clears UseSwash and
        ' disables the controls.
        If FormIsLoaded And Jersey.FromFont Then
            If chkUseSwash.Checked Then
                UseSwash = True
                txtSwashLetter.Enabled = True
                btnSwashesChart.Enabled = True
                chkLockSwash.Enabled = True
                getSwash()
                originalLogo7 = oBitmap
                If selTextPath = 2 Then
                    scaleImage(originalLogo7, 7, CInt(selTextAngle))
                Else
                    scaleImage(originalLogo7, 7)
                End If
            Else
                UseSwash = False
                txtSwashLetter.Enabled = False
                btnSwashesChart.Enabled = False
                chkLockSwash.Enabled = False
            End If
            If Not DoNotLoad Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    'UnLock swash position and size
    Private Sub chkLockSwash_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkLockSwash.CheckedChanged
        ' Not gated by FormIsLoaded or by mode, so LockSwash follows the check box at all times.
        If chkLockSwash.Checked Then
            LockSwash = True
        Else
            LockSwash = False
        End If
    End Sub

    'Change size for Wordmark
    Private Sub Slider1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Slider1.ValueChanged
        ' The slider value is clamped to 20–500 and used for both width and height, e.g. 650 gives
        ' 500 by 500. The repaint below runs even outside image mode.
        If FormIsLoaded And Jersey.FromImage Then
            If Slider1.Value > 500 Then
                newWidth = 500
                newHeight = 500
            ElseIf Slider1.Value < 20 Then
                newWidth = 20
                newHeight = 20
            Else
                newWidth = Slider1.Value
                newHeight = Slider1.Value
            End If
            scaleImage(originalLogo1, 1, CInt(WordmarkAngle))
        End If
        If Not DoNotLoad Then
            pbJersey.Invalidate()
        End If
    End Sub

    'Change size for text 1
    Private Sub Slider2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Slider2.ValueChanged
        If FormIsLoaded And Jersey.FromFont Then
            ' Which slots resize depends on the first text's path. Straight resizes 4 and the
            ' swash slot 7, and angled resizes 5 and 7 with selTextAngle. Curved resizes only 6,
            ' since swashes are disabled on curved paths. The 20–500 clamp is the same as
            ' Slider1's.
            Select Case selTextPath
                Case 1
                    If Slider2.Value > 500 Then
                        newWidth4 = 500
                        newHeight4 = 500
                        newWidth7 = 500
                        newHeight7 = 500
                    ElseIf Slider2.Value < 20 Then
                        newWidth4 = 20
                        newHeight4 = 20
                        newWidth7 = 20
                        newHeight7 = 20
                    Else
                        newWidth4 = Slider2.Value
                        newHeight4 = Slider2.Value
                        newWidth7 = Slider2.Value
                        newHeight7 = Slider2.Value
                    End If
                    scaleImage(originalLogo4, 4)
                    scaleImage(originalLogo7, 7)
                Case 2
                    If Slider2.Value > 500 Then
                        newWidth5 = 500
                        newHeight5 = 500
                        newWidth7 = 500
                        newHeight7 = 500
                    ElseIf Slider2.Value < 20 Then
                        newWidth5 = 20
                        newHeight5 = 20
                        newWidth7 = 20
                        newHeight7 = 20
                    Else
                        newWidth5 = Slider2.Value
                        newHeight5 = Slider2.Value
                        newWidth7 = Slider2.Value
                        newHeight7 = Slider2.Value
                    End If
                    scaleImage(originalLogo5, 5, CInt(selTextAngle))
                    scaleImage(originalLogo7, 7, CInt(selTextAngle))
                Case 3
                    If Slider2.Value > 500 Then
                        newWidth6 = 500
                        newHeight6 = 500
                    ElseIf Slider2.Value < 20 Then
                        newWidth6 = 20
                        newHeight6 = 20
                    Else
                        newWidth6 = Slider2.Value
                        newHeight6 = Slider2.Value
                    End If
                    scaleImage(originalLogo6, 6)
            End Select
        End If
        If Not DoNotLoad Then
            pbJersey.Invalidate()
        End If
    End Sub

    'Change size for text 2
    Private Sub Slider3_ValueChanged(sender As System.Object, e As System.EventArgs) Handles Slider3.ValueChanged
        If FormIsLoaded And Jersey.FromFont Then
            ' The second text resizes one slot per path: 8 for straight, 9 for angled with
            ' selTextAngle2, and 10 for curved, each clamped to 20–500.
            Select Case selTextPath2
                Case 1
                    If Slider3.Value > 500 Then
                        newWidth8 = 500
                        newHeight8 = 500
                    ElseIf Slider3.Value < 20 Then
                        newWidth8 = 20
                        newHeight8 = 20
                    Else
                        newWidth8 = Slider3.Value
                        newHeight8 = Slider3.Value
                    End If
                    scaleImage(originalLogo8, 8)
                Case 2
                    If Slider3.Value > 500 Then
                        newWidth9 = 500
                        newHeight9 = 500
                    ElseIf Slider3.Value < 20 Then
                        newWidth9 = 20
                        newHeight9 = 20
                    Else
                        newWidth9 = Slider3.Value
                        newHeight9 = Slider3.Value
                    End If
                    scaleImage(originalLogo9, 9, CInt(selTextAngle2))
                Case 3
                    If Slider3.Value > 500 Then
                        newWidth10 = 500
                        newHeight10 = 500
                    ElseIf Slider3.Value < 20 Then
                        newWidth10 = 20
                        newHeight10 = 20
                    Else
                        newWidth10 = Slider3.Value
                        newHeight10 = Slider3.Value
                    End If
                    scaleImage(originalLogo10, 10)
            End Select
        End If
        If Not DoNotLoad Then
            pbJersey.Invalidate()
        End If
    End Sub

End Class
