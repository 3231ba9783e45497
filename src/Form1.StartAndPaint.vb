' Sets up the main form and draws the jersey preview. The Load handler builds the undo/redo
' manager, reads options and the layer order, and copies the form's control values into the design
' fields before the first repaint. The pbJersey Paint handler draws the picture in a fixed
' sequence: base first, then the layers listed in aPaintOrder, then shadows, shading, mask,
' watermark and profile picture on top. The checkbox handlers store FromImage and FromFont, then
' call SetFromImageControls or SetFromFontControls, which enable and select controls to match
' those flags and the noText, noText2 and noSwash states. Both setters raise DoNotLoad while they
' change controls, clear it afterwards and request a repaint.
Imports System.Xml
Imports ComponentFactory.Krypton.Toolkit
Imports System.Drawing.Imaging
Imports AutoUpdaterDotNET

Partial Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The manager receives the redo and undo buttons, and it must exist before anything later
        ' in Load can record a change.
        frmUndoRedoManager = New UndoRedoManager(Me, btnRedo, btnUndo)
        setDefaultSaveFolder()
        LoadPaintFactoryOrder()
        ' The factory order is loaded before the default order is read, and both must be ready
        ' before the copy below fills the working order.
        getDefaultLayerOrder()
        ' Copies exactly aPaintOrder.Length entries, so aPaintDefaultOrder must hold at least that
        ' many; later edits to aPaintOrder leave the default untouched.
        Array.Copy(aPaintDefaultOrder, aPaintOrder, aPaintOrder.Length)
        PaintOrderUsed = "Default"
        ToolStripStatusLabel3.Text = "Layer Order: " & PaintOrderUsed
        getOptions()
        ' The mark image is loaded only if the file exists in the working directory; otherwise
        ' jc_mark keeps whatever value it already had.
        If My.Computer.FileSystem.FileExists("jc_mark.png") Then jc_mark = Image.FromFile("jc_mark.png")
        ' Runs after getOptions, so the values it reads from the controls are the ones the options
        ' have already set.
        setStartValues()
        scaleImage(originalLogo1, 1, WordmarkAngle)
        pbLogo.Image = My.Resources.Jersey_Creator1
        ' Gives the inner TextBox of the Krypton text box the same tip as its wrapper, so hovering
        ' over the text area also shows it.
        ToolTip1.SetToolTip(txtSwashLetter.TextBox, ToolTip1.GetToolTip(txtSwashLetter))
        ' DoNotLoad is cleared only once setup is finished, the same raise-then-clear pattern the
        ' two control setters use around bulk control changes.
        DoNotLoad = False
        pbJersey.Invalidate()
    End Sub
    'Start values
    Private Sub setStartValues() 'The design takes what the form shows; the fonts and the swash font.
        selFontSize = 72
        ' Both text fonts start at the same size of 72 and take their family names from the font
        ' text boxes.
        selFont = New Font(txtSelectedFont.Text, selFontSize)
        selFont2 = New Font(txtSelectedFont2.Text, selFontSize)
        SwashFont = CustomFont.GetInstance(selFontSize, FontStyle.Regular)
        strText = txtText.Text : strText2 = txtText2.Text : strSwash = txtSwashLetter.Text
        ' Path codes 1 straight, 2 angled and 3 curved follow the order of the combo's items.
        selTextPath = cboTextPath.Items.IndexOf(cboTextPath.Text) + 1
        ' If the combo's text is not one of its items, IndexOf gives -1, so the path code becomes
        ' 0; that code matches no case in the Select blocks of SetFromFontControls, which then
        ' leave the sliders unchanged.
        selTextPath2 = cboTextPath2.Items.IndexOf(cboTextPath2.Text) + 1
        selTextAngle = nudAngle.Value : selTextAngle2 = nudAngle2.Value
        LetterSpacePercentage = nudLetterSpacing.Value : LetterSpacePercentage2 = nudLetterSpacing2.Value
        ' Part codes follow the order of each combo's items.
        selPinstripes = cboPinstripes.Items.IndexOf(cboPinstripes.Text) : selPiping = cboPiping.Items.IndexOf(cboPiping.Text)
        selV_Neck = cboV_Neck.Items.IndexOf(cboV_Neck.Text) : selSleeveStripes = cboSleeveStripes.Items.IndexOf(cboSleeveStripes.Text)
        selShoulders = cboShoulders.Items.IndexOf(cboShoulders.Text) : selSidePanels = cboSidePanels.Items.IndexOf(cboSidePanels.Text)
        selMisc = cboMiscellaneous.Items.IndexOf(cboMiscellaneous.Text) : selButtons = cboButtons.Items.IndexOf(cboButtons.Text)
        selShading = cboShading.Items.IndexOf(cboShading.Text) : selShadows = cboShadows.Items.IndexOf(cboShadows.Text)
        selTexture = cboTextures.Items.IndexOf(cboTextures.Text)
        selShadingLight = chkShadingLight.Checked : selShadingDark = chkShadingDark.Checked
        UseTexturesLight = chkTexturesLight.Checked : UseTexturesDark = chkTexturesDark.Checked
        UseShortSleeves = chkUseShortSleeves.Checked : UseProfilePic = chkUseProfilePic.Checked
        ' VB's / is floating-point division, so a track bar at 75 gives an opacity of 0.75 rather
        ' than being truncated to 0.
        imgOpacityLight = tbShadingLight.Value / 100 : imgOpacityDark = tbShadingDark.Value / 100
        TextureOpacityLight = tbTexturesLight.Value / 100 : TextureOpacityDark = tbTexturesDark.Value / 100
        ShadowOpacity = tbShadows.Value / 100 : ButtonsOpacity = tbButtons.Value / 100
    End Sub
    Private Sub Form1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Set in Shown rather than Load, so code that reads FormIsLoaded sees False for the whole
        ' of Form1_Load.
        FormIsLoaded = True
        Me.Cursor = Cursors.WaitCursor
        ' The update check runs only when AutoUpdateOn is set, and the wait cursor is shown only
        ' while the call runs.
        If AutoUpdateOn = True Then AutoUpdater.Start("https://updates.example/jersey_creator_cast.xml", False)
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only a close started by the user is confirmed; closes for other reasons, such as Windows
        ' shutting down, go ahead without a prompt.
        If e.CloseReason = CloseReason.UserClosing Then
            If ConfirmExit = True Then
                Dim r As Integer
                KryptonTaskDialog.WindowTitle = "Confirm Exit"
                KryptonTaskDialog.MainInstruction = "Exiting Jersey Creator"
                KryptonTaskDialog.Content = "Are you sure you want to exit?"

                KryptonTaskDialog.Icon = MessageBoxIcon.Question
                KryptonTaskDialog.CheckboxText = "Don't ask me this again."
                KryptonTaskDialog.CommonButtons = TaskDialogButtons.Yes Or TaskDialogButtons.No

                ' The dialog's DialogResult is kept as an Integer and compared with
                ' DialogResult.Yes below.
                r = KryptonTaskDialog.ShowDialog(Me)

                If r = DialogResult.Yes Then
                    ' The "don't ask again" box counts only when the user answers Yes; answering
                    ' No with the box ticked changes nothing.
                    If KryptonTaskDialog.CheckboxState = True Then
                        ConfirmExit = False
                        ' Passes the changed ConfirmExit to setOptions so later exits skip the
                        ' prompt.
                        setOptions()
                    End If
                Else
                    ' Cancelling keeps the form open, and Exit Sub leaves before the Dispose call
                    ' below.
                    e.Cancel = True
                    Exit Sub
                End If
                KryptonTaskDialog.Dispose()
            End If
        End If
    End Sub

    Private Sub pbJersey_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles pbJersey.Paint
        ' These quality settings apply to every layer drawn afterwards in this handler.
        e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        e.Graphics.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic


        '- - - - - - - - - - - Draw Base Layers - - - - - - - - - - - -
        DrawBaseFrontBack(e)
        '- - - - - - - - - - - Draw Ordered Paint Layers - - - - - - - - - - - - 
        For i = 0 To aPaintOrder.Count - 1
            ' Layers are drawn in list order, so a later entry covers an earlier one. A name that
            ' matches none of these strings is skipped without being drawn.
            Select Case aPaintOrder(i)
                Case "Base Sleeves"
                    DrawBaseSleeves(e)
                Case "Short Sleeves"
                    DrawShortSleeves(e)
                Case "Collar"
                    DrawCollar(e)
                Case "Extra Layer"
                    DrawExtraLayer(e)
                Case "Side Panels"
                    DrawSidePanels(e)
                Case "Shoulders"
                    DrawShoulders(e)
                Case "Pinstripes"
                    DrawPinstripes(e)
                Case "Piping"
                    DrawPiping(e)
                Case "V-Neck"
                    DrawVNeck(e)
                Case "Undershirt Sleeves"
                    DrawUndershirtSleeves(e)
                Case "Sleeve Stripes"
                    DrawSleeveStripes(e)
                Case "Miscellaneous"
                    DrawMiscellaneous(e)
                Case "Sleeve Patches"
                    DrawSleevePatches(e)
                Case "Logo"
                    DrawLogo(e)
                Case "Text 1"
                    DrawText(e)
                Case "Text 2"
                    DrawText2(e)
                Case "Buttons"
                    DrawButtons(e)
                Case "Textures"
                    DrawTextures(e)
            End Select
        Next

        '- - - - - - - - - - - Draw Jersey Shadows - - - - - - - - - - - - 
        DrawShadows(e)
        '- - - - - - - - - - - Draw Jersey Shading - - - - - - - - - - - - 
        DrawJerseyShading(e)
        '- - - - - - - - - - - Draw Jersey Mask - - - - - - - - - - - - 

        DrawJerseyMask(e)
        'Jersey Creator Watermark
        DrawWatermark(e)

        ' Drawn last, so the profile picture sits above the mask and the watermark.
        DrawProfilePic(e)

    End Sub

    Private Sub SetFromImageControls()
        ' Raised while slider and radio values are changed and cleared at the end, just before the
        ' repaint.
        DoNotLoad = True
        If FromImage = True Then
            Slider1.Enabled = True
            ' The slider shows the larger side of the scaled image; for example, a 300 by 200
            ' image gives 300.
            Slider1.Value = Math.Max(newWidth, newHeight)
            nudWordmarkAngle.Enabled = True
            rdoNudgeImage.Enabled = True
            rdoNudgeImage.Checked = True
            btnNudgeUp.Enabled = True
            btnNudgeDown.Enabled = True
            btnNudgeLeft.Enabled = True
            btnNudgeRight.Enabled = True
            btnNudgeCenter.Enabled = True
        Else
            Slider1.Enabled = False
            ' With image mode off the size slider resets to 0 and the image can no longer be
            ' chosen as the nudge target.
            Slider1.Value = 0
            nudWordmarkAngle.Enabled = False
            rdoNudgeImage.Enabled = False
            ' The nudge target moves to text 1 if it has text and its panel is expanded, otherwise
            ' to text 2 under the same test; if neither applies the selection is left as it was.
            If FromFont = True Then
                If noText = False And Header14.Collapsed = False Then
                    rdoNudgeText1.Checked = True
                ElseIf noText2 = False And Header15.Collapsed = False Then
                    rdoNudgeText2.Checked = True
                End If
            End If
            ' The nudge buttons are turned off only when there is nothing left to move: font mode
            ' is off or both texts are empty.
            If FromFont = False Or (noText = True And noText2 = True) Then
                btnNudgeUp.Enabled = False
                btnNudgeDown.Enabled = False
                btnNudgeLeft.Enabled = False
                btnNudgeRight.Enabled = False
                btnNudgeCenter.Enabled = False
            End If
        End If
        DoNotLoad = False
        pbJersey.Invalidate()
    End Sub

    ''' <summary>
    ''' Makes the text controls match FromFont, noText, noText2, noSwash and the text paths, and
    ''' chooses which color slot the color button edits (5 for font, 24 for font 2, 1 for
    ''' front/back) and which panel is expanded.
    ''' </summary>
    Private Sub SetFromFontControls()
        DoNotLoad = True
        If FromFont = True Then
            ' The text box stays enabled even when it is empty, so the user can type text back in.
            txtText.Enabled = True
            ' With no text in either field, the nudge target falls back to the image.
            If noText = True And noText2 = True Then
                rdoNudgeImage.Checked = True
            End If
            If noText = False Or noText2 = False And FromImage = False Then
                btnNudgeUp.Enabled = True
                btnNudgeDown.Enabled = True
                btnNudgeLeft.Enabled = True
                btnNudgeRight.Enabled = True
                btnNudgeCenter.Enabled = True
            End If
            ' Text 1 has content, so its font, outline, path and size controls are enabled.
            If noText = False Then
                Slider2.Enabled = True
                txtSelectedFont.Enabled = True
                btnFont.Enabled = True
                nudOutlineSize1.Enabled = True
                nudOutlineSize2.Enabled = True
                cboTextPath.Enabled = True
                If Header14.Collapsed = False Then
                    rdoNudgeText1.Checked = True
                Else
                    If noText2 = False And Header15.Collapsed = False Then
                        rdoNudgeText2.Checked = True
                    End If
                End If
                ' When only text 1 has content, its panel is expanded, the text 2 panel is
                ' collapsed, and the pin styles of the two header buttons are swapped to match.
                If noText2 = True Then
                    With Header14
                        .Collapsed = False
                    End With
                    With Header15
                        .Collapsed = True
                    End With
                    Me.ButtonSpecHeader14.Type = PaletteButtonSpecStyle.PinVertical
                    Me.ButtonSpecHeader15.Type = PaletteButtonSpecStyle.PinHorizontal
                    If noText = False Then rdoNudgeText1.Checked = True
                End If
                ' With the text 1 panel open, the color button is pointed at slot 5 and shows the
                ' current c5 color.
                If Header14.Collapsed = False Then
                    selColor = 5
                    KryptonContextMenuRadioButton5.Checked = True
                    KryptonContextMenuRadioButton5.Enabled = True
                    KryptonColorButton1.Text = "Font Color"
                    KryptonColorButton1.SelectedColor = c5
                    dbSelectColorItem.Text = "Font"
                End If
                ' An outline color is selectable only when its outline width is above zero; a
                ' width of 0 disables its menu item.
                If nudOutlineSize1.Value > 0 Then
                    KryptonContextMenuRadioButton6.Enabled = True
                Else
                    KryptonContextMenuRadioButton6.Enabled = False
                End If
                If nudOutlineSize2.Value > 0 Then
                    KryptonContextMenuRadioButton17.Enabled = True
                Else
                    KryptonContextMenuRadioButton17.Enabled = False
                End If
                ' Swash and letter spacing are offered only on paths 1 and 2 and only while
                ' noSwash is False; path 3 or any swash block turns them all off.
                If selTextPath < 3 And noSwash = False Then
                    chkUseSwash.Enabled = True
                    txtSwashLetter.Enabled = True
                    btnSwashesChart.Enabled = True
                    chkLockSwash.Enabled = True
                    nudLetterSpacing.Enabled = True
                Else
                    chkUseSwash.Enabled = False
                    txtSwashLetter.Enabled = False
                    btnSwashesChart.Enabled = False
                    chkLockSwash.Enabled = False
                    nudLetterSpacing.Enabled = False
                End If
                If cboTextPath.Text = "Angled" Then
                    nudAngle.Enabled = True
                End If
                ' The size slider takes the larger side of the size pair kept for the current
                ' path; for example, on path 2 with newWidth5 = 180 and newHeight5 = 240 it shows
                ' 240.
                Select Case selTextPath
                    Case Is = 1
                        Slider2.Value = Math.Max(newWidth4, newHeight4)
                    Case Is = 2
                        Slider2.Value = Math.Max(newWidth5, newHeight5)
                    Case Is = 3
                        Slider2.Value = Math.Max(newWidth6, newHeight6)
                End Select
                rdoNudgeText1.Enabled = True
            Else
                ' Text 1 is empty, so its controls are disabled and the color selection falls back
                ' to front/back, slot 1 with c1.
                Slider2.Enabled = False
                txtSelectedFont.Enabled = False
                btnFont.Enabled = False
                nudOutlineSize1.Enabled = False
                nudOutlineSize2.Enabled = False
                cboTextPath.Enabled = False
                KryptonContextMenuRadioButton5.Enabled = False
                KryptonContextMenuRadioButton6.Enabled = False
                KryptonContextMenuRadioButton17.Enabled = False
                KryptonContextMenuRadioButton1.Checked = True
                selColor = 1
                KryptonColorButton1.Text = "Front/Back Color"
                KryptonColorButton1.SelectedColor = c1
                dbSelectColorItem.Text = "Front/Back"
                chkUseSwash.Enabled = False
                txtSwashLetter.Enabled = False
                btnSwashesChart.Enabled = False
                chkLockSwash.Enabled = False
                nudLetterSpacing.Enabled = False
                nudAngle.Enabled = False
                rdoNudgeText1.Enabled = False
            End If

            ' As with the first text box, this stays enabled so text 2 can be typed even while it
            ' is empty.
            txtText2.Enabled = True
            If noText2 = False Then
                Slider3.Enabled = True
                txtSelectedFont2.Enabled = True
                btnFont2.Enabled = True
                nudOutlineSize1_2.Enabled = True
                nudOutlineSize2_2.Enabled = True
                cboTextPath2.Enabled = True
                KryptonContextMenuRadioButton24.Enabled = True
                ' If the text 1 panel is collapsed, the color button edits font 2, slot 24,
                ' instead.
                If Header14.Collapsed = True Then
                    selColor = 24
                    KryptonContextMenuRadioButton24.Checked = True
                    KryptonContextMenuRadioButton24.Enabled = True
                    KryptonColorButton1.Text = "Font 2 Color"
                    KryptonColorButton1.SelectedColor = c24
                    dbSelectColorItem.Text = "Font 2"
                End If
                ' When only text 2 has content, the panels and pin styles are the mirror image of
                ' the text-1-only case above, and the color button moves to slot 24.
                If noText = True Then
                    With Header14
                        .Collapsed = True
                    End With
                    With Header15
                        .Collapsed = False
                    End With
                    Me.ButtonSpecHeader14.Type = PaletteButtonSpecStyle.PinHorizontal
                    Me.ButtonSpecHeader15.Type = PaletteButtonSpecStyle.PinVertical
                    selColor = 24
                    KryptonContextMenuRadioButton24.Checked = True
                    KryptonContextMenuRadioButton24.Enabled = True
                    KryptonColorButton1.Text = "Font 2 Color"
                    KryptonColorButton1.SelectedColor = c24
                    dbSelectColorItem.Text = "Font 2"
                    If noText2 = False Then rdoNudgeText2.Checked = True
                End If
                ' Same rule as for text 1: each outline color item for text 2 is enabled only
                ' while its width is above zero.
                If nudOutlineSize1_2.Value > 0 Then
                    KryptonContextMenuRadioButton25.Enabled = True
                Else
                    KryptonContextMenuRadioButton25.Enabled = False
                End If
                If nudOutlineSize2_2.Value > 0 Then
                    KryptonContextMenuRadioButton26.Enabled = True
                Else
                    KryptonContextMenuRadioButton26.Enabled = False
                End If
                ' Letter spacing for text 2 follows the path alone, being enabled for paths 1 and
                ' 2; there is no swash check for text 2.
                If selTextPath2 < 3 Then
                    nudLetterSpacing2.Enabled = True
                Else
                    nudLetterSpacing2.Enabled = False
                End If
                If cboTextPath2.Text = "Angled" Then
                    nudAngle2.Enabled = True
                End If
                ' Same choice as for text 1, taken from the newWidth8 to newWidth10 and newHeight8
                ' to newHeight10 pairs.
                Select Case selTextPath2
                    Case Is = 1
                        Slider3.Value = Math.Max(newWidth8, newHeight8)
                    Case Is = 2
                        Slider3.Value = Math.Max(newWidth9, newHeight9)
                    Case Is = 3
                        Slider3.Value = Math.Max(newWidth10, newHeight10)
                End Select
                rdoNudgeText2.Enabled = True
            Else
                ' Text 2 is empty, so the color button returns to font, slot 5, if text 1 has
                ' content, and otherwise to front/back, slot 1.
                Slider3.Enabled = False
                txtSelectedFont2.Enabled = False
                btnFont2.Enabled = False
                nudOutlineSize1_2.Enabled = False
                nudOutlineSize2_2.Enabled = False
                cboTextPath2.Enabled = False
                KryptonContextMenuRadioButton24.Enabled = False
                KryptonContextMenuRadioButton25.Enabled = False
                KryptonContextMenuRadioButton26.Enabled = False
                KryptonContextMenuRadioButton1.Checked = True
                If noText = True Then
                    selColor = 1
                    KryptonColorButton1.Text = "Front/Back Color"
                    KryptonColorButton1.SelectedColor = c1
                    dbSelectColorItem.Text = "Front/Back"
                Else
                    selColor = 5
                    KryptonContextMenuRadioButton5.Checked = True
                    KryptonContextMenuRadioButton5.Enabled = True
                    KryptonColorButton1.Text = "Font Color"
                    KryptonColorButton1.SelectedColor = c5
                    dbSelectColorItem.Text = "Font"
                End If
                nudLetterSpacing2.Enabled = False
                nudAngle2.Enabled = False
                rdoNudgeText2.Enabled = False
            End If

        Else
            ' Font mode is off, so every text control is disabled, both size sliders are reset to
            ' 0 and the color button goes back to front/back.
            txtText.Enabled = False
            txtSelectedFont.Enabled = False
            btnFont.Enabled = False
            nudOutlineSize1.Enabled = False
            nudOutlineSize2.Enabled = False
            nudLetterSpacing.Enabled = False
            nudAngle.Enabled = False
            cboTextPath.Enabled = False
            selColor = 1
            KryptonContextMenuRadioButton1.Checked = True
            KryptonColorButton1.Text = "Front/Back Color"
            KryptonColorButton1.SelectedColor = c1
            dbSelectColorItem.Text = "Front/Back"
            KryptonContextMenuRadioButton5.Enabled = False
            KryptonContextMenuRadioButton6.Enabled = False
            KryptonContextMenuRadioButton17.Enabled = False
            KryptonContextMenuRadioButton24.Enabled = False
            KryptonContextMenuRadioButton25.Enabled = False
            KryptonContextMenuRadioButton26.Enabled = False
            chkUseSwash.Enabled = False
            txtSwashLetter.Enabled = False
            btnSwashesChart.Enabled = False
            chkLockSwash.Enabled = False
            Slider2.Enabled = False
            Slider2.Value = 0
            txtText2.Enabled = False
            txtSelectedFont2.Enabled = False
            btnFont2.Enabled = False
            nudOutlineSize1_2.Enabled = False
            nudOutlineSize2_2.Enabled = False
            nudLetterSpacing2.Enabled = False
            nudAngle2.Enabled = False
            cboTextPath2.Enabled = False
            selColor = 1
            KryptonContextMenuRadioButton1.Checked = True
            KryptonColorButton1.Text = "Front/Back Color"
            KryptonColorButton1.SelectedColor = c1
            dbSelectColorItem.Text = "Front/Back"
            KryptonContextMenuRadioButton24.Enabled = False
            KryptonContextMenuRadioButton25.Enabled = False
            KryptonContextMenuRadioButton26.Enabled = False
            Slider3.Enabled = False
            Slider3.Value = 0
            rdoNudgeText1.Enabled = False
            rdoNudgeText2.Enabled = False
            ' The image becomes the nudge target when it is on; without an image nothing can be
            ' nudged.
            If FromImage = True Then rdoNudgeImage.Checked = True
            If FromImage = False Then
                btnNudgeUp.Enabled = False
                btnNudgeDown.Enabled = False
                btnNudgeLeft.Enabled = False
                btnNudgeRight.Enabled = False
                btnNudgeCenter.Enabled = False
            End If
        End If
        ' A final check after both branches turns off nudging when there is no image and neither
        ' text has content.
        If FromImage = False And noText = True And noText2 = True Then
            btnNudgeUp.Enabled = False
            btnNudgeDown.Enabled = False
            btnNudgeLeft.Enabled = False
            btnNudgeRight.Enabled = False
            btnNudgeCenter.Enabled = False
        End If
        DoNotLoad = False
        pbJersey.Invalidate()
    End Sub
    ''' <summary>
    ''' Declared WithEvents so its events can be handled with Handles clauses; it is created in
    ''' Form1_Load.
    ''' </summary>
    Private WithEvents frmUndoRedoManager As UndoRedoManager

    ''' <summary>
    ''' Mirrors the checkbox into FromImage and then lets SetFromImageControls update the controls
    ''' and redraw.
    ''' </summary>
    Private Sub chkFromImage_CheckedChanged(sender As Object, e As EventArgs) Handles chkFromImage.CheckedChanged
        'enable or disable image controls
        If chkFromImage.Checked = True Then
            FromImage = True
        Else
            FromImage = False
        End If
        SetFromImageControls()

    End Sub

    ''' <summary>
    ''' Mirrors the checkbox into FromFont and then lets SetFromFontControls update the controls and
    ''' redraw.
    ''' </summary>
    Private Sub chkFromFont_CheckedChanged(sender As Object, e As EventArgs) Handles chkFromFont.CheckedChanged
        'enable or disable font controls
        If chkFromFont.Checked = True Then
            FromFont = True
        Else
            FromFont = False
        End If
        SetFromFontControls()

    End Sub

End Class
