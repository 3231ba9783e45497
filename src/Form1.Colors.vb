' Manages the jersey editor's colour slots, logo hit-testing, drag clamping and side-panel state.
' The PointIsOverPicture functions report whether a form point lands on a non-transparent pixel of
' one of five logo bitmaps, and they move focus to a slider as a side effect. moveIsInBounds turns
' a requested drag position into a clamped top-left point near a PictureBox. The twenty-six
' colours live in c1 to c26, and the slot being edited is the number in selColor. The menu radio
' buttons choose that slot and load its colour into KryptonColorButton1, while the button and the
' eyedropper write edits back into that slot. The header handlers expand one panel at a time, and
' Header3 also reapplies the texture controls for the texture named in cboTextures.
Imports ComponentFactory.Krypton.Toolkit
Imports System.Drawing.Drawing2D
Imports ColorPickerLib
Imports Jersey_Creator.BitmapManipulation
Imports AutoUpdaterDotNET
Imports CustomFontDialog

Partial Public Class Form1

    ''' <summary>
    ''' Hit-tests logo 6: points outside logoLocation6 return False at once, and points inside are
    ''' converted to bitmap coordinates to read their alpha. Right and Bottom are exclusive, so for
    ''' a rectangle at (100,50) sized 40x30, point (139,79) reads local pixel (39,29) and point
    ''' (140,79) returns False. curLogo6 must be at least as large as logoLocation6, because
    ''' GetPixel throws for coordinates outside the bitmap.
    ''' </summary>
    Private Function PointIsOverPicture6(ByVal x As Integer, ByVal y As Integer) As Boolean
        ' If x or y are outside thePicture, there's no need to continue.
        If x < logoLocation6.Left OrElse y < logoLocation6.Top _
        OrElse x >= logoLocation6.Right OrElse y >= logoLocation6.Bottom _
        Then Return False

        ' Get the pixel at (x, y).
        Dim pt As New Point(x - logoLocation6.X, y - logoLocation6.Y)
        ' Focus moves to Slider2 whenever the point is inside the rectangle, before the alpha is
        ' known, so a hit on a transparent pixel still changes focus.
        Slider2.Select()
        ' Any alpha above zero counts as a hit, so semi-transparent edge pixels are treated as
        ' part of the logo.
        Dim px As Color = curLogo6.GetPixel(pt.X, pt.Y)

        ' If the alpha value is 0, return False.
        Return px.A > 0
    End Function
    ''' <summary>
    ''' Uses the same test as logo 6, but against logoLocation7 and curLogo7, and it also gives
    ''' focus to Slider2.
    ''' </summary>
    Private Function PointIsOverPicture7(ByVal x As Integer, ByVal y As Integer) As Boolean
        ' If x or y are outside thePicture, there's no need to continue.
        If x < logoLocation7.Left OrElse y < logoLocation7.Top _
        OrElse x >= logoLocation7.Right OrElse y >= logoLocation7.Bottom _
        Then Return False

        ' Get the pixel at (x, y).
        Dim pt As New Point(x - logoLocation7.X, y - logoLocation7.Y)
        Slider2.Select()
        Dim px As Color = curLogo7.GetPixel(pt.X, pt.Y)

        ' If the alpha value is 0, return False.
        Return px.A > 0
    End Function
    ''' <summary>
    ''' Tests logo 8 in the same way; from this logo on, focus goes to Slider3 instead of Slider2.
    ''' </summary>
    Private Function PointIsOverPicture8(ByVal x As Integer, ByVal y As Integer) As Boolean
        ' If x or y are outside thePicture, there's no need to continue.
        If x < logoLocation8.Left OrElse y < logoLocation8.Top _
        OrElse x >= logoLocation8.Right OrElse y >= logoLocation8.Bottom _
        Then Return False

        ' Get the pixel at (x, y).
        Dim pt As New Point(x - logoLocation8.X, y - logoLocation8.Y)
        Slider3.Select()
        Dim px As Color = curLogo8.GetPixel(pt.X, pt.Y)

        ' If the alpha value is 0, return False.
        Return px.A > 0
    End Function
    ''' <summary>
    ''' Tests logo 9 with logoLocation9 and curLogo9, and moves focus to Slider3 when the point is
    ''' inside the rectangle.
    ''' </summary>
    Private Function PointIsOverPicture9(ByVal x As Integer, ByVal y As Integer) As Boolean
        ' If x or y are outside thePicture, there's no need to continue.
        If x < logoLocation9.Left OrElse y < logoLocation9.Top _
        OrElse x >= logoLocation9.Right OrElse y >= logoLocation9.Bottom _
        Then Return False

        ' Get the pixel at (x, y).
        Dim pt As New Point(x - logoLocation9.X, y - logoLocation9.Y)
        Slider3.Select()
        Dim px As Color = curLogo9.GetPixel(pt.X, pt.Y)

        ' If the alpha value is 0, return False.
        Return px.A > 0
    End Function
    ''' <summary>
    ''' Tests logo 10 with logoLocation10 and curLogo10, and moves focus to Slider3 like logos 8 and
    ''' 9.
    ''' </summary>
    Private Function PointIsOverPicture10(ByVal x As Integer, ByVal y As Integer) As Boolean
        ' If x or y are outside thePicture, there's no need to continue.
        If x < logoLocation10.Left OrElse y < logoLocation10.Top _
        OrElse x >= logoLocation10.Right OrElse y >= logoLocation10.Bottom _
        Then Return False

        ' Get the pixel at (x, y).
        Dim pt As New Point(x - logoLocation10.X, y - logoLocation10.Y)
        Slider3.Select()
        Dim px As Color = curLogo10.GetPixel(pt.X, pt.Y)

        ' If the alpha value is 0, return False.
        Return px.A > 0
    End Function
    ''' <summary>
    ''' Returns the top-left point a dragged object should take, given the point the drag asks for.
    ''' Only objMoving's Width and Height are used as input. Its X and Y are overwritten, and
    ''' because Rectangle is a structure passed ByVal, the caller's rectangle is unchanged. Corner
    ''' cases are checked first and jump straight to the return, and single edges are handled after
    ''' them. The left edge triggers only when X is more than 40 pixels left of the container, but
    ''' the snap target is Left - 12.
    ''' </summary>
    Private Function moveIsInBounds(futurePosition As Point, objMoving As Rectangle, container As PictureBox) As Point
        ' Top-left corner case. With container bounds (10,20,300,400) and a request of (-40,10),
        ' -40 is below -30 and 10 is below 20, so the result is (-2,-6).
        If futurePosition.X < container.Bounds.Left - 40 Then
            If futurePosition.Y < container.Bounds.Top Then
                objMoving.X = container.Bounds.Left - 12
                objMoving.Y = container.Bounds.Top - 26
                GoTo shortCircuitOut
            End If
        End If
        ' Bottom-left corner case. With a 50x60 object in the same container, a request of
        ' (-40,380) gives 380+60=440 above Bottom 420, so the result is (-2,420-60-28) = (-2,332).
        If futurePosition.X < container.Bounds.Left - 40 Then
            If futurePosition.Y + objMoving.Height > container.Bounds.Bottom Then

                objMoving.X = container.Bounds.Left - 12
                objMoving.Y = container.Bounds.Bottom - objMoving.Height - 28
                GoTo shortCircuitOut
            End If
        End If
        ' Top-right corner case. The right test uses X + Width against Right with no margin. A
        ' request of (280,10) gives 330 above 310, so the result is (310-50-13, -6) = (247,-6).
        If futurePosition.Y < container.Bounds.Top Then
            If futurePosition.X + objMoving.Width > container.Bounds.Right Then
                objMoving.X = container.Bounds.Right - objMoving.Width - 13
                objMoving.Y = container.Bounds.Top - 26
                GoTo shortCircuitOut
            End If
        End If
        ' Bottom-right corner case. A request of (280,380) exceeds both Right and Bottom and snaps
        ' to (247,332).
        If futurePosition.Y + objMoving.Height > container.Bounds.Bottom Then
            If futurePosition.X + objMoving.Width > container.Bounds.Right Then

                objMoving.X = container.Bounds.Right - objMoving.Width - 13
                objMoving.Y = container.Bounds.Bottom - objMoving.Height - 28
                GoTo shortCircuitOut
            End If
        End If
        ' With no corner matched, at most one edge is clamped, in the order left, right, top,
        ' bottom, and the other coordinate is kept as requested. For example, (-40,100) becomes
        ' (-2,100).
        If futurePosition.X < container.Bounds.Left - 40 Then
            objMoving.X = container.Bounds.Left - 12
            objMoving.Y = futurePosition.Y
        ElseIf futurePosition.X + objMoving.Width > container.Bounds.Right Then

            objMoving.X = container.Bounds.Right - objMoving.Width - 13
            objMoving.Y = futurePosition.Y
        ElseIf futurePosition.Y < container.Bounds.Top Then
            objMoving.X = futurePosition.X
            objMoving.Y = container.Bounds.Top - 26
        ElseIf futurePosition.Y + objMoving.Height > container.Bounds.Bottom Then

            objMoving.X = futurePosition.X
            objMoving.Y = container.Bounds.Bottom - objMoving.Height - 28

        Else

            ' The request is already within the limits, so it is returned unchanged.
            objMoving.X = futurePosition.X
            objMoving.Y = futurePosition.Y
        End If
