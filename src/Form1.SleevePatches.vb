' Turns the jersey designer's side panel, miscellaneous trim and sleeve patch controls into shared
' form state, then asks pbJersey to repaint. The two style combos store a style index in
' selSidePanels or selMisc and point the colour picker at the colour slot for that part. Each
' sleeve patch has its own image (originalLogo2 on the left, originalLogo3 on the right),
' rectangle, angle and size; any change to angle or size re-runs scaleImage with slot 2 or 3
' before the repaint. DoNotLoad holds back repaints while several controls are set in a row, and
' the side panel, angle and size handlers do nothing until FormIsLoaded is True. Nudge buttons
' move a patch one pixel per click, and while held they record their name in nudgeButton and run
' Timer1.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class Form1

    ''' <summary>
    ''' Name of the nudge button whose mouse is down. Each MouseDown handler sets it just before
    ''' enabling Timer1, so it always names the button that is currently held.
    ''' </summary>
    Dim nudgeButton As String

    ''' <summary>
    ''' Maps the chosen side panel style to an index in selSidePanels and switches the colour picker
    ''' to the slot for that part. Every style other than "None" gets the same colour treatment and
    ''' differs only in its index.
    ''' </summary>
    Private Sub cboSidePanels_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSidePanels.SelectedIndexChanged
        ' Nothing happens during form setup, so filling the combo or setting its first value does
        ' not touch the colour controls or trigger a repaint.
        If FormIsLoaded = True Then
            Select Case cboSidePanels.Text
                ' "None" sends the picker back to slot 1 (Front/Back, colour c1) and disables
                ' radio button 16, because there is no side panel left to colour.
                Case "None"
                    selSidePanels = 0
                    selColor = 1
                    KryptonColorButton1.Text = "Front/Back Color"
                    KryptonColorButton1.SelectedColor = c1
                    dbSelectColorItem.Text = "Front/Back"
                    KryptonContextMenuRadioButton1.Checked = True
                    KryptonContextMenuRadioButton16.Enabled = False
                ' Medium through Underarms are stored as indexes 1 to 6, and each selects colour
                ' slot 16 with its stored colour c16. Text that matches no case leaves the state
                ' unchanged, but the repaint below still runs.
                Case "Medium"
                    selSidePanels = 1
                    selColor = 16
                    KryptonColorButton1.Text = "SidePanels Color"
                    KryptonColorButton1.SelectedColor = c16
                    dbSelectColorItem.Text = "SidePanels"
                    KryptonContextMenuRadioButton16.Enabled = True
                    KryptonContextMenuRadioButton16.Checked = True
                Case "Curve 1"
                    selSidePanels = 2
                    selColor = 16
                    KryptonColorButton1.Text = "SidePanels Color"
                    KryptonColorButton1.SelectedColor = c16
                    dbSelectColorItem.Text = "SidePanels"
                    KryptonContextMenuRadioButton16.Enabled = True
                    KryptonContextMenuRadioButton16.Checked = True
                Case "Curve 2"
                    selSidePanels = 3
                    selColor = 16
                    KryptonColorButton1.Text = "SidePanels Color"
                    KryptonColorButton1.SelectedColor = c16
                    dbSelectColorItem.Text = "SidePanels"
                    KryptonContextMenuRadioButton16.Enabled = True
                    KryptonContextMenuRadioButton16.Checked = True
                Case "Curve (both)"
                    selSidePanels = 4
                    selColor = 16
                    KryptonColorButton1.Text = "SidePanels Color"
                    KryptonColorButton1.SelectedColor = c16
                    dbSelectColorItem.Text = "SidePanels"
                    KryptonContextMenuRadioButton16.Enabled = True
                    KryptonContextMenuRadioButton16.Checked = True
                Case "WBC"
                    selSidePanels = 5
                    selColor = 16
                    KryptonColorButton1.Text = "SidePanels Color"
                    KryptonColorButton1.SelectedColor = c16
                    dbSelectColorItem.Text = "SidePanels"
                    KryptonContextMenuRadioButton16.Enabled = True
                    KryptonContextMenuRadioButton16.Checked = True
                Case "Underarms"
                    selSidePanels = 6
                    selColor = 16
                    KryptonColorButton1.Text = "SidePanels Color"
                    KryptonColorButton1.SelectedColor = c16
                    dbSelectColorItem.Text = "SidePanels"
                    KryptonContextMenuRadioButton16.Enabled = True
                    KryptonContextMenuRadioButton16.Checked = True
            End Select
            ' A repaint only happens when no batch update is in progress, so a caller that sets
            ' several controls with DoNotLoad True gets one redraw at the end instead of one per
            ' change.
            If DoNotLoad = False Then pbJersey.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the side panel combo, for miscellaneous trim in selMisc. This handler has no
    ''' FormIsLoaded check, so it also runs while the form is being set up.
    ''' </summary>
    Private Sub cboMiscellaneous_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMiscellaneous.SelectedIndexChanged
        Select Case cboMiscellaneous.Text
            ' "None" returns the picker to slot 1 and disables both miscellaneous colour radios 20
            ' and 21.
            Case "None"
                selMisc = 0
                selColor = 1
                KryptonColorButton1.Text = "Front/Back Color"
                KryptonColorButton1.SelectedColor = c1
                dbSelectColorItem.Text = "Front/Back"
                KryptonContextMenuRadioButton1.Checked = True
                KryptonContextMenuRadioButton20.Enabled = False
                KryptonContextMenuRadioButton21.Enabled = False
            ' Collar Stripes uses one colour, so only radio 20 is enabled and radio 21 stays
            ' disabled.
            Case "Collar Stripes"
                selMisc = 1
                selColor = 20
                KryptonColorButton1.Text = "Miscellaneous Color 1"
                KryptonColorButton1.SelectedColor = c20
                dbSelectColorItem.Text = "Miscellaneous Color 1"
                KryptonContextMenuRadioButton20.Enabled = True
                KryptonContextMenuRadioButton21.Enabled = False
                KryptonContextMenuRadioButton20.Checked = True
            ' Placket enables both miscellaneous colours, 20 and 21, but starts with the first one
            ' selected.
            Case "Placket"
                selMisc = 2
                selColor = 20
                KryptonColorButton1.Text = "Miscellaneous Color 1"
                KryptonColorButton1.SelectedColor = c20
                dbSelectColorItem.Text = "Miscellaneous Color 1"
                KryptonContextMenuRadioButton20.Enabled = True
                KryptonContextMenuRadioButton21.Enabled = True
                KryptonContextMenuRadioButton20.Checked = True
        End Select
        If DoNotLoad = False Then pbJersey.Invalidate()
    End Sub
#Region "Left Sleeve Patch"    
    ''' <summary>
    ''' Sets the left patch's enabled state and which of its controls can be used. Checked with an
    ''' image loaded: everything is enabled. Checked with no image: only the load button is enabled.
    ''' Unchecked: the patch is turned off and every control is disabled.
    ''' </summary>
    Private Sub chkUseLeftPatch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseLeftPatch.CheckedChanged
        If chkUseLeftPatch.Checked = True And (Not originalLogo2 Is Nothing) Then
            UseLeftPatch = True
            btnSleevePatchLeft.Enabled = True
            nudLeftPatchAngle.Enabled = True
            tbResizeLeftPatch.Enabled = True
            btnNudgeLeftPatchUp.Enabled = True
            btnNudgeLeftPatchDown.Enabled = True
            btnNudgeLeftPatchLeft.Enabled = True
            btnNudgeLeftPatchRight.Enabled = True
        Else
            ' With no image yet, angle, size and nudge controls would have nothing to act on, so
            ' only the load button is enabled; the other controls keep whatever state they already
            ' had.
            If chkUseLeftPatch.Checked = True And originalLogo2 Is Nothing Then
                UseLeftPatch = True
                btnSleevePatchLeft.Enabled = True
            Else
                ' Unchecking keeps originalLogo2 and its position, so checking the box again
                ' brings back the same patch without reloading it.
                UseLeftPatch = False
                btnSleevePatchLeft.Enabled = False
                nudLeftPatchAngle.Enabled = False
                tbResizeLeftPatch.Enabled = False
                btnNudgeLeftPatchUp.Enabled = False
                btnNudgeLeftPatchDown.Enabled = False
                btnNudgeLeftPatchLeft.Enabled = False
                btnNudgeLeftPatchRight.Enabled = False
            End If
        End If
        If DoNotLoad = False Then pbJersey.Invalidate()
    End Sub
    ''' <summary>
    ''' Loads a new left patch image and resets its position, angle and size to defaults in a single
    ''' batch, so the picture is redrawn once.
    ''' </summary>
    Private Sub btnSleevePatchLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSleevePatchLeft.Click
        OpenFileDialog1.Title = "Open Left Sleeve Patch"
        OpenFileDialog1.Filter = "Image Files (*.png,*.jpg,*.gif,*.bmp)|*.png;*.jpg;*.gif;*.bmp"
        ' The path and folder are cleared on every open, so the dialog never starts from the
        ' previous patch's file.
        OpenFileDialog1.InitialDirectory = ""
        OpenFileDialog1.FileName = ""
        Try
            If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                ' The load comes before any other change. If it throws (missing file or not an
                ' image), the catch shows the message and the previous patch and control states
                ' are kept. Image.FromFile keeps the file locked while the image is held, so the
                ' previous image is released once the new one is in.
                Dim oldLogo2 = originalLogo2
                originalLogo2 = Bitmap.FromFile(OpenFileDialog1.FileName)
                If oldLogo2 IsNot Nothing Then oldLogo2.Dispose()
                nudLeftPatchAngle.Enabled = True
                tbResizeLeftPatch.Enabled = True
                btnNudgeLeftPatchUp.Enabled = True
                btnNudgeLeftPatchDown.Enabled = True
                btnNudgeLeftPatchLeft.Enabled = True
                btnNudgeLeftPatchRight.Enabled = True
                ' The patch rectangle goes back to the default origin and size in newX2, newY2,
                ' bmpW2 and bmpH2, so any earlier nudges are lost when a new image is loaded.
                logoLocation2.X = newX2
                logoLocation2.Y = newY2
                logoLocation2.Width = bmpW2
                logoLocation2.Height = bmpH2
                SleevePatchLeftAngle = 300
                ' Setting the two controls below raises their ValueChanged handlers, and each of
                ' those calls scaleImage. With DoNotLoad True those handlers skip their repaints,
                ' so only the one at the end of this block runs.
                DoNotLoad = True
                ' Example: if the angle box already shows 300, no ValueChanged is raised. The
                ' explicit scaleImage call below makes sure the new image is still scaled in that
                ' case.
                nudLeftPatchAngle.Value = 300
                ' The size handler copies 60 into newWidth2 and newHeight2, but only if the value
                ' actually changes; otherwise the sizes from the previous patch stay in effect.
                tbResizeLeftPatch.Value = 60
                scaleImage(originalLogo2, 2, SleevePatchLeftAngle)
                ' Cleared before the repaint, so the condition on the next line always passes here
                ' and the whole batch ends with exactly one redraw.
                DoNotLoad = False
                If DoNotLoad = False Then pbJersey.Invalidate()
            End If
        Catch ex As Exception
            ' Any failure in the block is reported here, including one raised by scaleImage or by
            ' the ValueChanged handlers fired above. A failure after the load can leave DoNotLoad
            ' True, which then blocks later repaints.
            KryptonMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Stores the left patch angle and rescales. It does nothing until the form is loaded and an
    ''' image exists, so the reset in the load handler only takes effect after an image is in place.
    ''' </summary>
    Private Sub nudLeftPatchAngle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudLeftPatchAngle.ValueChanged
        If FormIsLoaded = True And (Not originalLogo2 Is Nothing) Then
            ' Wraps the angle around. Example: stepping up from 359 to 360 sets the value to 0.
            ' That assignment raises this event again, and the nested call stores 0 and rescales.
            ' Exiting here stops 360 from being applied as well.
            If nudLeftPatchAngle.Value > 359 Then
                nudLeftPatchAngle.Value = 0
                Exit Sub
            End If
            ' Works the same way in the other direction: a value of -1 becomes 359 and is applied
            ' by the nested event. Either wrap can only happen if the control's range lets the
            ' value step past 0 to 359.
            If nudLeftPatchAngle.Value < 0 Then
                nudLeftPatchAngle.Value = 359
                Exit Sub
            End If
            SleevePatchLeftAngle = nudLeftPatchAngle.Value
            scaleImage(originalLogo2, 2, SleevePatchLeftAngle)
            If DoNotLoad = False Then pbJersey.Invalidate()
        End If
    End Sub
    ''' <summary>
    ''' Rescales the left patch when the size slider moves.
    ''' </summary>
    Private Sub tbResizeLeftPatch_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbResizeLeftPatch.ValueChanged
        If FormIsLoaded = True And (Not originalLogo2 Is Nothing) Then
            ' Only values from 20 to 200 inclusive are used. Any other value leaves the previous
            ' size in place and does not redraw.
            If tbResizeLeftPatch.Value <= 200 And tbResizeLeftPatch.Value >= 20 Then
                ' Width and height get the same slider value, so the patch always changes size in
                ' both directions together.
                newWidth2 = tbResizeLeftPatch.Value
                newHeight2 = tbResizeLeftPatch.Value
                scaleImage(originalLogo2, 2, SleevePatchLeftAngle)
                If DoNotLoad = False Then pbJersey.Invalidate()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each click moves the left patch rectangle by one pixel. Screen Y grows downward, so Up
    ''' decreases Y.
    ''' </summary>
    Private Sub btnNudgeLeftPatchUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNudgeLeftPatchUp.Click
        logoLocation2.Y -= 1
        If DoNotLoad = False Then pbJersey.Invalidate()
    End Sub

    Private Sub btnNudgeLeftPatchDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNudgeLeftPatchDown.Click
        logoLocation2.Y += 1
        If DoNotLoad = False Then pbJersey.Invalidate()
    End Sub

    Private Sub btnNudgeLeftPatchLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNudgeLeftPatchLeft.Click
        logoLocation2.X -= 1
        If DoNotLoad = False Then pbJersey.Invalidate()
    End Sub

    Private Sub btnNudgeLeftPatchRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNudgeLeftPatchRight.Click
        logoLocation2.X += 1
        If DoNotLoad = False Then pbJersey.Invalidate()
    End Sub
#End Region
#Region "Right Sleeve Patch"
    ''' <summary>
    ''' Mirrors the left patch checkbox for the right patch, using originalLogo3 and the Right
    ''' controls, with the same three enabled states.
    ''' </summary>
    Private Sub chkUseRightPatch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseRightPatch.CheckedChanged
        If chkUseRightPatch.Checked = True And (Not originalLogo3 Is Nothing) Then
            UseRightPatch = True
            btnSleevePatchRight.Enabled = True
            nudRightPatchAngle.Enabled = True
            tbResizeRightPatch.Enabled = True
            btnNudgeRightPatchUp.Enabled = True
            btnNudgeRightPatchDown.Enabled = True
            btnNudgeRightPatchLeft.Enabled = True
            btnNudgeRightPatchRight.Enabled = True
        Else
            If chkUseRightPatch.Checked = True And originalLogo3 Is Nothing Then
                UseRightPatch = True
                btnSleevePatchRight.Enabled = True
            Else
                UseRightPatch = False
                btnSleevePatchRight.Enabled = False
                nudRightPatchAngle.Enabled = False
                tbResizeRightPatch.Enabled = False
                btnNudgeRightPatchUp.Enabled = False
                btnNudgeRightPatchDown.Enabled = False
                btnNudgeRightPatchLeft.Enabled = False
                btnNudgeRightPatchRight.Enabled = False
            End If
        End If
        If DoNotLoad = False Then pbJersey.Invalidate()
    End Sub
    ''' <summary>
    ''' Mirrors the left patch load, with slot 3 and its own defaults: rectangle newX3, newY3,
    ''' bmpW3, bmpH3, angle 111 and size 60. The same DoNotLoad batching applies, and the old image
    ''' is disposed only after the new one loads.
    ''' </summary>
    Private Sub btnSleevePatchRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSleevePatchRight.Click
        OpenFileDialog1.Title = "Open Right Sleeve Patch"
        OpenFileDialog1.Filter = "Image Files (*.png,*.jpg,*.gif,*.bmp)|*.png;*.jpg;*.gif;*.bmp"
        OpenFileDialog1.InitialDirectory = ""
        OpenFileDialog1.FileName = ""
        Try
            If OpenFileDialog1.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                Dim oldLogo3 = originalLogo3
                originalLogo3 = Bitmap.FromFile(OpenFileDialog1.FileName)
                If oldLogo3 IsNot Nothing Then oldLogo3.Dispose()
                nudRightPatchAngle.Enabled = True
                tbResizeRightPatch.Enabled = True
                btnNudgeRightPatchUp.Enabled = True
                btnNudgeRightPatchDown.Enabled = True
                btnNudgeRightPatchLeft.Enabled = True
                btnNudgeRightPatchRight.Enabled = True
                logoLocation3.X = newX3
                logoLocation3.Y = newY3
                logoLocation3.Width = bmpW3
                logoLocation3.Height = bmpH3
                ' SleevePatchRightAngle is set before the angle control, so the explicit
                ' scaleImage call below uses 111 even if the control already showed 111 and raised
                ' no event.
                SleevePatchRightAngle = 111
                DoNotLoad = True
                nudRightPatchAngle.Value = 111
                tbResizeRightPatch.Value = 60
                scaleImage(originalLogo3, 3, SleevePatchRightAngle)
                DoNotLoad = False
                If DoNotLoad = False Then pbJersey.Invalidate()
            End If
        Catch ex As Exception
            KryptonMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Same wrap-around as the left angle handler: 360 becomes 0 and -1 becomes 359, and each is
    ''' applied by the nested ValueChanged call.
    ''' </summary>
    Private Sub nudRightPatchAngle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudRightPatchAngle.ValueChanged
        If FormIsLoaded = True And (Not originalLogo3 Is Nothing) Then
            If nudRightPatchAngle.Value > 359 Then
                nudRightPatchAngle.Value = 0
                Exit Sub
            End If
            If nudRightPatchAngle.Value < 0 Then
                nudRightPatchAngle.Value = 359
                Exit Sub
            End If
            SleevePatchRightAngle = nudRightPatchAngle.Value
            scaleImage(originalLogo3, 3, SleevePatchRightAngle)
            If DoNotLoad = False Then pbJersey.Invalidate()
        End If
    End Sub
    ''' <summary>
    ''' Same accepted range of 20 to 200 as the left slider; this one writes newWidth3 and
    ''' newHeight3 and rescales slot 3.
    ''' </summary>
    Private Sub tbResizeRightPatch_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbResizeRightPatch.ValueChanged
        If FormIsLoaded = True And (Not originalLogo3 Is Nothing) Then
            If tbResizeRightPatch.Value <= 200 And tbResizeRightPatch.Value >= 20 Then
                newWidth3 = tbResizeRightPatch.Value
                newHeight3 = tbResizeRightPatch.Value
                scaleImage(originalLogo3, 3, SleevePatchRightAngle)
                If DoNotLoad = False Then pbJersey.Invalidate()
            End If
        End If
    End Sub
    ''' <summary>
    ''' One-pixel moves of the right patch rectangle, with the same direction rules as the left
    ''' patch.
    ''' </summary>
    Private Sub btnNudgeRightPatchUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNudgeRightPatchUp.Click
        logoLocation3.Y -= 1
        If DoNotLoad = False Then pbJersey.Invalidate()
    End Sub

    Private Sub btnNudgeRightPatchDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNudgeRightPatchDown.Click
        logoLocation3.Y += 1
        If DoNotLoad = False Then pbJersey.Invalidate()
    End Sub

    Private Sub btnNudgeRightPatchLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNudgeRightPatchLeft.Click
        logoLocation3.X -= 1
        If DoNotLoad = False Then pbJersey.Invalidate()
    End Sub

    Private Sub btnNudgeRightPatchRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNudgeRightPatchRight.Click
        logoLocation3.X += 1
        If DoNotLoad = False Then pbJersey.Invalidate()
    End Sub

    ''' <summary>
    ''' Pressing a nudge button records which one is held and starts Timer1. A normal click still
    ''' moves the patch once through its Click handler.
    ''' </summary>
    Private Sub btnNudgeLeftPatchUP_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeLeftPatchUp.MouseDown
        nudgeButton = "NudgeLeftPatchUP"
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Releasing the mouse stops Timer1. All eight nudge buttons share Timer1 and nudgeButton, so
    ''' pressing a second button changes the direction and leaves the timer running.
    ''' </summary>
    Private Sub btnNudgeLeftPatchUP_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeLeftPatchUp.MouseUp
        Timer1.Enabled = False
    End Sub

    Private Sub btnNudgeLeftPatchDown_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeLeftPatchDown.MouseDown
        nudgeButton = "NudgeLeftPatchDown"
        Timer1.Enabled = True
    End Sub

    Private Sub btnNudgeLeftPatchDown_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeLeftPatchDown.MouseUp
        Timer1.Enabled = False
    End Sub

    Private Sub btnNudgeLeftPatchLeft_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeLeftPatchLeft.MouseDown
        nudgeButton = "NudgeLeftPatchLeft"
        Timer1.Enabled = True
    End Sub

    Private Sub btnNudgeLeftPatchLeft_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeLeftPatchLeft.MouseUp
        Timer1.Enabled = False
    End Sub

    Private Sub btnNudgeLeftPatchRight_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeLeftPatchRight.MouseDown
        nudgeButton = "NudgeLeftPatchRight"
        Timer1.Enabled = True
    End Sub

    Private Sub btnNudgeLeftPatchRight_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeLeftPatchRight.MouseUp
        Timer1.Enabled = False
    End Sub


    ''' <summary>
    ''' The right patch nudge buttons use the same press-and-hold pattern as the left ones, with
    ''' names starting "NudgeRightPatch".
    ''' </summary>
    Private Sub btnNudgeRightPatchUP_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeRightPatchUp.MouseDown
        nudgeButton = "NudgeRightPatchUP"
        Timer1.Enabled = True
    End Sub

    Private Sub btnNudgeRightPatchUP_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeRightPatchUp.MouseUp
        Timer1.Enabled = False
    End Sub


    Private Sub btnNudgeRightPatchDown_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeRightPatchDown.MouseDown
        nudgeButton = "NudgeRightPatchDown"
        Timer1.Enabled = True
    End Sub

    Private Sub btnNudgeRightPatchDown_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeRightPatchDown.MouseUp
        Timer1.Enabled = False
    End Sub


    Private Sub btnNudgeRightPatchLeft_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeRightPatchLeft.MouseDown
        nudgeButton = "NudgeRightPatchLeft"
        Timer1.Enabled = True
    End Sub

    Private Sub btnNudgeRightPatchLeft_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeRightPatchLeft.MouseUp
        Timer1.Enabled = False
    End Sub


    Private Sub btnNudgeRightPatchRight_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeRightPatchRight.MouseDown
        nudgeButton = "NudgeRightPatchRight"
        Timer1.Enabled = True
    End Sub

    Private Sub btnNudgeRightPatchRight_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeRightPatchRight.MouseUp
        Timer1.Enabled = False
    End Sub
#End Region

End Class
