' Turns the jersey editor's body-part controls into form-level flags, style numbers and opacity
' fractions, then calls pbJersey.Invalidate so the picture box repaints from those fields. The
' controls cover shading, shadows, textures, buttons, profile picture, extra layer, short sleeves
' and pinstripes. Combo-box handlers map the selected text to a number and enable only the
' sliders, checkboxes and text boxes that apply to that choice. Track-bar handlers store Value /
' 100 as an opacity and show it back as a percentage. Several handlers also move the active color
' slot selColor, retitle KryptonColorButton1, load the matching stored color and enable or check
' the matching context-menu radio button. FormIsLoaded gates most handlers during startup, and
' DoNotLoad, while True, holds back the repaint.
Partial Public Class Form1

    ''' <summary>
    ''' Maps the shading combo text to selShading: "None" is 0, "Shading 1" is 1 and "Shading 2" is
    ''' 2. Text that matches no case leaves selShading and every control untouched. Choosing a style
    ''' enables the light and dark checkboxes and re-derives the light and dark flags, sliders and
    ''' percentage boxes from each checkbox's current state, the same way the checkbox handlers do,
    ''' so going from "None" back to a style restores whatever was ticked.
    ''' </summary>
    Private Sub cboShading_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboShading.SelectedIndexChanged
        If FormIsLoaded Then
            ' While this is True, any handler in this file raised during the cases below skips its
            ' own Invalidate, leaving the repaint to the end of this handler.
            DoNotLoad = True
            Select Case cboShading.Text
                ' "None" only disables the light and dark controls. selShadingLight and
                ' selShadingDark keep their previous values, and the checkboxes keep their Checked
                ' state for when a style is chosen again.
                Case "None"
                    selShading = 0
                    chkShadingLight.Enabled = False
                    chkShadingDark.Enabled = False
                    txtOpacityPercentLight.Enabled = False
                    txtOpacityPercentDark.Enabled = False
                    tbShadingLight.Enabled = False
                    tbShadingDark.Enabled = False
                Case "Shading 1"
                    selShading = 1
                    chkShadingLight.Enabled = True
                    chkShadingDark.Enabled = True
                    ' Takes the light flag and the enablement of its slider and percentage box
                    ' from the checkbox's Checked state, so the slider can be used only while the
                    ' box is ticked.
                    If chkShadingLight.Checked = True Then
                        selShadingLight = True
                        txtOpacityPercentLight.Enabled = True
                        tbShadingLight.Enabled = True
                    Else
                        selShadingLight = False
                        txtOpacityPercentLight.Enabled = False
                        tbShadingLight.Enabled = False
                    End If
                    If chkShadingDark.Checked = True Then
                        selShadingDark = True
                        txtOpacityPercentDark.Enabled = True
                        tbShadingDark.Enabled = True
                    Else
                        selShadingDark = False
                        txtOpacityPercentDark.Enabled = False
                        tbShadingDark.Enabled = False
                    End If
                ' "Shading 2" repeats the "Shading 1" logic; only the stored style number differs.
                Case "Shading 2"
                    selShading = 2
                    chkShadingLight.Enabled = True
                    chkShadingDark.Enabled = True
                    If chkShadingLight.Checked = True Then
                        selShadingLight = True
                        txtOpacityPercentLight.Enabled = True
                        tbShadingLight.Enabled = True
                    Else
                        selShadingLight = False
                        txtOpacityPercentLight.Enabled = False
                        tbShadingLight.Enabled = False
                    End If
                    If chkShadingDark.Checked = True Then
                        selShadingDark = True
                        txtOpacityPercentDark.Enabled = True
                        tbShadingDark.Enabled = True
                    Else
                        selShadingDark = False
                        txtOpacityPercentDark.Enabled = False
                        tbShadingDark.Enabled = False
                    End If
            End Select
            ' Cleared before the test that follows, so this handler always reaches Invalidate once
            ' a shading selection has been processed.
            DoNotLoad = False
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the combo and slider handlers, this one has no FormIsLoaded guard. It updates
    ''' selShadingLight and the slider and box enablement even during startup, and only DoNotLoad
    ''' holds back the repaint.
    ''' </summary>
    Private Sub chkShadingLight_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkShadingLight.CheckedChanged
        If chkShadingLight.Checked = True Then
            selShadingLight = True
            txtOpacityPercentLight.Enabled = True
            tbShadingLight.Enabled = True
        Else
            selShadingLight = False
            txtOpacityPercentLight.Enabled = False
            tbShadingLight.Enabled = False
        End If
        If DoNotLoad = False Then
            pbJersey.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Dark counterpart of the light checkbox handler, also without a FormIsLoaded guard. It keeps
    ''' selShadingDark, tbShadingDark and txtOpacityPercentDark in step with the checkbox.
    ''' </summary>
    Private Sub chkShadingDark_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkShadingDark.CheckedChanged
        If chkShadingDark.Checked = True Then
            selShadingDark = True
            txtOpacityPercentDark.Enabled = True
            tbShadingDark.Enabled = True
        Else
            selShadingDark = False
            txtOpacityPercentDark.Enabled = False
            tbShadingDark.Enabled = False
        End If
        If DoNotLoad = False Then
            pbJersey.Invalidate()
        End If
    End Sub

    Private Sub tbShadingLight_ValueChanged(sender As System.Object, e As System.EventArgs) Handles tbShadingLight.ValueChanged
        If FormIsLoaded Then
            ' VB's / is floating division, so the slider position becomes a fraction that is then
            ' shown back as a percentage; for example, a Value of 50 gives imgOpacityLight 0.5 and
            ' the text "50%".
            imgOpacityLight = (tbShadingLight.Value / 100)
            txtOpacityPercentLight.Text = imgOpacityLight * 100 & "%"
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    Private Sub tbShadingDark_ValueChanged(sender As System.Object, e As System.EventArgs) Handles tbShadingDark.ValueChanged
        If FormIsLoaded Then
            ' Same conversion for the dark shading layer: a Value of 25 stores 0.25 in
            ' imgOpacityDark and shows "25%".
            imgOpacityDark = (tbShadingDark.Value / 100)
            txtOpacityPercentDark.Text = imgOpacityDark * 100 & "%"
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' "None" (0) disables the shadow slider and percentage box, and "Baggy" (1) enables them. Any
    ''' other text leaves selShadows and the controls as they were. Unlike the shading handler, this
    ''' one does not set DoNotLoad itself, so it repaints unless DoNotLoad is already True.
    ''' </summary>
    Private Sub cboShadows_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboShadows.SelectedIndexChanged
        If FormIsLoaded Then
            Select Case cboShadows.Text
                Case "None"
                    selShadows = 0
                    tbShadows.Enabled = False
                    txtOpacityPercentShadows.Enabled = False
                Case "Baggy"
                    selShadows = 1
                    tbShadows.Enabled = True
                    txtOpacityPercentShadows.Enabled = True
            End Select
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    Private Sub tbShadows_ValueChanged(sender As System.Object, e As System.EventArgs) Handles tbShadows.ValueChanged
        If FormIsLoaded Then
            ' ShadowOpacity holds the slider as a fraction: a Value of 75 becomes 0.75 and the box
            ' reads "75%".
            ShadowOpacity = (tbShadows.Value / 100)
            txtOpacityPercentShadows.Text = ShadowOpacity * 100 & "%"
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Sets selTexture from the combo text: "None" 0, "Cotton" 1, "Mesh" 2, "Seams" 3. Besides
    ''' enabling texture controls, each case picks the color slot the color button edits. The first
    ''' three go back to slot 1 (Front/Back, stored in c1) and disable and uncheck radio button 23.
    ''' "Seams" moves to slot 23, shows c23, and enables and checks radio button 23.
    ''' </summary>
    Private Sub cboTextures_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboTextures.SelectedIndexChanged
        If FormIsLoaded Then
            Select Case cboTextures.Text
                Case "None"
                    selTexture = 0
                    chkTexturesLight.Enabled = False
                    chkTexturesDark.Enabled = False
                    txtOpacityPercentTexturesLight.Enabled = False
                    txtOpacityPercentTexturesDark.Enabled = False
                    tbTexturesLight.Enabled = False
                    tbTexturesDark.Enabled = False
                    ' Resetting the color target keeps selColor, the button caption and color, the
                    ' drop-down text and the checked radio button all describing the same slot, so
                    ' none of them is left on the seams color once seams are off.
                    selColor = 1
                    KryptonColorButton1.Text = "Front/Back Color"
                    KryptonColorButton1.SelectedColor = c1
                    dbSelectColorItem.Text = "Front/Back"
                    ' Radio button 1 is checked before 23 is disabled and unchecked, so the menu
                    ' ends with the Front/Back item selected.
                    KryptonContextMenuRadioButton1.Checked = True
                    KryptonContextMenuRadioButton23.Enabled = False
                    KryptonContextMenuRadioButton23.Checked = False
                Case "Cotton"
                    selTexture = 1
                    chkTexturesLight.Enabled = True
                    chkTexturesDark.Enabled = True
                    ' "Cotton" re-derives UseTexturesLight and UseTexturesDark, along with their
                    ' slider and box enablement, from the checkboxes, mirroring the texture
                    ' checkbox handlers.
                    If chkTexturesLight.Checked = True Then
                        UseTexturesLight = True
                        txtOpacityPercentTexturesLight.Enabled = True
                        tbTexturesLight.Enabled = True
                    Else
                        UseTexturesLight = False
                        txtOpacityPercentTexturesLight.Enabled = False
                        tbTexturesLight.Enabled = False
                    End If
                    If chkTexturesDark.Checked = True Then
                        UseTexturesDark = True
                        txtOpacityPercentTexturesDark.Enabled = True
                        tbTexturesDark.Enabled = True
                    Else
                        UseTexturesDark = False
                        txtOpacityPercentTexturesDark.Enabled = False
                        tbTexturesDark.Enabled = False
                    End If
                    selColor = 1
                    KryptonColorButton1.Text = "Front/Back Color"
                    KryptonColorButton1.SelectedColor = c1
                    dbSelectColorItem.Text = "Front/Back"
                    KryptonContextMenuRadioButton1.Checked = True
                    KryptonContextMenuRadioButton23.Enabled = False
                    KryptonContextMenuRadioButton23.Checked = False
                ' "Mesh" is identical to "Cotton" apart from selTexture being 2.
                Case "Mesh"
                    selTexture = 2
                    chkTexturesLight.Enabled = True
                    chkTexturesDark.Enabled = True
                    If chkTexturesLight.Checked = True Then
                        UseTexturesLight = True
                        txtOpacityPercentTexturesLight.Enabled = True
                        tbTexturesLight.Enabled = True
                    Else
                        UseTexturesLight = False
                        txtOpacityPercentTexturesLight.Enabled = False
                        tbTexturesLight.Enabled = False
                    End If
                    If chkTexturesDark.Checked = True Then
                        UseTexturesDark = True
                        txtOpacityPercentTexturesDark.Enabled = True
                        tbTexturesDark.Enabled = True
                    Else
                        UseTexturesDark = False
                        txtOpacityPercentTexturesDark.Enabled = False
                        tbTexturesDark.Enabled = False
                    End If
                    selColor = 1
                    KryptonColorButton1.Text = "Front/Back Color"
                    KryptonColorButton1.SelectedColor = c1
                    dbSelectColorItem.Text = "Front/Back"
                    KryptonContextMenuRadioButton1.Checked = True
                    KryptonContextMenuRadioButton23.Enabled = False
                    KryptonContextMenuRadioButton23.Checked = False
                ' "Seams" leaves only the dark texture layer adjustable. The light checkbox,
                ' slider and box are disabled, but UseTexturesLight is not cleared and keeps
                ' whatever value it had.
                Case "Seams"
                    selTexture = 3
                    chkTexturesLight.Enabled = False
                    txtOpacityPercentTexturesLight.Enabled = False
                    tbTexturesLight.Enabled = False
                    chkTexturesDark.Enabled = True
                    If chkTexturesDark.Checked = True Then
                        UseTexturesDark = True
                        txtOpacityPercentTexturesDark.Enabled = True
                        tbTexturesDark.Enabled = True
                    Else
                        UseTexturesDark = False
                        txtOpacityPercentTexturesDark.Enabled = False
                        tbTexturesDark.Enabled = False
                    End If
                    ' Slot 23 becomes the active color, with c23 loaded into the color button and
                    ' the drop-down renamed to match. Radio button 1 is not touched here; only 23
                    ' is checked.
                    selColor = 23
                    KryptonColorButton1.Text = "Color Seams Color"
                    KryptonColorButton1.SelectedColor = c23
                    dbSelectColorItem.Text = "Color Seams"
                    KryptonContextMenuRadioButton23.Enabled = True
                    KryptonContextMenuRadioButton23.Checked = True
            End Select
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Like the shading checkboxes, the texture checkboxes have no FormIsLoaded guard. Each copies
    ''' its Checked state into its Use flag and into the enablement of the matching slider and
    ''' percentage box.
    ''' </summary>
    Private Sub chkTexturesLight_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkTexturesLight.CheckedChanged
        If chkTexturesLight.Checked = True Then
            UseTexturesLight = True
            txtOpacityPercentTexturesLight.Enabled = True
            tbTexturesLight.Enabled = True
        Else
            UseTexturesLight = False
            txtOpacityPercentTexturesLight.Enabled = False
            tbTexturesLight.Enabled = False
        End If
        If DoNotLoad = False Then
            pbJersey.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Dark texture counterpart; this is the only texture layer that "Seams" leaves adjustable.
    ''' </summary>
    Private Sub chkTexturesDark_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkTexturesDark.CheckedChanged
        If chkTexturesDark.Checked = True Then
            UseTexturesDark = True
            txtOpacityPercentTexturesDark.Enabled = True
            tbTexturesDark.Enabled = True
        Else
            UseTexturesDark = False
            txtOpacityPercentTexturesDark.Enabled = False
            tbTexturesDark.Enabled = False
        End If
        If DoNotLoad = False Then
            pbJersey.Invalidate()
        End If
    End Sub

    Private Sub tbTexturesLight_ValueChanged(sender As System.Object, e As System.EventArgs) Handles tbTexturesLight.ValueChanged
        If FormIsLoaded Then
            ' TextureOpacityLight stores the slider as a fraction: a Value of 100 gives 1 and the
            ' text "100%".
            TextureOpacityLight = (tbTexturesLight.Value / 100)
            txtOpacityPercentTexturesLight.Text = TextureOpacityLight * 100 & "%"
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    Private Sub tbTexturesDark_ValueChanged(sender As System.Object, e As System.EventArgs) Handles tbTexturesDark.ValueChanged
        If FormIsLoaded Then
            ' Dark texture opacity, scaled the same way: a Value of 0 stores 0 and shows "0%".
            TextureOpacityDark = (tbTexturesDark.Value / 100)
            txtOpacityPercentTexturesDark.Text = TextureOpacityDark * 100 & "%"
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets selButtons from the combo text: "None" 0, "With Gap 1" 1, "With Gap 2" 2, "Full Set" 3,
    ''' "Zipper" 4, "Colored Full" 5, "Colored Gap" 6. Only "None" disables the buttons opacity
    ''' slider and box. The two colored styles make slot 22 (c22) the active color and enable and
    ''' check radio button 22. The other styles reset to slot 1 (c1), check radio button 1, and
    ''' disable and uncheck radio button 22.
    ''' </summary>
    Private Sub cboButtons_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboButtons.SelectedIndexChanged
        If FormIsLoaded Then
            Select Case cboButtons.Text
                Case "None"
                    selButtons = 0
                    tbButtons.Enabled = False
                    txtOpacityPercentButtons.Enabled = False
                    selColor = 1
                    KryptonColorButton1.Text = "Front/Back Color"
                    KryptonColorButton1.SelectedColor = c1
                    dbSelectColorItem.Text = "Front/Back"
                    KryptonContextMenuRadioButton1.Checked = True
                    KryptonContextMenuRadioButton22.Enabled = False
                    KryptonContextMenuRadioButton22.Checked = False
                Case "With Gap 1"
                    selButtons = 1
                    tbButtons.Enabled = True
                    txtOpacityPercentButtons.Enabled = True
                    selColor = 1
                    KryptonColorButton1.Text = "Front/Back Color"
                    KryptonColorButton1.SelectedColor = c1
                    dbSelectColorItem.Text = "Front/Back"
                    KryptonContextMenuRadioButton1.Checked = True
                    KryptonContextMenuRadioButton22.Enabled = False
                    KryptonContextMenuRadioButton22.Checked = False
                Case "With Gap 2"
                    selButtons = 2
                    tbButtons.Enabled = True
                    txtOpacityPercentButtons.Enabled = True
                    selColor = 1
                    KryptonColorButton1.Text = "Front/Back Color"
                    KryptonColorButton1.SelectedColor = c1
                    dbSelectColorItem.Text = "Front/Back"
                    KryptonContextMenuRadioButton1.Checked = True
                    KryptonContextMenuRadioButton22.Enabled = False
                    KryptonContextMenuRadioButton22.Checked = False
                Case "Full Set"
                    selButtons = 3
                    tbButtons.Enabled = True
                    txtOpacityPercentButtons.Enabled = True
                    selColor = 1
                    KryptonColorButton1.Text = "Front/Back Color"
                    KryptonColorButton1.SelectedColor = c1
                    dbSelectColorItem.Text = "Front/Back"
                    KryptonContextMenuRadioButton1.Checked = True
                    KryptonContextMenuRadioButton22.Enabled = False
                    KryptonContextMenuRadioButton22.Checked = False
                Case "Zipper"
                    selButtons = 4
                    tbButtons.Enabled = True
                    txtOpacityPercentButtons.Enabled = True
                    selColor = 1
                    KryptonColorButton1.Text = "Front/Back Color"
                    KryptonColorButton1.SelectedColor = c1
                    dbSelectColorItem.Text = "Front/Back"
                    KryptonContextMenuRadioButton1.Checked = True
                    KryptonContextMenuRadioButton22.Enabled = False
                    KryptonContextMenuRadioButton22.Checked = False
                ' The colored styles are the only ones that expose the button color: selColor
                ' becomes 22, c22 goes on the color button and the drop-down is renamed to match.
                Case "Colored Full"
                    selButtons = 5
                    tbButtons.Enabled = True
                    txtOpacityPercentButtons.Enabled = True
                    selColor = 22
                    KryptonColorButton1.Text = "Color Buttons Color"
                    KryptonColorButton1.SelectedColor = c22
                    dbSelectColorItem.Text = "Color Buttons"
                    KryptonContextMenuRadioButton22.Enabled = True
                    KryptonContextMenuRadioButton22.Checked = True
                Case "Colored Gap"
                    selButtons = 6
                    tbButtons.Enabled = True
                    txtOpacityPercentButtons.Enabled = True
                    selColor = 22
                    KryptonColorButton1.Text = "Color Buttons Color"
                    KryptonColorButton1.SelectedColor = c22
                    dbSelectColorItem.Text = "Color Buttons"
                    KryptonContextMenuRadioButton22.Enabled = True
                    KryptonContextMenuRadioButton22.Checked = True
            End Select
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    Private Sub tbButtons_ValueChanged(sender As System.Object, e As System.EventArgs) Handles tbButtons.ValueChanged
        If FormIsLoaded Then
            ' ButtonsOpacity keeps the slider as a fraction: a Value of 50 stores 0.5 and shows
            ' "50%".
            ButtonsOpacity = (tbButtons.Value / 100)
            txtOpacityPercentButtons.Text = ButtonsOpacity * 100 & "%"
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets UseProfilePic from the checkbox and enables the import button only while the box is
    ''' ticked. Unticking only clears the flag and disables the button; it does not touch any
    ''' imported picture.
    ''' </summary>
    Private Sub chkUseProfilePic_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkUseProfilePic.CheckedChanged
        If FormIsLoaded Then
            If chkUseProfilePic.Checked = True Then
                UseProfilePic = True
                btnImportProfilePic.Enabled = True
            Else
                UseProfilePic = False
                btnImportProfilePic.Enabled = False
            End If
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for the extra layer: the flag, the import button and the txtExtraLayers box all
    ''' follow the checkbox.
    ''' </summary>
    Private Sub chkUseExtraLayer_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkUseExtraLayer.CheckedChanged
        If FormIsLoaded Then
            If chkUseExtraLayer.Checked = True Then
                UseExtraLayer = True
                btnImportLayer.Enabled = True
                txtExtraLayers.Enabled = True
            Else
                UseExtraLayer = False
                btnImportLayer.Enabled = False
                txtExtraLayers.Enabled = False
            End If
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ticking short sleeves makes slot 2 (c2) the active color and enables and checks radio button
    ''' 2. Unticking reverts to slot 1 (c1), checks radio button 1 and disables radio button 2, so
    ''' the sleeve color cannot be picked from the menu while sleeves are off.
    ''' </summary>
    Private Sub chkUseShortSleeves_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkUseShortSleeves.CheckedChanged
        If FormIsLoaded Then
            If chkUseShortSleeves.Checked Then
                UseShortSleeves = True
                selColor = 2
                KryptonColorButton1.Text = "Short Sleeves Color"
                KryptonColorButton1.SelectedColor = c2
                dbSelectColorItem.Text = "Short Sleeves"
                KryptonContextMenuRadioButton2.Enabled = True
                KryptonContextMenuRadioButton2.Checked = True
            Else
                UseShortSleeves = False
                selColor = 1
                KryptonColorButton1.Text = "Front/Back Color"
                KryptonColorButton1.SelectedColor = c1
                dbSelectColorItem.Text = "Front/Back"
                KryptonContextMenuRadioButton1.Checked = True
                KryptonContextMenuRadioButton2.Enabled = False
            End If
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets selPinstripes from the combo text: "None" 0, "Thin" 1, "Thick" 2, "Bi-Color" 3. Each
    ''' style enables only the radio buttons for the stripe colors it uses: 7 for thin (c7) and 12
    ''' for thick (c12). It then makes the first of them the active slot. "None" returns to slot 1
    ''' and disables both.
    ''' </summary>
    Private Sub cboPinstripes_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboPinstripes.SelectedIndexChanged
        If FormIsLoaded Then
            Select Case cboPinstripes.Text
                Case "None"
                    selPinstripes = 0
                    selColor = 1
                    KryptonColorButton1.Text = "Front/Back Color"
                    KryptonColorButton1.SelectedColor = c1
                    dbSelectColorItem.Text = "Front/Back"
                    KryptonContextMenuRadioButton1.Checked = True
                    KryptonContextMenuRadioButton7.Enabled = False
                    KryptonContextMenuRadioButton12.Enabled = False
                Case "Thin"
                    selPinstripes = 1
                    selColor = 7
                    KryptonColorButton1.Text = "Pinstripes (Thin) Color"
                    KryptonColorButton1.SelectedColor = c7
                    dbSelectColorItem.Text = "Pinstripes (Thin)"
                    KryptonContextMenuRadioButton7.Enabled = True
                    KryptonContextMenuRadioButton12.Enabled = False
                    KryptonContextMenuRadioButton7.Checked = True
                ' "Thick" is the only style that starts on slot 12, with c12 on the color button
                ' and only radio button 12 enabled.
                Case "Thick"
                    selPinstripes = 2
                    selColor = 12
                    KryptonColorButton1.Text = "Pinstripes (Thick) Color"
                    KryptonColorButton1.SelectedColor = c12
                    dbSelectColorItem.Text = "Pinstripes (Thick)"
                    KryptonContextMenuRadioButton7.Enabled = False
                    KryptonContextMenuRadioButton12.Enabled = True
                    KryptonContextMenuRadioButton12.Checked = True
                ' "Bi-Color" uses both stripe colors, so radio buttons 7 and 12 are both enabled.
                ' It starts on the thin color, slot 7, with c7 shown.
                Case "Bi-Color"
                    selPinstripes = 3
                    selColor = 7
                    KryptonColorButton1.Text = "Pinstripes (Thin) Color"
                    KryptonColorButton1.SelectedColor = c7
                    dbSelectColorItem.Text = "Pinstripes (Thin)"
                    KryptonContextMenuRadioButton7.Enabled = True
                    KryptonContextMenuRadioButton12.Enabled = True
                    KryptonContextMenuRadioButton7.Checked = True
            End Select
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

End Class