' Every corner branch jumps here so that the single-edge chain cannot overwrite the corner values.
shortCircuitOut:
        Return New Point(objMoving.X, objMoving.Y)
    End Function
    ''' <summary>
    ''' Takes a colour picked with the eyedropper. It shows the colour on the colour button and
    ''' stores it in the slot selected by selColor. A selColor outside 1 to 26 matches no case, so
    ''' only the button changes.
    ''' </summary>
    Private Sub GEyeDropper1_SelectedColorChanged(sender As Object, CurrColor As Color) Handles GEyeDropper1.SelectedColorChanged
        ' The button is updated before the slot is written, so it shows the sampled colour even
        ' when selColor matches no slot.
        KryptonColorButton1.SelectedColor = CurrColor
        Select Case selColor
            Case 1
                c1 = CurrColor
            Case 2
                c2 = CurrColor
            Case 3
                c3 = CurrColor
            Case 4
                c4 = CurrColor
            Case 5
                c5 = CurrColor
            Case 6
                c6 = CurrColor
            Case 7
                c7 = CurrColor
            Case 8
                c8 = CurrColor
            Case 9
                c9 = CurrColor
            Case 10
                c10 = CurrColor
            Case 11
                c11 = CurrColor
            Case 12
                c12 = CurrColor
            Case 13
                c13 = CurrColor
            Case 14
                c14 = CurrColor
            Case 15
                c15 = CurrColor
            Case 16
                c16 = CurrColor
            Case 17
                c17 = CurrColor
            Case 18
                c18 = CurrColor
            Case 19
                c19 = CurrColor
            Case 20
                c20 = CurrColor
            Case 21
                c21 = CurrColor
            Case 22
                c22 = CurrColor
            Case 23
                c23 = CurrColor
            Case 24
                c24 = CurrColor
            Case 25
                c25 = CurrColor
            Case 26
                c26 = CurrColor
        End Select
    End Sub
    ''' <summary>
    ''' Copies the button's colour into the active slot and then asks the jersey preview to repaint.
    ''' It maps selColor to a field in the same way as the eyedropper handler, so the two paths
    ''' always write to the same slot.
    ''' </summary>
    Private Sub KryptonColorButton1_SelectedColorChanged(sender As Object, e As ColorEventArgs) Handles KryptonColorButton1.SelectedColorChanged
        Select Case selColor
            Case 1
                c1 = KryptonColorButton1.SelectedColor
            Case 2
                c2 = KryptonColorButton1.SelectedColor
            Case 3
                c3 = KryptonColorButton1.SelectedColor
            Case 4
                c4 = KryptonColorButton1.SelectedColor
            Case 5
                c5 = KryptonColorButton1.SelectedColor
            Case 6
                c6 = KryptonColorButton1.SelectedColor
            Case 7
                c7 = KryptonColorButton1.SelectedColor
            Case 8
                c8 = KryptonColorButton1.SelectedColor
            Case 9
                c9 = KryptonColorButton1.SelectedColor
            Case 10
                c10 = KryptonColorButton1.SelectedColor
            Case 11
                c11 = KryptonColorButton1.SelectedColor
            Case 12
                c12 = KryptonColorButton1.SelectedColor
            Case 13
                c13 = KryptonColorButton1.SelectedColor
            Case 14
                c14 = KryptonColorButton1.SelectedColor
            Case 15
                c15 = KryptonColorButton1.SelectedColor
            Case 16
                c16 = KryptonColorButton1.SelectedColor
            Case 17
                c17 = KryptonColorButton1.SelectedColor
            Case 18
                c18 = KryptonColorButton1.SelectedColor
            Case 19
                c19 = KryptonColorButton1.SelectedColor
            Case 20
                c20 = KryptonColorButton1.SelectedColor
            Case 21
                c21 = KryptonColorButton1.SelectedColor
            Case 22
                c22 = KryptonColorButton1.SelectedColor
            Case 23
                c23 = KryptonColorButton1.SelectedColor
            Case 24
                c24 = KryptonColorButton1.SelectedColor
            Case 25
                c25 = KryptonColorButton1.SelectedColor
            Case 26
                c26 = KryptonColorButton1.SelectedColor
        End Select
        ' When DoNotLoad is True, the slot is still updated but pbJersey is not invalidated, so
        ' the preview shows the new colour only at its next repaint. Invalidate queues a repaint
        ' rather than drawing immediately.
        If DoNotLoad = False Then
            pbJersey.Invalidate()
        End If
        ' Choosing a colour closes the drop-down, so the flag is cleared to let the next click
        ' open it again.
        DroppedDown = False
    End Sub
    ''' <summary>
    ''' DroppedDown decides what a click does. If the flag is set, the click only clears it.
    ''' Otherwise the click opens the drop-down and sets it, so clicks alternate between opening and
    ''' resetting.
    ''' </summary>
    Private Sub KryptonColorButton1_Click(sender As Object, e As EventArgs) Handles KryptonColorButton1.Click
        If DroppedDown = True Then
            DroppedDown = False
        Else
            ' PerformDropDown opens the button's drop-down from code, and the flag is then set to
            ' record that it is open.
            KryptonColorButton1.PerformDropDown()
            DroppedDown = True
        End If
    End Sub
    ''' <summary>
    ''' Uses the same toggle as the colour button and shares the same DroppedDown flag. After the
    ''' colour button has opened its drop-down, the first click here only clears the flag instead of
    ''' opening this menu.
    ''' </summary>
    Private Sub dbSelectColorItem_Click(sender As Object, e As EventArgs) Handles dbSelectColorItem.Click
        If DroppedDown = True Then
            DroppedDown = False
        Else
            dbSelectColorItem.PerformDropDown()
            DroppedDown = True
        End If
    End Sub
    ''' <summary>
    ''' Selects slot 1. selColor is set before SelectedColor is assigned, so if that assignment
    ''' raises SelectedColorChanged, the handler writes c1 back into slot 1 rather than into the
    ''' slot chosen before.
    ''' </summary>
    Public Sub KryptonContextMenuRadioButton1_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton1.Click
        selColor = 1
        KryptonColorButton1.Text = "Front/Back Color"
        ' Loads the stored colour of the newly chosen slot, so the button always shows that slot's
        ' current value.
        KryptonColorButton1.SelectedColor = c1
        dbSelectColorItem.Text = "Front/Back"
        ' The menu is closed from code after the choice is applied.
        Me.KryptonContextMenu1.Close()
    End Sub
    ''' <summary>
    ''' Selects slot 2. Like every radio handler below, it sets selColor first, then labels both
    ''' buttons and loads the slot's stored colour.
    ''' </summary>
    Public Sub KryptonContextMenuRadioButton2_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton2.Click
        selColor = 2
        KryptonColorButton1.Text = "Short Sleeves Color"
        KryptonColorButton1.SelectedColor = c2
        dbSelectColorItem.Text = "Short Sleeves"
        Me.KryptonContextMenu1.Close()
    End Sub
    Public Sub KryptonContextMenuRadioButton3_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton3.Click
        selColor = 3
        KryptonColorButton1.Text = "Sleeves/Undershirt Color"
        KryptonColorButton1.SelectedColor = c3
        dbSelectColorItem.Text = "Sleeves/Undershirt"
        Me.KryptonContextMenu1.Close()
    End Sub
    Public Sub KryptonContextMenuRadioButton4_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton4.Click
        selColor = 4
        KryptonColorButton1.Text = "Collar Color"
        KryptonColorButton1.SelectedColor = c4
        dbSelectColorItem.Text = "Collar"
        Me.KryptonContextMenu1.Close()
    End Sub
    ''' <summary>
    ''' Slot 5 holds the main font colour. Slot 24 holds the second font colour, and slots 6, 17, 25
    ''' and 26 hold the outlines.
    ''' </summary>
    Public Sub KryptonContextMenuRadioButton5_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton5.Click
        selColor = 5
        KryptonColorButton1.Text = "Font Color"
        KryptonColorButton1.SelectedColor = c5
        dbSelectColorItem.Text = "Font"
        Me.KryptonContextMenu1.Close()
    End Sub
    Public Sub KryptonContextMenuRadioButton6_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton6.Click
        selColor = 6
        KryptonColorButton1.Text = "Font Outline 1 Color"
        KryptonColorButton1.SelectedColor = c6
        dbSelectColorItem.Text = "Font Outline 1"
        Me.KryptonContextMenu1.Close()
    End Sub
    Public Sub KryptonContextMenuRadioButton7_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton7.Click
        selColor = 7
        KryptonColorButton1.Text = "Pinstripes (Thin) Color"
        KryptonColorButton1.SelectedColor = c7
        dbSelectColorItem.Text = "Pinstripes (Thin)"
        Me.KryptonContextMenu1.Close()
    End Sub
    ''' <summary>
    ''' Piping uses two independent slots, 8 and 9, and each is loaded into the button separately.
    ''' </summary>
    Public Sub KryptonContextMenuRadioButton8_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton8.Click
        selColor = 8
        KryptonColorButton1.Text = "Piping Color 1"
        KryptonColorButton1.SelectedColor = c8
        dbSelectColorItem.Text = "Piping Color 1"
        Me.KryptonContextMenu1.Close()
    End Sub
    Public Sub KryptonContextMenuRadioButton9_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton9.Click
        selColor = 9
        KryptonColorButton1.Text = "Piping Color 2"
        KryptonColorButton1.SelectedColor = c9
        dbSelectColorItem.Text = "Piping Color 2"
        Me.KryptonContextMenu1.Close()
    End Sub
    ''' <summary>
    ''' Sleeve stripes use slots 10, 11 and 18. The third stripe colour is at 18, not 12.
    ''' </summary>
    Public Sub KryptonContextMenuRadioButton10_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton10.Click
        selColor = 10
        KryptonColorButton1.Text = "Sleeve Stripes Color 1"
        KryptonColorButton1.SelectedColor = c10
        dbSelectColorItem.Text = "Sleeve Stripes Color 1"
        Me.KryptonContextMenu1.Close()
    End Sub
    Public Sub KryptonContextMenuRadioButton11_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton11.Click
        selColor = 11
        KryptonColorButton1.Text = "Sleeve Stripes Color 2"
        KryptonColorButton1.SelectedColor = c11
        dbSelectColorItem.Text = "Sleeve Stripes Color 2"
        Me.KryptonContextMenu1.Close()
    End Sub
    Public Sub KryptonContextMenuRadioButton12_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton12.Click
        selColor = 12
        KryptonColorButton1.Text = "Pinstripes (Thick) Color"
        KryptonColorButton1.SelectedColor = c12
        dbSelectColorItem.Text = "Pinstripes (Thick)"
        Me.KryptonContextMenu1.Close()
    End Sub
    ''' <summary>
    ''' Slots 13 and 14 hold the thin and thick V-neck colours.
    ''' </summary>
    Public Sub KryptonContextMenuRadioButton13_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton13.Click
        selColor = 13
        KryptonColorButton1.Text = "V-Neck (Thin) Color"
        KryptonColorButton1.SelectedColor = c13
        dbSelectColorItem.Text = "V-Neck (Thin)"
        Me.KryptonContextMenu1.Close()
    End Sub
    Public Sub KryptonContextMenuRadioButton14_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton14.Click
        selColor = 14
        KryptonColorButton1.Text = "V-Neck (Thick) Color"
        KryptonColorButton1.SelectedColor = c14
        dbSelectColorItem.Text = "V-Neck (Thick)"
        Me.KryptonContextMenu1.Close()
    End Sub
    ''' <summary>
    ''' Shoulders use slots 15 and 19, which are not consecutive.
    ''' </summary>
    Public Sub KryptonContextMenuRadioButton15_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton15.Click
        selColor = 15
        KryptonColorButton1.Text = "Shoulders Color 1"
        KryptonColorButton1.SelectedColor = c15
        dbSelectColorItem.Text = "Shoulders Color 1"
        Me.KryptonContextMenu1.Close()
    End Sub
    Public Sub KryptonContextMenuRadioButton16_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton16.Click
        selColor = 16
        KryptonColorButton1.Text = "Side Panels Color"
        KryptonColorButton1.SelectedColor = c16
        dbSelectColorItem.Text = "Side Panels"
        Me.KryptonContextMenu1.Close()
    End Sub
    Public Sub KryptonContextMenuRadioButton17_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton17.Click
        selColor = 17
        KryptonColorButton1.Text = "Font Outline 2 Color"
        KryptonColorButton1.SelectedColor = c17
        dbSelectColorItem.Text = "Font Outline 2"
        Me.KryptonContextMenu1.Close()
    End Sub
    Public Sub KryptonContextMenuRadioButton18_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton18.Click
        selColor = 18
        KryptonColorButton1.Text = "Sleeve Stripes Color 3"
        KryptonColorButton1.SelectedColor = c18
        dbSelectColorItem.Text = "Sleeve Stripes Color 3"
        Me.KryptonContextMenu1.Close()
    End Sub
    Public Sub KryptonContextMenuRadioButton19_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton19.Click
        selColor = 19
        KryptonColorButton1.Text = "Shoulders Color 2"
        KryptonColorButton1.SelectedColor = c19
        dbSelectColorItem.Text = "Shoulders Color 2"
        Me.KryptonContextMenu1.Close()
    End Sub
    ''' <summary>
    ''' Slots 20 and 21 are the two miscellaneous colours.
    ''' </summary>
    Public Sub KryptonContextMenuRadioButton20_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton20.Click
        selColor = 20
        KryptonColorButton1.Text = "Miscellaneous Color 1"
        KryptonColorButton1.SelectedColor = c20
        dbSelectColorItem.Text = "Miscellaneous Color 1"
        Me.KryptonContextMenu1.Close()
    End Sub
    Public Sub KryptonContextMenuRadioButton21_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton21.Click
        selColor = 21
        KryptonColorButton1.Text = "Miscellaneous Color 2"
        KryptonColorButton1.SelectedColor = c21
        dbSelectColorItem.Text = "Miscellaneous Color 2"
        Me.KryptonContextMenu1.Close()
    End Sub
    Public Sub KryptonContextMenuRadioButton22_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton22.Click
        selColor = 22
        KryptonColorButton1.Text = "Color Buttons"
        KryptonColorButton1.SelectedColor = c22
        dbSelectColorItem.Text = "Color Buttons"
        Me.KryptonContextMenu1.Close()
    End Sub
    ''' <summary>
    ''' Slot 23 holds the seam colour. Header3_Click enables its radio button only for the Seams
    ''' texture, so this handler runs only while that texture is selected.
    ''' </summary>
    Public Sub KryptonContextMenuRadioButton23_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton23.Click
        selColor = 23
        KryptonColorButton1.Text = "Color Seams"
        KryptonColorButton1.SelectedColor = c23
        dbSelectColorItem.Text = "Color Seams"
        Me.KryptonContextMenu1.Close()
    End Sub
    Public Sub KryptonContextMenuRadioButton24_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton24.Click
        selColor = 24
        KryptonColorButton1.Text = "Font 2 Color"
        KryptonColorButton1.SelectedColor = c24
        dbSelectColorItem.Text = "Font 2"
        Me.KryptonContextMenu1.Close()
    End Sub
    Public Sub KryptonContextMenuRadioButton25_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton25.Click
        selColor = 25
        KryptonColorButton1.Text = "Font Outline 2-1 Color"
        KryptonColorButton1.SelectedColor = c25
        dbSelectColorItem.Text = "Font Outline 2-1"
        Me.KryptonContextMenu1.Close()
    End Sub
    ''' <summary>
    ''' Slot 26 is the last one, and it matches the highest case handled by the eyedropper and
    ''' colour-button handlers.
    ''' </summary>
    Public Sub KryptonContextMenuRadioButton26_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuRadioButton26.Click
        selColor = 26
        KryptonColorButton1.Text = "Font Outline 2-2 Color"
        KryptonColorButton1.SelectedColor = c26
        dbSelectColorItem.Text = "Font Outline 2-2"
        Me.KryptonContextMenu1.Close()
    End Sub
    ''' <summary>
    ''' Expands Header1 and collapses Header2, Header3 and Header8, so only one of these panels is
    ''' open at a time. The open panel's button spec shows PinVertical and the others show
    ''' PinHorizontal.
    ''' </summary>
    Private Sub Header1_Click(sender As Object, e As EventArgs) Handles Header1.Click
        Header1.Collapsed = False
        Header2.Collapsed = True
        Header3.Collapsed = True
        Header8.Collapsed = True
        ButtonSpecHeader1.Type = PaletteButtonSpecStyle.PinVertical
        ButtonSpecHeader2.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader3.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader8.Type = PaletteButtonSpecStyle.PinHorizontal
    End Sub
    ''' <summary>
    ''' Applies the same accordion pattern with Header2 as the open panel.
    ''' </summary>
    Private Sub Header2_Click(sender As Object, e As EventArgs) Handles Header2.Click
        Header1.Collapsed = True
        Header2.Collapsed = False
        Header3.Collapsed = True
        Header8.Collapsed = True
        ButtonSpecHeader1.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader2.Type = PaletteButtonSpecStyle.PinVertical
        ButtonSpecHeader3.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader8.Type = PaletteButtonSpecStyle.PinHorizontal
    End Sub
    ''' <summary>
    ''' Opens Header3 in the same way, then resets the texture controls and the colour selection
    ''' from cboTextures.Text. Each time this panel opens, the edited slot jumps back to slot 1, or
    ''' to slot 23 for Seams.
    ''' </summary>
    Private Sub Header3_Click(sender As Object, e As EventArgs) Handles Header3.Click
        Header1.Collapsed = True
        Header2.Collapsed = True
        Header3.Collapsed = False
        Header8.Collapsed = True
        ButtonSpecHeader1.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader2.Type = PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader3.Type = PaletteButtonSpecStyle.PinVertical
        ButtonSpecHeader8.Type = PaletteButtonSpecStyle.PinHorizontal
        ' The match is on exact display text. Any other text, including an empty one, leaves
        ' selTexture and all controls as they were.
        Select Case cboTextures.Text
            ' No texture: every texture control is disabled, but UseTexturesLight and
            ' UseTexturesDark are not changed here.
            Case "None"
                selTexture = 0
                chkTexturesLight.Enabled = False
                chkTexturesDark.Enabled = False
                txtOpacityPercentTexturesLight.Enabled = False
                txtOpacityPercentTexturesDark.Enabled = False
                tbTexturesLight.Enabled = False
                tbTexturesDark.Enabled = False
                ' The selection resets to Front/Back, with the same labels and colour load as the
                ' slot-1 radio handler, and its radio button is checked.
                selColor = 1
                KryptonColorButton1.Text = "Front/Back Color"
                KryptonColorButton1.SelectedColor = c1
                dbSelectColorItem.Text = "Front/Back"
                KryptonContextMenuRadioButton1.Checked = True
                ' The seam slot is unavailable without the Seams texture, so its radio button is
                ' both disabled and unchecked.
                KryptonContextMenuRadioButton23.Enabled = False
                KryptonContextMenuRadioButton23.Checked = False
            ' Cotton enables both light and dark checkboxes. Each layer's opacity box and trackbar
            ' are enabled only when that layer's checkbox is ticked, and the Use flags copy the
            ' checkbox states.
            Case "Cotton"
                selTexture = 1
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
            ' Mesh applies the same settings as Cotton, except that selTexture is set to 2.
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
            ' The Seams texture has no light layer. The light controls are disabled, but
            ' UseTexturesLight keeps whatever value it had before, while the dark layer follows
            ' chkTexturesDark as in the other textures.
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
                ' Seams switches editing straight to slot 23 and enables and checks its radio
                ' button, so the seam colour is the one being edited.
                selColor = 23
                KryptonColorButton1.Text = "Color Seams Color"
                KryptonColorButton1.SelectedColor = c23
                dbSelectColorItem.Text = "Color Seams"
                KryptonContextMenuRadioButton23.Enabled = True
                KryptonContextMenuRadioButton23.Checked = True
        End Select
    End Sub
End Class
