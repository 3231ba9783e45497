' Reacts to the four trim-part combo boxes (piping, V-neck, sleeve stripes and shoulders) by
' turning the chosen item's text into an integer style index stored on Jersey. It also points the
' color editor at the color slot that style uses. Each handler runs the same sequence: write the
' style index, set Jersey.selColor to a slot number, load KryptonColorButton1's caption and
' SelectedColor from the matching Jersey.cN field, and relabel dbSelectColorItem. It then enables
' only the context-menu radio buttons for the slots that style has and checks the one just
' selected. Finally pbJersey is invalidated unless DoNotLoad is True; FormIsLoaded gates the first
' three handlers, and DoNotLoad controls the repaint in all four.
Imports System.Drawing.Drawing2D
Imports AutoUpdaterDotNET
Imports ColorPickerLib
Partial Public Class Form1

    ''' <summary>
    ''' Maps the piping combo's text to Jersey.selPiping, numbered 0 to 10 in Case order, so the
    ''' index depends on the exact item string and not on the combo's SelectedIndex. Example:
    ''' "Double #2 4px" gives selPiping 8 and selColor 9, sets the caption to "Piping Color 2" with
    ''' SelectedColor from Jersey.c9, and leaves only radio button 9 enabled and checked. The style
    ''' index and the color slot are separate numberings that overlap in value, so don't mix them
    ''' up.
    ''' </summary>
    Private Sub cboPiping_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboPiping.SelectedIndexChanged

        ' SelectedIndexChanged also fires when code changes the selection, so while FormIsLoaded
        ' is not True nothing on Jersey or the color controls is touched and no repaint is
        ' requested.
        If FormIsLoaded = True Then
            ' Select Case compares the displayed text against these literals. Text that matches no
            ' Case leaves every field and control unchanged, but the Invalidate below still runs.
            ' A new combo item therefore also needs a Case here with an identical string, or
            ' choosing it changes nothing.
            Select Case cboPiping.Text
                ' None returns the editor to slot 1 with radio button 1 and disables both piping
                ' radios, so no piping slot can be picked while piping is off.
                Case "None"
                    ' selPiping holds the position of the style in this list, 0 for None up to 10
                    ' for Double #3.
                    Jersey.selPiping = 0
                    ' Assigning selColor switches which Jersey color slot the editor targets and
                    ' discards whichever slot the user had picked before. In every case in this
                    ' file, the radio button checked at the end carries the same number as the
                    ' slot assigned here.
                    Jersey.selColor = 1
                    KryptonColorButton1.Text = "Front/Back Color"
                    ' SelectedColor is loaded from the slot's Jersey field, so the button shows
                    ' the current color of the slot now being edited rather than the previous
                    ' slot's color.
                    KryptonColorButton1.SelectedColor = Jersey.c1
                    dbSelectColorItem.Text = "Front/Back"
                    KryptonContextMenuRadioButton8.Enabled = False
                    KryptonContextMenuRadioButton9.Enabled = False
                    KryptonContextMenuRadioButton1.Checked = True

                ' Piping styles follow one rule: 2px variants use slot 8 only, 4px variants use
                ' slot 9 only, and Bi-Color variants enable both radios while starting the editor
                ' on slot 8.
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

                ' The Double #1 and Double #2 groups repeat the Single triple with indexes 4 to 6
                ' and 7 to 9. Apart from the stored selPiping, their slots, captions and radio
                ' states match the Single styles exactly.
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

                ' Double #3 has no width suffix, yet like the Bi-Color styles it enables both
                ' piping slots and starts on slot 8.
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
            ' With DoNotLoad True, the state changes above are kept but Invalidate is skipped, so
            ' code that sets several combos in a row gets no repaint request per combo. Invalidate
            ' only marks pbJersey for a later paint; it does not draw synchronously.
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same scheme for the V-neck: selV_Neck runs 0 to 6 in Case order. Slot 13 serves thin styles,
    ''' slot 14 thick styles and both serve bi-color, each paired with the radio button of the same
    ''' number.
    ''' </summary>
    Private Sub cboV_Neck_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboV_Neck.SelectedIndexChanged
        If FormIsLoaded = True Then
            Select Case cboV_Neck.Text
                ' Unlike the piping None case, radio button 1 is checked before 13 and 14 are
                ' disabled. The final enabled and checked properties end up the same as in the
                ' piping handler.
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
                    ' Thick opens on slot 14 and disables radio 13, mirroring the 4px rule for
                    ' piping.
                    Jersey.selColor = 14
                    KryptonColorButton1.Text = "V-Neck (Thick) Color"
                    KryptonColorButton1.SelectedColor = Jersey.c14
                    dbSelectColorItem.Text = "V-Neck (Thick)"
                    KryptonContextMenuRadioButton13.Enabled = False
                    KryptonContextMenuRadioButton14.Enabled = True
                    KryptonContextMenuRadioButton14.Checked = True

                ' Bi-Color keeps both V-neck radios enabled and starts on the first slot, 13, just
                ' as the piping and sleeve Bi-Color options start on their first slot.
                Case "Bi-Color"
                    Jersey.selV_Neck = 3
                    Jersey.selColor = 13
                    KryptonColorButton1.Text = "V-Neck (Thin) Color"
                    KryptonColorButton1.SelectedColor = Jersey.c13
                    dbSelectColorItem.Text = "V-Neck (Thin)"
                    KryptonContextMenuRadioButton13.Enabled = True
                    KryptonContextMenuRadioButton14.Enabled = True
                    KryptonContextMenuRadioButton13.Checked = True

                ' The Broken styles repeat the thin, thick and bi-color slot choices of the three
                ' styles above. Only the stored index, 4 to 6, tells them apart.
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
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The longest mapping: selSleeveStripes runs 0 to 22 in Case order. Radio 10 is enabled for
    ''' the 2px, 6px and Bi-Color styles and radio 11 for the 4px, 12px and Bi-Color styles. Radio
    ''' 18 is enabled only by TriColor.
    ''' </summary>
    Private Sub cboSleeveStripes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSleeveStripes.SelectedIndexChanged
        If FormIsLoaded = True Then
            Select Case cboSleeveStripes.Text
                ' None disables all three sleeve-stripe radios, including 18, and returns the
                ' editor to slot 1.
                Case "None"
                    Jersey.selSleeveStripes = 0
                    Jersey.selColor = 1
                    KryptonColorButton1.Text = "Front/Back Color"
                    KryptonColorButton1.SelectedColor = Jersey.c1
                    dbSelectColorItem.Text = "Front/Back Color"
                    KryptonContextMenuRadioButton10.Enabled = False
                    KryptonContextMenuRadioButton11.Enabled = False
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton1.Checked = True

                ' Worked case: "Single 1 2px" stores 1, targets slot 10 with the caption "Sleeve
                ' Stripes Color 1", and leaves radio 10 as the only enabled sleeve radio. The
                ' later Single and Double groups repeat the 2px, 4px, Bi-Color triple with indexes
                ' climbing by three, so "Single 3 4px" is 8 and "Double 2 Bi-Color" is 18.
                Case "Single 1 2px"
                    Jersey.selSleeveStripes = 1
                    Jersey.selColor = 10
                    KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                    KryptonColorButton1.SelectedColor = Jersey.c10
                    dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                    KryptonContextMenuRadioButton10.Enabled = True
                    KryptonContextMenuRadioButton11.Enabled = False
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton10.Checked = True

                ' 4px variants start the editor on slot 11 and disable radio 10, so slot 10 cannot
                ' be chosen from the menu while such a style is active.
                Case "Single 1 4px"
                    Jersey.selSleeveStripes = 2
                    Jersey.selColor = 11
                    KryptonColorButton1.Text = "Sleeve Stripes Color 2"
                    KryptonColorButton1.SelectedColor = Jersey.c11
                    dbSelectColorItem.Text = "Sleeve Stripes Color 2"
                    KryptonContextMenuRadioButton10.Enabled = False
                    KryptonContextMenuRadioButton11.Enabled = True
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton11.Checked = True

                Case "Single 1 Bi-Color"
                    Jersey.selSleeveStripes = 3
                    Jersey.selColor = 10
                    KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                    KryptonColorButton1.SelectedColor = Jersey.c10
                    dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                    KryptonContextMenuRadioButton10.Enabled = True
                    KryptonContextMenuRadioButton11.Enabled = True
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton10.Checked = True

                Case "Single 2 2px"
                    Jersey.selSleeveStripes = 4
                    Jersey.selColor = 10
                    KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                    KryptonColorButton1.SelectedColor = Jersey.c10
                    dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                    KryptonContextMenuRadioButton10.Enabled = True
                    KryptonContextMenuRadioButton11.Enabled = False
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton10.Checked = True

                Case "Single 2 4px"
                    Jersey.selSleeveStripes = 5
                    Jersey.selColor = 11
                    KryptonColorButton1.Text = "Sleeve Stripes Color 2"
                    KryptonColorButton1.SelectedColor = Jersey.c11
                    dbSelectColorItem.Text = "Sleeve Stripes Color 2"
                    KryptonContextMenuRadioButton10.Enabled = False
                    KryptonContextMenuRadioButton11.Enabled = True
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton11.Checked = True

                Case "Single 2 Bi-Color"
                    Jersey.selSleeveStripes = 6
                    Jersey.selColor = 10
                    KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                    KryptonColorButton1.SelectedColor = Jersey.c10
                    dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                    KryptonContextMenuRadioButton10.Enabled = True
                    KryptonContextMenuRadioButton11.Enabled = True
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton10.Checked = True

                Case "Single 3 2px"
                    Jersey.selSleeveStripes = 7
                    Jersey.selColor = 10
                    KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                    KryptonColorButton1.SelectedColor = Jersey.c10
                    dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                    KryptonContextMenuRadioButton10.Enabled = True
                    KryptonContextMenuRadioButton11.Enabled = False
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton10.Checked = True

                Case "Single 3 4px"
                    Jersey.selSleeveStripes = 8
                    Jersey.selColor = 11
                    KryptonColorButton1.Text = "Sleeve Stripes Color 2"
                    KryptonColorButton1.SelectedColor = Jersey.c11
                    dbSelectColorItem.Text = "Sleeve Stripes Color 2"
                    KryptonContextMenuRadioButton10.Enabled = False
                    KryptonContextMenuRadioButton11.Enabled = True
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton11.Checked = True

                Case "Single 3 Bi-Color"
                    Jersey.selSleeveStripes = 9
                    Jersey.selColor = 10
                    KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                    KryptonColorButton1.SelectedColor = Jersey.c10
                    dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                    KryptonContextMenuRadioButton10.Enabled = True
                    KryptonContextMenuRadioButton11.Enabled = True
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton10.Checked = True

                Case "Single 4 2px"
                    Jersey.selSleeveStripes = 10
                    Jersey.selColor = 10
                    KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                    KryptonColorButton1.SelectedColor = Jersey.c10
                    dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                    KryptonContextMenuRadioButton10.Enabled = True
                    KryptonContextMenuRadioButton11.Enabled = False
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton10.Checked = True

                Case "Single 4 4px"
                    Jersey.selSleeveStripes = 11
                    Jersey.selColor = 11
                    KryptonColorButton1.Text = "Sleeve Stripes Color 2"
                    KryptonColorButton1.SelectedColor = Jersey.c11
                    dbSelectColorItem.Text = "Sleeve Stripes Color 2"
                    KryptonContextMenuRadioButton10.Enabled = False
                    KryptonContextMenuRadioButton11.Enabled = True
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton11.Checked = True

                Case "Single 4 Bi-Color"
                    Jersey.selSleeveStripes = 12
                    Jersey.selColor = 10
                    KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                    KryptonColorButton1.SelectedColor = Jersey.c10
                    dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                    KryptonContextMenuRadioButton10.Enabled = True
                    KryptonContextMenuRadioButton11.Enabled = True
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton10.Checked = True

                Case "Double 1 2px"
                    Jersey.selSleeveStripes = 13
                    Jersey.selColor = 10
                    KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                    KryptonColorButton1.SelectedColor = Jersey.c10
                    dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                    KryptonContextMenuRadioButton10.Enabled = True
                    KryptonContextMenuRadioButton11.Enabled = False
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton10.Checked = True

                Case "Double 1 4px"
                    Jersey.selSleeveStripes = 14
                    Jersey.selColor = 11
                    KryptonColorButton1.Text = "Sleeve Stripes Color 2"
                    KryptonColorButton1.SelectedColor = Jersey.c11
                    dbSelectColorItem.Text = "Sleeve Stripes Color 2"
                    KryptonContextMenuRadioButton10.Enabled = False
                    KryptonContextMenuRadioButton11.Enabled = True
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton11.Checked = True

                Case "Double 1 Bi-Color"
                    Jersey.selSleeveStripes = 15
                    Jersey.selColor = 10
                    KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                    KryptonColorButton1.SelectedColor = Jersey.c10
                    dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                    KryptonContextMenuRadioButton10.Enabled = True
                    KryptonContextMenuRadioButton11.Enabled = True
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton10.Checked = True

                Case "Double 2 2px"
                    Jersey.selSleeveStripes = 16
                    Jersey.selColor = 10
                    KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                    KryptonColorButton1.SelectedColor = Jersey.c10
                    dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                    KryptonContextMenuRadioButton10.Enabled = True
                    KryptonContextMenuRadioButton11.Enabled = False
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton10.Checked = True

                Case "Double 2 4px"
                    Jersey.selSleeveStripes = 17
                    Jersey.selColor = 11
                    KryptonColorButton1.Text = "Sleeve Stripes Color 2"
                    KryptonColorButton1.SelectedColor = Jersey.c11
                    dbSelectColorItem.Text = "Sleeve Stripes Color 2"
                    KryptonContextMenuRadioButton10.Enabled = False
                    KryptonContextMenuRadioButton11.Enabled = True
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton11.Checked = True

                Case "Double 2 Bi-Color"
                    Jersey.selSleeveStripes = 18
                    Jersey.selColor = 10
                    KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                    KryptonColorButton1.SelectedColor = Jersey.c10
                    dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                    KryptonContextMenuRadioButton10.Enabled = True
                    KryptonContextMenuRadioButton11.Enabled = True
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton10.Checked = True

                ' The Thick group uses 6px and 12px instead of 2px and 4px but keeps the same slot
                ' pattern: 6px goes to slot 10, 12px to slot 11 and Bi-Color to both. Its indexes
                ' are 19 to 21.
                Case "Thick 6px"
                    Jersey.selSleeveStripes = 19
                    Jersey.selColor = 10
                    KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                    KryptonColorButton1.SelectedColor = Jersey.c10
                    dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                    KryptonContextMenuRadioButton10.Enabled = True
                    KryptonContextMenuRadioButton11.Enabled = False
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton10.Checked = True


                Case "Thick 12px"
                    Jersey.selSleeveStripes = 20
                    Jersey.selColor = 11
                    KryptonColorButton1.Text = "Sleeve Stripes Color 2"
                    KryptonColorButton1.SelectedColor = Jersey.c11
                    dbSelectColorItem.Text = "Sleeve Stripes Color 2"
                    KryptonContextMenuRadioButton10.Enabled = False
                    KryptonContextMenuRadioButton11.Enabled = True
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton11.Checked = True

                Case "Thick Bi-Color"
                    Jersey.selSleeveStripes = 21
                    Jersey.selColor = 10
                    KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                    KryptonColorButton1.SelectedColor = Jersey.c10
                    dbSelectColorItem.Text = "Sleeve Stripes Color 1"
                    KryptonContextMenuRadioButton10.Enabled = True
                    KryptonContextMenuRadioButton11.Enabled = True
                    KryptonContextMenuRadioButton18.Enabled = False
                    KryptonContextMenuRadioButton10.Checked = True

                ' TriColor is the only style in this handler that enables radio 18, giving it
                ' three selectable slots (10, 11 and 18). The editor still opens on slot 10, so
                ' the others must be chosen through the menu.
                Case "TriColor"
                    Jersey.selSleeveStripes = 22
                    Jersey.selColor = 10
                    KryptonColorButton1.Text = "Sleeve Stripes Color 1"
                    KryptonColorButton1.SelectedColor = Jersey.c10
                    dbSelectColorItem.Text = "Sleeve Stripes 1"
                    KryptonContextMenuRadioButton10.Enabled = True
                    KryptonContextMenuRadioButton11.Enabled = True
                    KryptonContextMenuRadioButton18.Enabled = True
                    KryptonContextMenuRadioButton10.Checked = True

            End Select
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps the shoulders combo to selShoulders, numbered 0 to 7 in Case order, with slot 15 as the
    ''' first shoulders color and slot 19 as the second. This handler has no FormIsLoaded check, so
    ''' a selection change made by code during form setup already writes to Jersey and moves the
    ''' color editor. Unless DoNotLoad is True, it also invalidates pbJersey.
    ''' </summary>
    Private Sub cboShoulders_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboShoulders.SelectedIndexChanged
        Select Case cboShoulders.Text
            Case "None"
                Jersey.selShoulders = 0
                Jersey.selColor = 1
                KryptonColorButton1.Text = "Front/Back Color"
                KryptonColorButton1.SelectedColor = Jersey.c1
                dbSelectColorItem.Text = "Front/Back"
                KryptonContextMenuRadioButton1.Checked = True
                KryptonContextMenuRadioButton15.Enabled = False
                KryptonContextMenuRadioButton19.Enabled = False

            ' "Shoulders" starts on slot 15 but enables both shoulder radios, behaving like the
            ' two-color styles further down rather than the single-stripe ones.
            Case "Shoulders"
                Jersey.selShoulders = 1
                Jersey.selColor = 15
                KryptonColorButton1.Text = "Shoulders Color 1"
                KryptonColorButton1.SelectedColor = Jersey.c15
                dbSelectColorItem.Text = "Shoulders Color 1"
                KryptonContextMenuRadioButton15.Enabled = True
                KryptonContextMenuRadioButton19.Enabled = True
                KryptonContextMenuRadioButton15.Checked = True

            ' Stripes 1 (Thin) uses a single slot: only radio 15 stays enabled.
            Case "Stripes 1 (Thin)"
                Jersey.selShoulders = 2
                Jersey.selColor = 15
                KryptonColorButton1.Text = "Shoulders Color 1"
                KryptonColorButton1.SelectedColor = Jersey.c15
                dbSelectColorItem.Text = "Shoulders Color 1"
                KryptonContextMenuRadioButton15.Enabled = True
                KryptonContextMenuRadioButton19.Enabled = False
                KryptonContextMenuRadioButton15.Checked = True

            ' Stripes 2 (Thick) is the only shoulders style that opens on slot 19, and it disables
            ' radio 15.
            Case "Stripes 2 (Thick)"
                Jersey.selShoulders = 3
                Jersey.selColor = 19
                KryptonColorButton1.Text = "Shoulders Color 2"
                KryptonColorButton1.SelectedColor = Jersey.c19
                dbSelectColorItem.Text = "Shoulders Color 2"
                KryptonContextMenuRadioButton15.Enabled = False
                KryptonContextMenuRadioButton19.Enabled = True
                KryptonContextMenuRadioButton19.Checked = True

            ' From here through Shoulders-Placket, indexes 4 to 7 differ only in the stored value.
            ' Each selects slot 15 and enables both radios 15 and 19.
            Case "Stripes (1 and 2)"
                Jersey.selShoulders = 4
                Jersey.selColor = 15
                KryptonColorButton1.Text = "Shoulders Color 1"
                KryptonColorButton1.SelectedColor = Jersey.c15
                dbSelectColorItem.Text = "Shoulders Color 1"
                KryptonContextMenuRadioButton15.Enabled = True
                KryptonContextMenuRadioButton19.Enabled = True
                KryptonContextMenuRadioButton15.Checked = True

            Case "Style 1"
                Jersey.selShoulders = 5
                Jersey.selColor = 15
                KryptonColorButton1.Text = "Shoulders Color 1"
                KryptonColorButton1.SelectedColor = Jersey.c15
                dbSelectColorItem.Text = "Shoulders Color 1"
                KryptonContextMenuRadioButton15.Enabled = True
                KryptonContextMenuRadioButton19.Enabled = True
                KryptonContextMenuRadioButton15.Checked = True

            Case "Style 2"
                Jersey.selShoulders = 6
                Jersey.selColor = 15
                KryptonColorButton1.Text = "Shoulders Color 1"
                KryptonColorButton1.SelectedColor = Jersey.c15
                dbSelectColorItem.Text = "Shoulders Color 1"
                KryptonContextMenuRadioButton15.Enabled = True
                KryptonContextMenuRadioButton19.Enabled = True
                KryptonContextMenuRadioButton15.Checked = True

            Case "Shoulders-Placket"
                Jersey.selShoulders = 7
                Jersey.selColor = 15
                KryptonColorButton1.Text = "Shoulders Color 1"
                KryptonColorButton1.SelectedColor = Jersey.c15
                dbSelectColorItem.Text = "Shoulders Color 1"
                KryptonContextMenuRadioButton15.Enabled = True
                KryptonContextMenuRadioButton19.Enabled = True
                KryptonContextMenuRadioButton15.Checked = True

        End Select
        ' With no outer FormIsLoaded gate, DoNotLoad is the only flag that can stop this handler
        ' from requesting a repaint, and the check runs even when the text matched no Case.
        If DoNotLoad = False Then
            pbJersey.Invalidate()
        End If
    End Sub

End Class
