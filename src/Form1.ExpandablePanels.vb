' Keeps two accordion groups of expandable panel headers in sync and turns each combo box choice
' into jersey selection state. One group is Header1, Header2, Header3 and Header8; the other is
' Header4, Header5, Header6, Header7, Header9, Header10 and Header13. Clicking a header expands
' it, collapses the rest of its group, and swaps pin icons so only the open header shows a
' vertical pin. The handler then reads that section's combo box text, stores a style index, and
' points the shared color controls at the matching color slot. Those controls are
' KryptonColorButton1, dbSelectColorItem and the numbered context-menu radio buttons.
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class Form1

#Region "Expandable Panels"

    ''' <summary>
    ''' Handles the buttons section. It touches only Header1, Header2, Header3 and Header8, so the
    ''' Header4 group keeps its own expanded panel. Only the two "Colored" styles redirect the
    ''' shared color controls, to slot 22. The other styles leave selColor and KryptonColorButton1
    ''' as they were, so the color button still edits whatever slot was picked before.
    ''' </summary>
    Private Sub Header8_Click(sender As Object, e As EventArgs) Handles Header8.Click
        ' Collapse every sibling before expanding Header8, so at most one panel in this group is
        ' open after the click.
        Header1.Collapsed = True
        Header2.Collapsed = True
        Header3.Collapsed = True
        Header8.Collapsed = False
        ' The pin icon tracks the expanded state. The open header gets PinVertical and every
        ' collapsed sibling gets PinHorizontal; the same convention holds in every handler below.
        ButtonSpecHeader1.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader2.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader3.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader8.Type = PaletteButtonSpecStyle.PinVertical
        ' The combo text is matched against the exact literals below. Text that matches no Case
        ' changes nothing further, so selButtons and the enabled state of the opacity controls
        ' keep their previous values.
        Select Case cboButtons.Text
            Case "None"
                ' Index 0 is the one style that disables the trackbar and the opacity percent box.
                ' Every other button style turns both back on.
                Jersey.selButtons = 0
                ' With no buttons drawn, opacity input is locked until a style with buttons is
                ' chosen again.
                tbButtons.Enabled = False
                txtOpacityPercentButtons.Enabled = False
                ' Radio button 22 is the menu entry for color slot 22. It is disabled and
                ' unchecked for every non-colored style, so the menu cannot target a color these
                ' styles do not use.
                KryptonContextMenuRadioButton22.Enabled = False
                KryptonContextMenuRadioButton22.Checked = False
            Case "With Gap 1"
                ' Indexes 1 to 4 follow the order of the plain styles in this Select. They differ
                ' only in the stored number; the control updates are identical.
                Jersey.selButtons = 1
                tbButtons.Enabled = True
                txtOpacityPercentButtons.Enabled = True
                KryptonContextMenuRadioButton22.Enabled = False
                KryptonContextMenuRadioButton22.Checked = False
            Case "With Gap 2"
                Jersey.selButtons = 2
                tbButtons.Enabled = True
                txtOpacityPercentButtons.Enabled = True
                KryptonContextMenuRadioButton22.Enabled = False
                KryptonContextMenuRadioButton22.Checked = False
            Case "Full Set"
                Jersey.selButtons = 3
                tbButtons.Enabled = True
                txtOpacityPercentButtons.Enabled = True
                KryptonContextMenuRadioButton22.Enabled = False
                KryptonContextMenuRadioButton22.Checked = False
            Case "Zipper"
                Jersey.selButtons = 4
                tbButtons.Enabled = True
                txtOpacityPercentButtons.Enabled = True
                KryptonContextMenuRadioButton22.Enabled = False
                KryptonContextMenuRadioButton22.Checked = False
            ' The two colored styles are the only cases here that change selColor. Slot 22 is
            ' used, matching radio button 22 and field c22.
            Case "Colored Full"
                Jersey.selButtons = 5
                tbButtons.Enabled = True
                txtOpacityPercentButtons.Enabled = True
                ' selColor, the color button caption and SelectedColor, the drop-down label and
                ' the checked radio button are all set together. This keeps every view of the
                ' current color slot pointing at slot 22.
                Jersey.selColor = 22
                KryptonColorButton1.Text = "Color Buttons Color"
                ' Loading c22 into the picker shows the color already stored for the buttons,
                ' instead of leaving the previous slot's color on display.
                KryptonColorButton1.SelectedColor = Jersey.c22
                dbSelectColorItem.Text = "Color Buttons"
                KryptonContextMenuRadioButton22.Enabled = True
                KryptonContextMenuRadioButton22.Checked = True
            Case "Colored Gap"
                ' Same control updates as "Colored Full". Only the stored index differs (6 instead
                ' of 5).
                Jersey.selButtons = 6
                tbButtons.Enabled = True
                txtOpacityPercentButtons.Enabled = True
                Jersey.selColor = 22
                KryptonColorButton1.Text = "Color Buttons Color"
                KryptonColorButton1.SelectedColor = Jersey.c22
                dbSelectColorItem.Text = "Color Buttons"
                KryptonContextMenuRadioButton22.Enabled = True
                KryptonContextMenuRadioButton22.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Handles the pinstripes section and makes Header4 the only open panel among Header4, Header5,
    ''' Header6, Header7, Header9, Header10 and Header13. Each pinstripe style enables exactly the
    ''' menu radio buttons for the color slots it uses and selects the first of them.
    ''' </summary>
    Private Sub Header4_Click(sender As Object, e As EventArgs) Handles Header4.Click
        ' Every handler in this group writes all seven Collapsed flags, not just the two that
        ' change. The result therefore does not depend on which panel was open before.
        Header4.Collapsed = False
        Header5.Collapsed = True
        Header6.Collapsed = True
        Header7.Collapsed = True
        Header9.Collapsed = True
        Header10.Collapsed = True
        Header13.Collapsed = True
        ' Header4 gets the vertical pin as the open panel; all six siblings are reset to
        ' horizontal.
        ButtonSpecHeader4.Type = PaletteButtonSpecStyle.PinVertical
        ButtonSpecHeader5.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader6.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader7.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader9.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader10.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader13.Type = PaletteButtonSpecStyle.PinHorizontal
        ' The pinstripe style index is the zero-based position of the text among these Cases.
        ' Unmatched text leaves selPinstripes and the color controls unchanged.
        Select Case cboPinstripes.Text
            Case "None"
                ' With no pinstripes, the color controls fall back to slot 1 (front/back).
                Jersey.selPinstripes = 0
                Jersey.selColor = 1
                KryptonColorButton1.Text = "Front/Back Color"
                KryptonColorButton1.SelectedColor = Jersey.c1
                dbSelectColorItem.Text = "Front/Back"
                ' Radio button 1 is checked here, and both pinstripe radio buttons (7 and 12) are
                ' disabled, since neither stripe color is drawn.
                KryptonContextMenuRadioButton1.Checked = True
                KryptonContextMenuRadioButton7.Enabled = False
                KryptonContextMenuRadioButton12.Enabled = False
            Case "Thin"
                ' Thin stripes use slot 7, so only radio button 7 is enabled. For example,
                ' choosing "Thin" gives selPinstripes 1, selColor 7, and loads c7 into the picker.
                Jersey.selPinstripes = 1
                Jersey.selColor = 7
                KryptonColorButton1.Text = "Pinstripes (Thin) Color"
                KryptonColorButton1.SelectedColor = Jersey.c7
                dbSelectColorItem.Text = "Pinstripes (Thin)"
                KryptonContextMenuRadioButton7.Enabled = True
                KryptonContextMenuRadioButton12.Enabled = False
                KryptonContextMenuRadioButton7.Checked = True
            Case "Thick"
                ' Thick stripes use slot 12 instead. Radio button 7 is disabled and 12 is enabled
                ' and checked.
                Jersey.selPinstripes = 2
                Jersey.selColor = 12
                KryptonColorButton1.Text = "Pinstripes (Thick) Color"
                KryptonColorButton1.SelectedColor = Jersey.c12
                dbSelectColorItem.Text = "Pinstripes (Thick)"
                KryptonContextMenuRadioButton7.Enabled = False
                KryptonContextMenuRadioButton12.Enabled = True
                KryptonContextMenuRadioButton12.Checked = True
            Case "Bi-Color"
                ' Bi-color draws both stripe widths, so radio buttons 7 and 12 are both enabled.
                ' The thin color (slot 7) is preselected; the user can switch to 12 from the menu.
                Jersey.selPinstripes = 3
                Jersey.selColor = 7
                KryptonColorButton1.Text = "Pinstripes (Thin) Color"
                KryptonColorButton1.SelectedColor = Jersey.c7
                dbSelectColorItem.Text = "Pinstripes (Thin)"
                KryptonContextMenuRadioButton7.Enabled = True
                KryptonContextMenuRadioButton12.Enabled = True
                KryptonContextMenuRadioButton7.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Handles the piping section in the same accordion group, expanding Header5 and collapsing the
    ''' other six. Piping styles map onto two color slots: 2px variants use slot 8, 4px variants use
    ''' slot 9, and bi-color variants enable both while starting on slot 8.
    ''' </summary>
    Private Sub Header5_Click(sender As Object, e As EventArgs) Handles Header5.Click
        Header4.Collapsed = True
        Header5.Collapsed = False
        Header6.Collapsed = True
        Header7.Collapsed = True
        Header9.Collapsed = True
        Header10.Collapsed = True
        Header13.Collapsed = True
        ButtonSpecHeader4.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader5.Type = PaletteButtonSpecStyle.PinVertical
        ButtonSpecHeader6.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader7.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader9.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader10.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader13.Type = PaletteButtonSpecStyle.PinHorizontal
        ' selPiping takes values 0 to 10 in the order of these Cases. Unmatched text leaves the
        ' previous piping state in place.
        Select Case cboPiping.Text
            Case "None"
                ' No piping: fall back to slot 1 (front/back) and disable both piping radio
                ' buttons (8 and 9).
                Jersey.selPiping = 0
                Jersey.selColor = 1
                KryptonColorButton1.Text = "Front/Back Color"
                KryptonColorButton1.SelectedColor = Jersey.c1
                dbSelectColorItem.Text = "Front/Back"
                KryptonContextMenuRadioButton8.Enabled = False
                KryptonContextMenuRadioButton9.Enabled = False
                KryptonContextMenuRadioButton1.Checked = True
            Case "Single 2px"
                ' A 2px line uses Piping Color 1 (slot 8). Radio button 9 stays disabled because
                ' the second color is unused.
                Jersey.selPiping = 1
                Jersey.selColor = 8
                KryptonColorButton1.Text = "Piping Color 1"
                KryptonColorButton1.SelectedColor = Jersey.c8
                dbSelectColorItem.Text = "Piping Color 1"
                KryptonContextMenuRadioButton8.Enabled = True
                KryptonContextMenuRadioButton9.Enabled = False
                KryptonContextMenuRadioButton8.Checked = True
            Case "Single 4px"
                ' A 4px line uses Piping Color 2 (slot 9), the mirror image of the 2px case.
                Jersey.selPiping = 2
                Jersey.selColor = 9
                KryptonColorButton1.Text = "Piping Color 2"
                KryptonColorButton1.SelectedColor = Jersey.c9
                dbSelectColorItem.Text = "Piping Color 2"
                KryptonContextMenuRadioButton8.Enabled = False
                KryptonContextMenuRadioButton9.Enabled = True
                KryptonContextMenuRadioButton9.Checked = True
            Case "Single Bi-Color"
                ' Bi-color piping needs both slots, so radio buttons 8 and 9 are enabled with slot
                ' 8 checked first.
                Jersey.selPiping = 3
                Jersey.selColor = 8
                KryptonColorButton1.Text = "Piping Color 1"
                KryptonColorButton1.SelectedColor = Jersey.c8
                dbSelectColorItem.Text = "Piping Color 1"
                KryptonContextMenuRadioButton8.Enabled = True
                KryptonContextMenuRadioButton9.Enabled = True
                KryptonContextMenuRadioButton8.Checked = True
            Case "Double #1 2px"
                ' Double #1 repeats the Single triple with indexes 4 to 6. Each width keeps the
                ' same slot: 2px uses 8, 4px uses 9, Bi-Color enables both.
                Jersey.selPiping = 4
                Jersey.selColor = 8
                KryptonColorButton1.Text = "Piping Color 1"
                KryptonColorButton1.SelectedColor = Jersey.c8
                dbSelectColorItem.Text = "Piping Color 1"
                KryptonContextMenuRadioButton8.Enabled = True
                KryptonContextMenuRadioButton9.Enabled = False
                KryptonContextMenuRadioButton8.Checked = True
            Case "Double #1 4px"
                Jersey.selPiping = 5
                Jersey.selColor = 9
                KryptonColorButton1.Text = "Piping Color 2"
                KryptonColorButton1.SelectedColor = Jersey.c9
                dbSelectColorItem.Text = "Piping Color 2"
                KryptonContextMenuRadioButton8.Enabled = False
                KryptonContextMenuRadioButton9.Enabled = True
                KryptonContextMenuRadioButton9.Checked = True
            Case "Double #1 Bi-Color"
                Jersey.selPiping = 6
                Jersey.selColor = 8
                KryptonColorButton1.Text = "Piping Color 1"
                KryptonColorButton1.SelectedColor = Jersey.c8
                dbSelectColorItem.Text = "Piping Color 1"
                KryptonContextMenuRadioButton8.Enabled = True
                KryptonContextMenuRadioButton9.Enabled = True
                KryptonContextMenuRadioButton8.Checked = True
            Case "Double #2 2px"
                ' Double #2 repeats the triple again with indexes 7 to 9 and the same slot
                ' choices.
                Jersey.selPiping = 7
                Jersey.selColor = 8
                KryptonColorButton1.Text = "Piping Color 1"
                KryptonColorButton1.SelectedColor = Jersey.c8
                dbSelectColorItem.Text = "Piping Color 1"
                KryptonContextMenuRadioButton8.Enabled = True
                KryptonContextMenuRadioButton9.Enabled = False
                KryptonContextMenuRadioButton8.Checked = True
            Case "Double #2 4px"
                Jersey.selPiping = 8
                Jersey.selColor = 9
                KryptonColorButton1.Text = "Piping Color 2"
                KryptonColorButton1.SelectedColor = Jersey.c9
                dbSelectColorItem.Text = "Piping Color 2"
                KryptonContextMenuRadioButton8.Enabled = False
                KryptonContextMenuRadioButton9.Enabled = True
                KryptonContextMenuRadioButton9.Checked = True
            Case "Double #2 Bi-Color"
                Jersey.selPiping = 9
                Jersey.selColor = 8
                KryptonColorButton1.Text = "Piping Color 1"
                KryptonColorButton1.SelectedColor = Jersey.c8
                dbSelectColorItem.Text = "Piping Color 1"
                KryptonContextMenuRadioButton8.Enabled = True
                KryptonContextMenuRadioButton9.Enabled = True
                KryptonContextMenuRadioButton8.Checked = True
            Case "Double #3"
                ' "Double #3" has no width variants. It enables both piping colors, starting on
                ' slot 8, like the bi-color cases.
                Jersey.selPiping = 10
                Jersey.selColor = 8
                KryptonColorButton1.Text = "Piping Color 1"
                KryptonColorButton1.SelectedColor = Jersey.c8
                dbSelectColorItem.Text = "Piping Color 1"
                KryptonContextMenuRadioButton8.Enabled = True
                KryptonContextMenuRadioButton9.Enabled = True
                KryptonContextMenuRadioButton8.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Handles the V-neck section, expanding Header6 within the seven-header group. The thin trim
    ''' color is slot 13 and the thick one slot 14. Each style enables only the radio buttons for
    ''' the trims it draws.
    ''' </summary>
    Private Sub Header6_Click(sender As Object, e As EventArgs) Handles Header6.Click
        Header4.Collapsed = True
        Header5.Collapsed = True
        Header6.Collapsed = False
        Header7.Collapsed = True
        Header9.Collapsed = True
        Header10.Collapsed = True
        Header13.Collapsed = True
        ButtonSpecHeader4.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader5.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader6.Type = PaletteButtonSpecStyle.PinVertical
        ButtonSpecHeader7.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader9.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader10.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader13.Type = PaletteButtonSpecStyle.PinHorizontal
        ' Index values 0 to 6 follow the order of these Cases. Unmatched text skips every color
        ' update below.
        Select Case cboV_Neck.Text
            Case "None"
                ' No V-neck trim: reset to slot 1 and disable radio buttons 13 and 14.
                Jersey.selV_Neck = 0
                Jersey.selColor = 1
                KryptonColorButton1.Text = "Front/Back Color"
                KryptonColorButton1.SelectedColor = Jersey.c1
                dbSelectColorItem.Text = "Front/Back"
                KryptonContextMenuRadioButton1.Checked = True
                KryptonContextMenuRadioButton13.Enabled = False
                KryptonContextMenuRadioButton14.Enabled = False
            Case "Thin"
                ' Thin trim uses slot 13 only. For example, "Thin" gives selV_Neck 1 and selColor
                ' 13, and loads c13 into the color button.
                Jersey.selV_Neck = 1
                Jersey.selColor = 13
                KryptonColorButton1.Text = "V-Neck (Thin) Color"
                KryptonColorButton1.SelectedColor = Jersey.c13
                dbSelectColorItem.Text = "V-Neck (Thin)"
                KryptonContextMenuRadioButton13.Enabled = True
                KryptonContextMenuRadioButton14.Enabled = False
                KryptonContextMenuRadioButton13.Checked = True
            Case "Thick"
                ' Thick trim switches to slot 14 and disables radio button 13.
                Jersey.selV_Neck = 2
                Jersey.selColor = 14
                KryptonColorButton1.Text = "V-Neck (Thick) Color"
                KryptonColorButton1.SelectedColor = Jersey.c14
                dbSelectColorItem.Text = "V-Neck (Thick)"
                KryptonContextMenuRadioButton13.Enabled = False
                KryptonContextMenuRadioButton14.Enabled = True
                KryptonContextMenuRadioButton14.Checked = True
            Case "Bi-Color"
                ' Bi-color enables both trim slots and starts the color button on the thin one
                ' (13).
                Jersey.selV_Neck = 3
                Jersey.selColor = 13
                KryptonColorButton1.Text = "V-Neck (Thin) Color"
                KryptonColorButton1.SelectedColor = Jersey.c13
                dbSelectColorItem.Text = "V-Neck (Thin)"
                KryptonContextMenuRadioButton13.Enabled = True
                KryptonContextMenuRadioButton14.Enabled = True
                KryptonContextMenuRadioButton13.Checked = True
            Case "Broken (Thin)"
                ' The broken styles (indexes 4 to 6) repeat the thin / thick / bi-color slot
                ' choices of indexes 1 to 3 exactly.
                Jersey.selV_Neck = 4
                Jersey.selColor = 13
                KryptonColorButton1.Text = "V-Neck (Thin) Color"
                KryptonColorButton1.SelectedColor = Jersey.c13
                dbSelectColorItem.Text = "V-Neck (Thin)"
                KryptonContextMenuRadioButton13.Enabled = True
                KryptonContextMenuRadioButton14.Enabled = False
                KryptonContextMenuRadioButton13.Checked = True
            Case "Broken (Thick)"
                Jersey.selV_Neck = 5
                Jersey.selColor = 14
                KryptonColorButton1.Text = "V-Neck (Thick) Color"
                KryptonColorButton1.SelectedColor = Jersey.c14
                dbSelectColorItem.Text = "V-Neck (Thick)"
                KryptonContextMenuRadioButton13.Enabled = False
                KryptonContextMenuRadioButton14.Enabled = True
                KryptonContextMenuRadioButton14.Checked = True
            Case "Broken (Bi-Color)"
                Jersey.selV_Neck = 6
                Jersey.selColor = 13
                KryptonColorButton1.Text = "V-Neck (Thin) Color"
                KryptonColorButton1.SelectedColor = Jersey.c13
                dbSelectColorItem.Text = "V-Neck (Thin)"
                KryptonContextMenuRadioButton13.Enabled = True
                KryptonContextMenuRadioButton14.Enabled = True
                KryptonContextMenuRadioButton13.Checked = True
        End Select
    End Sub


    ''' <summary>
    ''' Handles the sleeve stripes section, expanding Header7. It maps twenty-two stripe styles onto
    ''' slots 10 and 11, plus slot 18 for TriColor only. Unlike the earlier handlers, it uses
    ''' unqualified names (selSleeveStripes, selColor, c10 and so on) rather than the Jersey prefix.
    ''' </summary>
    Private Sub Header7_Click(sender As Object, e As EventArgs) Handles Header7.Click
        '' Expandable Panel Headers
        Header4.Collapsed = True
        Header5.Collapsed = True
        Header6.Collapsed = True
        Header7.Collapsed = False
        Header9.Collapsed = True
        Header10.Collapsed = True
        Header13.Collapsed = True

        '' Button Images
        ButtonSpecHeader4.Type = PaletteButtonSpecStyle.PinHorizontal
        ' Only ButtonSpecHeader7 gets the vertical pin, marking the panel just expanded.
        ButtonSpecHeader5.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader6.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader7.Type = PaletteButtonSpecStyle.PinVertical
        ButtonSpecHeader9.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader10.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader13.Type = PaletteButtonSpecStyle.PinHorizontal

        '' Option Buttons
        Select Case cboSleeveStripes.Text
            ' Stripe-free sleeves fall back to slot 1. All three sleeve radio buttons (10, 11 and
            ' 18) are disabled.
            Case "None"
                selSleeveStripes = 0
                selColor = 1 '' Color Button = Front/Back
                KryptonColorButton1.Text = "Front/Back Color"
                KryptonColorButton1.SelectedColor = c1
                dbSelectColorItem.Text = "Front/Back"
                KryptonContextMenuRadioButton10.Enabled = False
                KryptonContextMenuRadioButton11.Enabled = False
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton1.Checked = True
            Case "Single 1 2px"
                ' After "None", styles come in triples of 2px, 4px and Bi-Color. Single n 2px
                ' therefore has index 3(n-1)+1, with 4px one more and Bi-Color two more. For
                ' example, "Single 3 2px" gives 3*2+1 = 7.
                selSleeveStripes = 1
                selColor = 10 '' Color Button = Sleeve Stripes 1
                KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                KryptonColorButton1.SelectedColor = c10
                dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                KryptonContextMenuRadioButton10.Enabled = True
                KryptonContextMenuRadioButton11.Enabled = False
                ' Radio button 18 is disabled in every case except "TriColor", because only that
                ' style uses a third sleeve color.
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton10.Checked = True
            Case "Single 1 4px"
                ' Every 4px style selects slot 11 (Sleeve Stripes Color 2) and leaves radio button
                ' 10 disabled.
                selSleeveStripes = 2
                selColor = 11
                KryptonColorButton1.Text = "Sleeve Stripes Color 2"
                KryptonColorButton1.SelectedColor = c11
                dbSelectColorItem.Text = "Sleeve Stripes Color 2"
                KryptonContextMenuRadioButton10.Enabled = False
                KryptonContextMenuRadioButton11.Enabled = True
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton11.Checked = True
            Case "Single 1 Bi-Color"
                ' Every Bi-Color style enables radio buttons 10 and 11 and starts on slot 10.
                selSleeveStripes = 3
                selColor = 10
                KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                KryptonColorButton1.SelectedColor = c10
                dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                KryptonContextMenuRadioButton10.Enabled = True
                KryptonContextMenuRadioButton11.Enabled = True
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton10.Checked = True
            Case "Single 2 2px"
                selSleeveStripes = 4
                selColor = 10
                KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                KryptonColorButton1.SelectedColor = c10
                dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                KryptonContextMenuRadioButton10.Enabled = True
                KryptonContextMenuRadioButton11.Enabled = False
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton10.Checked = True
            Case "Single 2 4px"
                selSleeveStripes = 5
                selColor = 11
                KryptonColorButton1.Text = "Sleeve Stripes Color 2"
                KryptonColorButton1.SelectedColor = c11
                dbSelectColorItem.Text = "Sleeve Stripes Color 2"
                KryptonContextMenuRadioButton10.Enabled = False
                KryptonContextMenuRadioButton11.Enabled = True
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton11.Checked = True
            Case "Single 2 Bi-Color"
                selSleeveStripes = 6
                selColor = 10
                KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                KryptonColorButton1.SelectedColor = c10
                dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                KryptonContextMenuRadioButton10.Enabled = True
                KryptonContextMenuRadioButton11.Enabled = True
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton10.Checked = True
            Case "Single 3 2px"
                selSleeveStripes = 7
                selColor = 10
                KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                KryptonColorButton1.SelectedColor = c10
                dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                KryptonContextMenuRadioButton10.Enabled = True
                KryptonContextMenuRadioButton11.Enabled = False
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton10.Checked = True
            Case "Single 3 4px"
                ' Worked example of the index rule: "Single 3 4px" is 3*(3-1)+2 = 8, and as a 4px
                ' style it uses slot 11.
                selSleeveStripes = 8
                selColor = 11
                KryptonColorButton1.Text = "Sleeve Stripes Color 2"
                KryptonColorButton1.SelectedColor = c11
                dbSelectColorItem.Text = "Sleeve Stripes Color 2"
                KryptonContextMenuRadioButton10.Enabled = False
                KryptonContextMenuRadioButton11.Enabled = True
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton11.Checked = True
            Case "Single 3 Bi-Color"
                selSleeveStripes = 9
                selColor = 10
                KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                KryptonColorButton1.SelectedColor = c10
                dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                KryptonContextMenuRadioButton10.Enabled = True
                KryptonContextMenuRadioButton11.Enabled = True
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton10.Checked = True
            Case "Single 4 2px"
                selSleeveStripes = 10
                selColor = 10
                KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                KryptonColorButton1.SelectedColor = c10
                dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                KryptonContextMenuRadioButton10.Enabled = True
                KryptonContextMenuRadioButton11.Enabled = False
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton10.Checked = True
            Case "Single 4 4px"
                selSleeveStripes = 11
                selColor = 11
                KryptonColorButton1.Text = "Sleeve Stripes Color 2"
                KryptonColorButton1.SelectedColor = c11
                dbSelectColorItem.Text = "Sleeve Stripes Color 2"
                KryptonContextMenuRadioButton10.Enabled = False
                KryptonContextMenuRadioButton11.Enabled = True
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton11.Checked = True
            Case "Single 4 Bi-Color"
                selSleeveStripes = 12
                selColor = 10
                KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                KryptonColorButton1.SelectedColor = c10
                dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                KryptonContextMenuRadioButton10.Enabled = True
                KryptonContextMenuRadioButton11.Enabled = True
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton10.Checked = True
            Case "Double 1 2px"
                ' The Double triples continue the numbering: Double 1 is 13 to 15 and Double 2 is
                ' 16 to 18, with the same 2px / 4px / Bi-Color slot rule.
                selSleeveStripes = 13
                selColor = 10
                KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                KryptonColorButton1.SelectedColor = c10
                dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                KryptonContextMenuRadioButton10.Enabled = True
                KryptonContextMenuRadioButton11.Enabled = False
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton10.Checked = True
            Case "Double 1 4px"
                selSleeveStripes = 14
                selColor = 11
                KryptonColorButton1.Text = "Sleeve Stripes Color 2"
                KryptonColorButton1.SelectedColor = c11
                dbSelectColorItem.Text = "Sleeve Stripes Color 2"
                KryptonContextMenuRadioButton10.Enabled = False
                KryptonContextMenuRadioButton11.Enabled = True
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton11.Checked = True
            Case "Double 1 Bi-Color"
                selSleeveStripes = 15
                selColor = 10
                KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                KryptonColorButton1.SelectedColor = c10
                dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                KryptonContextMenuRadioButton10.Enabled = True
                KryptonContextMenuRadioButton11.Enabled = True
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton10.Checked = True
            Case "Double 2 2px"
                selSleeveStripes = 16
                selColor = 10
                KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                KryptonColorButton1.SelectedColor = c10
                dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                KryptonContextMenuRadioButton10.Enabled = True
                KryptonContextMenuRadioButton11.Enabled = False
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton10.Checked = True
            Case "Double 2 4px"
                selSleeveStripes = 17
                selColor = 11
                KryptonColorButton1.Text = "Sleeve Stripes Color 2"
                KryptonColorButton1.SelectedColor = c11
                dbSelectColorItem.Text = "Sleeve Stripes Color 2"
                KryptonContextMenuRadioButton10.Enabled = False
                KryptonContextMenuRadioButton11.Enabled = True
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton11.Checked = True
            Case "Double 2 Bi-Color"
                selSleeveStripes = 18
                selColor = 10
                KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                KryptonColorButton1.SelectedColor = c10
                dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                KryptonContextMenuRadioButton10.Enabled = True
                KryptonContextMenuRadioButton11.Enabled = True
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton10.Checked = True
            Case "Thick 6px"
                ' Thick 6px and Thick 12px take indexes 19 and 20 and follow the same rule as 2px
                ' and 4px. 6px uses slot 10 and 12px uses slot 11.
                selSleeveStripes = 19
                selColor = 10
                KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                KryptonColorButton1.SelectedColor = c10
                dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                KryptonContextMenuRadioButton10.Enabled = True
                KryptonContextMenuRadioButton11.Enabled = False
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton10.Checked = True
            Case "Thick 12px"
                selSleeveStripes = 20
                selColor = 11
                KryptonColorButton1.Text = "Sleeve Stripes Color 2"
                KryptonColorButton1.SelectedColor = c11
                dbSelectColorItem.Text = "Sleeve Stripes Color 2"
                KryptonContextMenuRadioButton10.Enabled = False
                KryptonContextMenuRadioButton11.Enabled = True
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton11.Checked = True
            Case "Thick Bi-Color"
                selSleeveStripes = 21
                selColor = 10
                KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                KryptonColorButton1.SelectedColor = c10
                dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                KryptonContextMenuRadioButton10.Enabled = True
                KryptonContextMenuRadioButton11.Enabled = True
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton10.Checked = True
            Case "TriColor"
                ' TriColor (index 22) is the last style. It starts on slot 10 like the bi-color
                ' styles but also unlocks the third color.
                selSleeveStripes = 22
                selColor = 10
                KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                KryptonColorButton1.SelectedColor = c10
                dbSelectColorItem.Text = "Sleeve Stripes 1"
                KryptonContextMenuRadioButton10.Enabled = True
                KryptonContextMenuRadioButton11.Enabled = True
                ' This is the only place radio button 18 is enabled, so the third sleeve color is
                ' reachable from the menu only while TriColor is chosen.
                KryptonContextMenuRadioButton18.Enabled = True
                KryptonContextMenuRadioButton10.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Handles the shoulders section, expanding Header9 within the seven-header group. Shoulder
    ''' styles use color slots 15 and 19. Which of the two radio buttons are enabled depends on the
    ''' style, while the color button starts on slot 15 for every style except thick stripes.
    ''' </summary>
    Private Sub Header9_Click(sender As Object, e As EventArgs) Handles Header9.Click
        '' Expandable Panel Headers
        Header4.Collapsed = True
        Header5.Collapsed = True
        Header6.Collapsed = True
        Header7.Collapsed = True
        Header9.Collapsed = False
        Header10.Collapsed = True
        Header13.Collapsed = True

        '' Button Images
        ButtonSpecHeader4.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader5.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader6.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader7.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader9.Type = PaletteButtonSpecStyle.PinVertical
        ButtonSpecHeader10.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader13.Type = PaletteButtonSpecStyle.PinHorizontal

        ' selShoulders runs from 0 to 7 in the order of these Cases. Unmatched text leaves
        ' shoulder state and color controls as they were.
        Select Case cboShoulders.Text
            Case "None"
                ' No shoulder design: reset to slot 1 and disable radio buttons 15 and 19.
                selShoulders = 0
                selColor = 1
                KryptonColorButton1.Text = "Front/Back Color"
                KryptonColorButton1.SelectedColor = c1
                dbSelectColorItem.Text = "Front/Back"
                KryptonContextMenuRadioButton1.Checked = True
                KryptonContextMenuRadioButton15.Enabled = False
                KryptonContextMenuRadioButton19.Enabled = False
            Case "Shoulders"
                ' The plain shoulder style enables both shoulder slots even though it starts on
                ' Color 1 (slot 15).
                selShoulders = 1
                selColor = 15
                KryptonColorButton1.Text = "Shoulders Color 1"
                KryptonColorButton1.SelectedColor = c15
                dbSelectColorItem.Text = "Shoulders Color 1"
                KryptonContextMenuRadioButton15.Enabled = True
                KryptonContextMenuRadioButton19.Enabled = True
                KryptonContextMenuRadioButton15.Checked = True
            Case "Stripes 1 (Thin)"
                ' Thin stripes are single-colored, so only slot 15 is offered.
                selShoulders = 2
                selColor = 15
                KryptonColorButton1.Text = "Shoulders Color 1"
                KryptonColorButton1.SelectedColor = c15
                dbSelectColorItem.Text = "Shoulders Color 1"
                KryptonContextMenuRadioButton15.Enabled = True
                KryptonContextMenuRadioButton19.Enabled = False
                KryptonContextMenuRadioButton15.Checked = True
            Case "Stripes 2 (Thick)"
                ' Thick stripes are the one style that starts on slot 19 (Shoulders Color 2), with
                ' radio button 15 disabled.
                selShoulders = 3
                selColor = 19
                KryptonColorButton1.Text = "Shoulders Color 2"
                KryptonColorButton1.SelectedColor = c19
                dbSelectColorItem.Text = "Shoulders Color 2"
                KryptonContextMenuRadioButton15.Enabled = False
                KryptonContextMenuRadioButton19.Enabled = True
                KryptonContextMenuRadioButton19.Checked = True
            Case "Stripes (1 and 2)"
                ' Combined stripes need both slots; slot 15 is preselected.
                selShoulders = 4
                selColor = 15
                KryptonColorButton1.Text = "Shoulders Color 1"
                KryptonColorButton1.SelectedColor = c15
                dbSelectColorItem.Text = "Shoulders Color 1"
                KryptonContextMenuRadioButton15.Enabled = True
                KryptonContextMenuRadioButton19.Enabled = True
                KryptonContextMenuRadioButton15.Checked = True
            Case "Style 1"
                ' The remaining styles ("Style 1", "Style 2", "Shoulders-Placket") make the same
                ' control updates as "Stripes (1 and 2)". They differ only in the stored index (5
                ' to 7).
                selShoulders = 5
                selColor = 15
                KryptonColorButton1.Text = "Shoulders Color 1"
                KryptonColorButton1.SelectedColor = c15
                dbSelectColorItem.Text = "Shoulders Color 1"
                KryptonContextMenuRadioButton15.Enabled = True
                KryptonContextMenuRadioButton19.Enabled = True
                KryptonContextMenuRadioButton15.Checked = True
            Case "Style 2"
                selShoulders = 6
                selColor = 15
                KryptonColorButton1.Text = "Shoulders Color 1"
                KryptonColorButton1.SelectedColor = c15
                dbSelectColorItem.Text = "Shoulders Color 1"
                KryptonContextMenuRadioButton15.Enabled = True
                KryptonContextMenuRadioButton19.Enabled = True
                KryptonContextMenuRadioButton15.Checked = True
            Case "Shoulders-Placket"
                selShoulders = 7
                selColor = 15
                KryptonColorButton1.Text = "Shoulders Color 1"
                KryptonColorButton1.SelectedColor = c15
                dbSelectColorItem.Text = "Shoulders Color 1"
                KryptonContextMenuRadioButton15.Enabled = True
                KryptonContextMenuRadioButton19.Enabled = True
                KryptonContextMenuRadioButton15.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Handles the side panels section, expanding Header10. Every side panel style uses the single
    ''' slot 16, so the cases differ only in the index stored in selSidePanels.
    ''' </summary>
    Private Sub Header10_Click(sender As Object, e As EventArgs) Handles Header10.Click
        '' Expandable Panel Headers
        Header4.Collapsed = True
        Header5.Collapsed = True
        Header6.Collapsed = True
        Header7.Collapsed = True
        Header9.Collapsed = True
        Header10.Collapsed = False
        Header13.Collapsed = True

        '' Button Images
        ButtonSpecHeader4.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader5.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader6.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader7.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader9.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader10.Type = PaletteButtonSpecStyle.PinVertical
        ButtonSpecHeader13.Type = PaletteButtonSpecStyle.PinHorizontal

        ' Index values 0 to 6 follow the order of the Cases. Unmatched text skips the color
        ' updates.
        Select Case cboSidePanels.Text
            Case "None"
                ' No side panels: reset to slot 1 and disable radio button 16, the only side panel
                ' color entry.
                selSidePanels = 0
                selColor = 1
                KryptonColorButton1.Text = "Front/Back Color"
                KryptonColorButton1.SelectedColor = c1
                dbSelectColorItem.Text = "Front/Back"
                KryptonContextMenuRadioButton1.Checked = True
                KryptonContextMenuRadioButton16.Enabled = False
            Case "Medium"
                ' Every non-None style (indexes 1 to 6) enables and checks radio button 16 and
                ' loads c16. "Medium" gives selSidePanels 1, for example, and "Underarms" gives 6.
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
    End Sub

    ''' <summary>
    ''' Handles the miscellaneous section, expanding Header13 and collapsing the other six panels.
    ''' Collar stripes use one color slot (20); the placket also unlocks radio button 21 while still
    ''' starting on slot 20.
    ''' </summary>
    Private Sub Header13_Click(sender As Object, e As EventArgs) Handles Header13.Click
        '' Expandable Panel Headers
        Header4.Collapsed = True
        Header5.Collapsed = True
        Header6.Collapsed = True
        Header7.Collapsed = True
        Header9.Collapsed = True
        Header10.Collapsed = True
        Header13.Collapsed = False

        '' Button Images
        ButtonSpecHeader4.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader5.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader6.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader7.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader9.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader10.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader13.Type = PaletteButtonSpecStyle.PinVertical

        ' selMisc takes 0, 1 or 2 from the Cases below. Any other text leaves it unchanged.
        Select Case cboMiscellaneous.Text
            Case "None"
                ' No extra trim: reset to slot 1 and disable both miscellaneous radio buttons (20
                ' and 21).
                selMisc = 0
                selColor = 1
                KryptonColorButton1.Text = "Front/Back Color"
                KryptonColorButton1.SelectedColor = c1
                dbSelectColorItem.Text = "Front/Back"
                KryptonContextMenuRadioButton1.Checked = True
                KryptonContextMenuRadioButton20.Enabled = False
                KryptonContextMenuRadioButton21.Enabled = False
            Case "Collar Stripes"
                ' Collar stripes use slot 20 only, so radio button 21 stays disabled.
                selMisc = 1
                selColor = 20
                KryptonColorButton1.Text = "Miscellaneous Color 1"
                KryptonColorButton1.SelectedColor = c20
                dbSelectColorItem.Text = "Miscellaneous Color 1"
                KryptonContextMenuRadioButton20.Enabled = True
                KryptonContextMenuRadioButton21.Enabled = False
                KryptonContextMenuRadioButton20.Checked = True
            Case "Placket"
                ' Placket keeps slot 20 as the starting color but also enables radio button 21, so
                ' a second miscellaneous color can be picked from the menu.
                selMisc = 2
                selColor = 20
                KryptonColorButton1.Text = "Miscellaneous Color 1"
                KryptonColorButton1.SelectedColor = c20
                dbSelectColorItem.Text = "Miscellaneous Color 1"
                KryptonContextMenuRadioButton20.Enabled = True
                KryptonContextMenuRadioButton21.Enabled = True
                KryptonContextMenuRadioButton20.Checked = True
        End Select
    End Sub
#End Region
End Class
