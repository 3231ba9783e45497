Imports ComponentFactory.Krypton.Toolkit

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "Expandable Panels"

    ''' <summary>
    ''' Opens the sleeve stripes panel and collapses the others, so only Header7 is expanded when
    ''' this handler ends. Collapsed is set to False every time, so clicking the header of the panel
    ''' that is already open leaves it open. A new panel needs a Collapsed line and a pin line in
    ''' each of these handlers, or two panels can end up open at once.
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
        ButtonSpecHeader5.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader6.Type = PaletteButtonSpecStyle.PinHorizontal
        ' The pin style marks which panel is open: vertical for the expanded header, horizontal
        ' for every collapsed one. Keep it in step with the Collapsed lines above, or the icon
        ' will show the wrong state.
        ButtonSpecHeader7.Type = PaletteButtonSpecStyle.PinVertical
        ButtonSpecHeader9.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader10.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader13.Type = PaletteButtonSpecStyle.PinHorizontal

        '' Option Buttons
        Select Case cboSleeveStripes.Text
            ' Each Case string must match a cboSleeveStripes item exactly. There is no Case Else,
            ' so text that matches no Case (empty or typed-in) leaves selSleeveStripes, selColor,
            ' the colour button and the menu as they were. selSleeveStripes follows the list
            ' order, from 0 for None to 22 for TriColor.
            Case "None"
                ' None sends the colour button back to the Front/Back colour (selColor 1, c1, menu
                ' item 1) and disables all three stripe colour items, because this pattern draws
                ' no stripes. Only this panel's items are disabled here. Items enabled by other
                ' panels stay as they were.
                selSleeveStripes = 0
                selColor = 1 '' Color Button = Front/Back
                KryptonColorButton1.Text = "Front/Back Color"
                KryptonColorButton1.SelectedColor = c1
                dbSelectColorItem.Text = "Front/Back"
                KryptonContextMenuRadioButton10.Enabled = False
                KryptonContextMenuRadioButton11.Enabled = False
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton1.Checked = True
            ' In every case selColor, the cN field shown on the button and the checked menu item
            ' share one number, so change all three together. For example, "Single 2 4px" gives
            ' selSleeveStripes 5 and selColor 11, the button shows c11, and item 11 is checked.
            Case "Single 1 2px"
                selSleeveStripes = 1
                selColor = 10 '' Color Button = Sleeve Stripes 1
                KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                KryptonColorButton1.SelectedColor = c10
                dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                ' Only the colours this pattern uses are enabled, and the item checked below is
                ' always one of them. This keeps the menu from starting on a part the pattern does
                ' not draw.
                KryptonContextMenuRadioButton10.Enabled = True
                KryptonContextMenuRadioButton11.Enabled = False
                KryptonContextMenuRadioButton18.Enabled = False
                KryptonContextMenuRadioButton10.Checked = True
            ' The 4px widths use only the second stripe colour, so item 10 is disabled and the
            ' button starts on c11. The 2px widths are the reverse, and Bi-Color enables both
            ' items and starts on colour 1.
            Case "Single 1 4px"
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
            ' The thick widths follow the same split: 6px uses colour 1 only, 12px uses colour 2
            ' only, and Bi-Color uses both.
            Case "Thick 6px"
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
            ' TriColor is the only choice that enables item 18, a third stripe colour. The button
            ' still starts on colour 1 (c10).
            Case "TriColor"
                selSleeveStripes = 22
                selColor = 10
                KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                KryptonColorButton1.SelectedColor = c10
                dbSelectColorItem.Text = "Sleeve Stripes 1"
                KryptonContextMenuRadioButton10.Enabled = True
                KryptonContextMenuRadioButton11.Enabled = True
                KryptonContextMenuRadioButton18.Enabled = True
                KryptonContextMenuRadioButton10.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Same one-open-panel rule as the sleeve stripes handler, with Header9 (shoulders) as the open
    ''' panel.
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

        ' Shoulder choices use two colours: c15 with item 15 and c19 with item 19. Without a Case
        ' Else, unmatched text leaves the earlier selection and button in place.
        Select Case cboShoulders.Text
            ' None returns to Front/Back and disables both shoulder items. Item 1 is never
            ' disabled, so it can always be checked.
            Case "None"
                selShoulders = 0
                selColor = 1
                KryptonColorButton1.Text = "Front/Back Color"
                KryptonColorButton1.SelectedColor = c1
                dbSelectColorItem.Text = "Front/Back"
                KryptonContextMenuRadioButton1.Checked = True
                KryptonContextMenuRadioButton15.Enabled = False
                KryptonContextMenuRadioButton19.Enabled = False
            Case "Shoulders"
                selShoulders = 1
                selColor = 15
                KryptonColorButton1.Text = "Shoulders Color 1"
                KryptonColorButton1.SelectedColor = c15
                dbSelectColorItem.Text = "Shoulders Color 1"
                KryptonContextMenuRadioButton15.Enabled = True
                KryptonContextMenuRadioButton19.Enabled = True
                KryptonContextMenuRadioButton15.Checked = True
            ' Thin stripes use only the first shoulder colour, so item 19 is disabled.
            Case "Stripes 1 (Thin)"
                selShoulders = 2
                selColor = 15
                KryptonColorButton1.Text = "Shoulders Color 1"
                KryptonColorButton1.SelectedColor = c15
                dbSelectColorItem.Text = "Shoulders Color 1"
                KryptonContextMenuRadioButton15.Enabled = True
                KryptonContextMenuRadioButton19.Enabled = False
                KryptonContextMenuRadioButton15.Checked = True
            ' Thick stripes use only the second shoulder colour, so the button opens on c19 with
            ' item 15 disabled. Every other non-None choice enables both items and opens on c15.
            Case "Stripes 2 (Thick)"
                selShoulders = 3
                selColor = 19
                KryptonColorButton1.Text = "Shoulders Color 2"
                KryptonColorButton1.SelectedColor = c19
                dbSelectColorItem.Text = "Shoulders Color 2"
                KryptonContextMenuRadioButton15.Enabled = False
                KryptonContextMenuRadioButton19.Enabled = True
                KryptonContextMenuRadioButton19.Checked = True
            Case "Stripes (1 and 2)"
                selShoulders = 4
                selColor = 15
                KryptonColorButton1.Text = "Shoulders Color 1"
                KryptonColorButton1.SelectedColor = c15
                dbSelectColorItem.Text = "Shoulders Color 1"
                KryptonContextMenuRadioButton15.Enabled = True
                KryptonContextMenuRadioButton19.Enabled = True
                KryptonContextMenuRadioButton15.Checked = True
            Case "Style 1"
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
    ''' Same one-open-panel rule, with Header10 (side panels) as the open panel.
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

        ' Every choice except None uses the single side panel colour, c16 with item 16. Those
        ' cases differ only in the selSidePanels value, which runs 1 to 6 in list order.
        Select Case cboSidePanels.Text
            ' None returns to Front/Back and disables item 16, so no side panel colour can be
            ' picked while no side panel is drawn.
            Case "None"
                selSidePanels = 0
                selColor = 1
                KryptonColorButton1.Text = "Front/Back Color"
                KryptonColorButton1.SelectedColor = c1
                dbSelectColorItem.Text = "Front/Back"
                KryptonContextMenuRadioButton1.Checked = True
                KryptonContextMenuRadioButton16.Enabled = False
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
    End Sub

    ''' <summary>
    ''' Same one-open-panel rule, with Header13 (miscellaneous) as the open panel.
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

        ' Both trim choices start the button on the first miscellaneous colour, c20 with item 20.
        ' Only Placket also enables item 21. Unmatched text leaves the previous state, as in the
        ' other panels.
        Select Case cboMiscellaneous.Text
            ' None returns to Front/Back and disables items 20 and 21.
            Case "None"
                selMisc = 0
                selColor = 1
                KryptonColorButton1.Text = "Front/Back Color"
                KryptonColorButton1.SelectedColor = c1
                dbSelectColorItem.Text = "Front/Back"
                KryptonContextMenuRadioButton1.Checked = True
                KryptonContextMenuRadioButton20.Enabled = False
                KryptonContextMenuRadioButton21.Enabled = False
            Case "Collar Stripes"
                selMisc = 1
                selColor = 20
                KryptonColorButton1.Text = "Miscellaneous Color 1"
                KryptonColorButton1.SelectedColor = c20
                dbSelectColorItem.Text = "Miscellaneous Color 1"
                KryptonContextMenuRadioButton20.Enabled = True
                KryptonContextMenuRadioButton21.Enabled = False
                KryptonContextMenuRadioButton20.Checked = True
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
    End Sub
#End Region
End Class
