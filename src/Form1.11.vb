Imports ComponentFactory.Krypton.Toolkit

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Header8 opens and Headers 1 to 3 collapse. This is a separate accordion from Headers 4 to
    ''' 13, which are left untouched. PinVertical marks the open panel and PinHorizontal the
    ''' collapsed ones, so the Collapsed list and the pin list must change together when a header is
    ''' added.
    ''' </summary>
    Private Sub Header8_Click(sender As Object, e As EventArgs) Handles Header8.Click
        Header1.Collapsed = True
        Header2.Collapsed = True
        Header3.Collapsed = True
        Header8.Collapsed = False
        ButtonSpecHeader1.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader2.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader3.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader8.Type = PaletteButtonSpecStyle.PinVertical
        ' The combo text must equal one of these Case strings. Empty or unlisted text matches
        ' nothing, so the panel still opens but selButtons and the colour controls keep their
        ' previous state.
        Select Case cboButtons.Text
            Case "None"
                Jersey.selButtons = 0
                tbButtons.Enabled = False
                txtOpacityPercentButtons.Enabled = False
                ' Slot 22 belongs only to the Colored styles. Every other style therefore both
                ' disables and unchecks its menu item, so the menu never shows a disabled slot as
                ' the chosen one.
                KryptonContextMenuRadioButton22.Enabled = False
                KryptonContextMenuRadioButton22.Checked = False
            Case "With Gap 1"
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
            Case "Colored Full"
                Jersey.selButtons = 5
                tbButtons.Enabled = True
                txtOpacityPercentButtons.Enabled = True
                ' Only the two Colored styles move the edited part to slot 22. The other button
                ' styles leave selColor and the colour button as they were.
                Jersey.selColor = 22
                KryptonColorButton1.Text = "Color Buttons Color"
                KryptonColorButton1.SelectedColor = Jersey.c22
                dbSelectColorItem.Text = "Color Buttons"
                KryptonContextMenuRadioButton22.Enabled = True
                KryptonContextMenuRadioButton22.Checked = True
            Case "Colored Gap"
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
    ''' This opens the pinstripe panel as the only open one among Headers 4, 5, 6, 7, 9, 10 and 13,
    ''' then reapplies the current pinstripe style. Each click redoes that preselection, so clicking
    ''' the header again resets which part's colour is being edited.
    ''' </summary>
    Private Sub Header4_Click(sender As Object, e As EventArgs) Handles Header4.Click
        Header4.Collapsed = False
        Header5.Collapsed = True
        Header6.Collapsed = True
        Header7.Collapsed = True
        Header9.Collapsed = True
        Header10.Collapsed = True
        Header13.Collapsed = True
        ButtonSpecHeader4.Type = PaletteButtonSpecStyle.PinVertical
        ButtonSpecHeader5.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader6.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader7.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader9.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader10.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader13.Type = PaletteButtonSpecStyle.PinHorizontal
        Select Case cboPinstripes.Text
            ' With no pinstripes, editing falls back to slot 1 (Front/Back) and both pinstripe
            ' slots, 7 and 12, are disabled. Radio 1 is checked because whichever of 7 or 12 was
            ' checked becomes unavailable.
            Case "None"
                Jersey.selPinstripes = 0
                Jersey.selColor = 1
                KryptonColorButton1.Text = "Front/Back Color"
                KryptonColorButton1.SelectedColor = Jersey.c1
                dbSelectColorItem.Text = "Front/Back"
                KryptonContextMenuRadioButton1.Checked = True
                KryptonContextMenuRadioButton7.Enabled = False
                KryptonContextMenuRadioButton12.Enabled = False
            Case "Thin"
                Jersey.selPinstripes = 1
                Jersey.selColor = 7
                KryptonColorButton1.Text = "Pinstripes (Thin) Color"
                KryptonColorButton1.SelectedColor = Jersey.c7
                dbSelectColorItem.Text = "Pinstripes (Thin)"
                ' Thin uses only slot 7 and Thick only slot 12. Each case enables its slot before
                ' checking it.
                KryptonContextMenuRadioButton7.Enabled = True
                KryptonContextMenuRadioButton12.Enabled = False
                KryptonContextMenuRadioButton7.Checked = True
            Case "Thick"
                Jersey.selPinstripes = 2
                Jersey.selColor = 12
                KryptonColorButton1.Text = "Pinstripes (Thick) Color"
                KryptonColorButton1.SelectedColor = Jersey.c12
                dbSelectColorItem.Text = "Pinstripes (Thick)"
                KryptonContextMenuRadioButton7.Enabled = False
                KryptonContextMenuRadioButton12.Enabled = True
                KryptonContextMenuRadioButton12.Checked = True
            Case "Bi-Color"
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
    ''' This belongs to the same accordion as Header4. Only the expanded header and its PinVertical
    ''' button move to Header5.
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
        ' Slot 8 is labelled Piping Color 1 and slot 9 Piping Color 2. The 2px styles use only
        ' slot 8 and the 4px styles only slot 9. The Bi-Color styles and Double #3 enable both
        ' slots with slot 8 preselected. selPiping runs from 0 to 10, one code per style.
        Select Case cboPiping.Text
            ' None disables both piping slots and returns editing to slot 1, as the other "None"
            ' cases do.
            Case "None"
                Jersey.selPiping = 0
                Jersey.selColor = 1
                KryptonColorButton1.Text = "Front/Back Color"
                KryptonColorButton1.SelectedColor = Jersey.c1
                dbSelectColorItem.Text = "Front/Back"
                KryptonContextMenuRadioButton8.Enabled = False
                KryptonContextMenuRadioButton9.Enabled = False
                KryptonContextMenuRadioButton1.Checked = True
            Case "Single 2px"
                Jersey.selPiping = 1
                Jersey.selColor = 8
                KryptonColorButton1.Text = "Piping Color 1"
                KryptonColorButton1.SelectedColor = Jersey.c8
                dbSelectColorItem.Text = "Piping Color 1"
                KryptonContextMenuRadioButton8.Enabled = True
                KryptonContextMenuRadioButton9.Enabled = False
                KryptonContextMenuRadioButton8.Checked = True
            Case "Single 4px"
                Jersey.selPiping = 2
                Jersey.selColor = 9
                KryptonColorButton1.Text = "Piping Color 2"
                KryptonColorButton1.SelectedColor = Jersey.c9
                dbSelectColorItem.Text = "Piping Color 2"
                KryptonContextMenuRadioButton8.Enabled = False
                KryptonContextMenuRadioButton9.Enabled = True
                KryptonContextMenuRadioButton9.Checked = True
            Case "Single Bi-Color"
                Jersey.selPiping = 3
                Jersey.selColor = 8
                KryptonColorButton1.Text = "Piping Color 1"
                KryptonColorButton1.SelectedColor = Jersey.c8
                dbSelectColorItem.Text = "Piping Color 1"
                KryptonContextMenuRadioButton8.Enabled = True
                KryptonContextMenuRadioButton9.Enabled = True
                KryptonContextMenuRadioButton8.Checked = True
            Case "Double #1 2px"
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
    ''' This belongs to the same accordion as Header4, with Header6 as the open panel.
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
        ' V-neck uses slot 13 for thin and slot 14 for thick, and Bi-Color enables both with 13
        ' preselected. The Broken styles (codes 4 to 6) reuse the slots of Thin, Thick and
        ' Bi-Color (codes 1 to 3) one for one.
        Select Case cboV_Neck.Text
            ' None returns editing to slot 1 and disables both V-neck slots, 13 and 14.
            Case "None"
                Jersey.selV_Neck = 0
                Jersey.selColor = 1
                KryptonColorButton1.Text = "Front/Back Color"
                KryptonColorButton1.SelectedColor = Jersey.c1
                dbSelectColorItem.Text = "Front/Back"
                KryptonContextMenuRadioButton1.Checked = True
                KryptonContextMenuRadioButton13.Enabled = False
                KryptonContextMenuRadioButton14.Enabled = False
            Case "Thin"
                Jersey.selV_Neck = 1
                Jersey.selColor = 13
                KryptonColorButton1.Text = "V-Neck (Thin) Color"
                KryptonColorButton1.SelectedColor = Jersey.c13
                dbSelectColorItem.Text = "V-Neck (Thin)"
                KryptonContextMenuRadioButton13.Enabled = True
                KryptonContextMenuRadioButton14.Enabled = False
                KryptonContextMenuRadioButton13.Checked = True
            Case "Thick"
                Jersey.selV_Neck = 2
                Jersey.selColor = 14
                KryptonColorButton1.Text = "V-Neck (Thick) Color"
                KryptonColorButton1.SelectedColor = Jersey.c14
                dbSelectColorItem.Text = "V-Neck (Thick)"
                KryptonContextMenuRadioButton13.Enabled = False
                KryptonContextMenuRadioButton14.Enabled = True
                KryptonContextMenuRadioButton14.Checked = True
            Case "Bi-Color"
                Jersey.selV_Neck = 3
                Jersey.selColor = 13
                KryptonColorButton1.Text = "V-Neck (Thin) Color"
                KryptonColorButton1.SelectedColor = Jersey.c13
                dbSelectColorItem.Text = "V-Neck (Thin)"
                KryptonContextMenuRadioButton13.Enabled = True
                KryptonContextMenuRadioButton14.Enabled = True
                KryptonContextMenuRadioButton13.Checked = True
            Case "Broken (Thin)"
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

End Class
