' Lets the user move and resize image and text patches drawn on the jersey picture with the mouse.
' A mouse press hit-tests each active patch against its rectangle and its bitmap's alpha channel.
' For every patch under the cursor it raises a DraggingN flag and stores the offset from the
' cursor to the patch corner. While a button is held, MouseMove turns the cursor position back
' into a patch location, limits it with moveIsInBounds and repaints pbJersey. With no drag active,
' MouseMove instead records in the overpicN flags which patch is under the cursor, and the wheel
' handler uses those flags to choose which patch's newWidth/newHeight to change. Releasing the
' button clears every drag flag, and patch 7 is moved or resized together with text patches 4 and
' 5.
Imports System.Resources
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports AutoUpdaterDotNET
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports MRG.Controls.UI

Partial Public Class Form1

    'patch mover

    'large text patch
    Dim OffsetX As Integer
    ''' <summary>
    ''' Together with OffsetX, holds the large patch's location minus the press point, set in
    ''' pbJersey_MouseDown and added back to the cursor in pbJersey_MouseMove so the point that was
    ''' grabbed stays under the cursor.
    ''' </summary>
    Dim OffsetY As Integer

    'side patches
    Dim OffsetX2 As Integer
    ''' <summary>
    ''' Each numbered OffsetX/OffsetY pair belongs to the logoLocation and Dragging field with the
    ''' same number. The pair is only meaningful while that Dragging flag is True.
    ''' </summary>
    Dim OffsetY2 As Integer
    Dim OffsetX3 As Integer
    Dim OffsetY3 As Integer

    'text patches
    Dim OffsetX4 As Integer
    ''' <summary>
    ''' Pairs 4 to 6 follow the three selTextPath choices. Pair 7 can be set by its own press or by
    ''' a press on patch 4 or 5 when LockSwash is on, so the two patches keep their relative spacing
    ''' while dragged.
    ''' </summary>
    Dim OffsetY4 As Integer
    Dim OffsetX5 As Integer
    Dim OffsetY5 As Integer
    Dim OffsetX6 As Integer
    Dim OffsetY6 As Integer
    Dim OffsetX7 As Integer
    Dim OffsetY7 As Integer

    'second text patches
    Dim OffsetX8 As Integer
    ''' <summary>
    ''' Pairs 8 to 10 follow the three selTextPath2 choices in the same way. No LockSwash link
    ''' applies to them.
    ''' </summary>
    Dim OffsetY8 As Integer
    Dim OffsetX9 As Integer
    Dim OffsetY9 As Integer
    Dim OffsetX10 As Integer
    Dim OffsetY10 As Integer

#Region "Resize Logos"


    ''' <summary>
    ''' Resizes whichever patch the last hover test in pbJersey_MouseMove marked with an overpicN
    ''' flag. The flags are checked in order 1 to 10, and only the first True one is handled because
    ''' each branch ends with Exit Sub. Every notch changes width and height by 2, whatever the size
    ''' of e.Delta. A Delta of 0 leaves the size alone but still writes the slider value.
    ''' </summary>
    Private Sub Form1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        If overpic1 Then
            If e.Delta > 0 Then
                ' Growth is allowed only while both dimensions are below 499, and shrinking only
                ' while both are above 21. An even width of 498 therefore reaches 500, while an
                ' odd 497 stops at 499. Shrinking stops at 20 or 21 in the same way.
                If newWidth < 499 And newHeight < 499 Then
                    newWidth += 2
                    newHeight += 2
                End If
            ElseIf e.Delta < 0 Then
                If newWidth > 21 And newHeight > 21 Then
                    newWidth -= 2
                    newHeight -= 2
                End If
            End If
            ' The slider receives the larger dimension. For example, 120x80 scrolled up once
            ' becomes 122x82, and Slider1.Value becomes 122.
            Slider1.Value = Math.Max(newWidth, newHeight)
            Exit Sub
        ElseIf overpic2 Then
            If e.Delta > 0 Then
                If newWidth2 < 499 And newHeight2 < 499 Then
                    newWidth2 += 2
                    newHeight2 += 2
                End If
            ElseIf e.Delta < 0 Then
                If newWidth2 > 21 And newHeight2 > 21 Then
                    newWidth2 -= 2
                    newHeight2 -= 2
                End If
            End If
            tbResizeLeftPatch.Value = Math.Max(newWidth2, newHeight2)
            Exit Sub
        ElseIf overpic3 Then
            If e.Delta > 0 Then
                If newWidth3 < 499 And newHeight3 < 499 Then
                    newWidth3 += 2
                    newHeight3 += 2
                End If
            ElseIf e.Delta < 0 Then
                If newWidth3 > 21 And newHeight3 > 21 Then
                    newWidth3 -= 2
                    newHeight3 -= 2
                End If
            End If
            tbResizeRightPatch.Value = Math.Max(newWidth3, newHeight3)
            Exit Sub
        ElseIf overpic4 Then
            If e.Delta > 0 Then
                ' The guard looks only at patch 4's size, yet patch 7 is grown too. This keeps the
                ' two the same distance apart in size, regardless of whether LockSwash is on.
                If newWidth4 < 499 And newHeight4 < 499 Then
                    newWidth4 += 2
                    newHeight4 += 2
                    newWidth7 += 2
                    newHeight7 += 2
                End If
            ElseIf e.Delta < 0 Then
                If newWidth4 > 21 And newHeight4 > 21 Then
                    newWidth4 -= 2
                    newHeight4 -= 2
                    newWidth7 -= 2
                    newHeight7 -= 2
                End If
            End If
            Slider2.Value = Math.Max(newWidth4, newHeight4)
            Exit Sub
        ElseIf overpic5 Then
            If e.Delta > 0 Then
                If newWidth5 < 499 And newHeight5 < 499 Then
                    newWidth5 += 2
                    newHeight5 += 2
                    newWidth7 += 2
                    newHeight7 += 2
                End If
            ElseIf e.Delta < 0 Then
                If newWidth5 > 21 And newHeight5 > 21 Then
                    newWidth5 -= 2
                    newHeight5 -= 2
                    newWidth7 -= 2
                    newHeight7 -= 2
                End If
            End If
            Slider2.Value = Math.Max(newWidth5, newHeight5)
            Exit Sub
        ElseIf overpic6 Then
            If e.Delta > 0 Then
                If newWidth6 < 499 And newHeight6 < 499 Then
                    newWidth6 += 2
                    newHeight6 += 2
                End If
            ElseIf e.Delta < 0 Then
                If newWidth6 > 21 And newHeight6 > 21 Then
                    newWidth6 -= 2
                    newHeight6 -= 2
                End If
            End If
            Slider2.Value = Math.Max(newWidth6, newHeight6)
            Exit Sub
        ElseIf overpic7 Then
            If e.Delta > 0 Then
                ' Patch 7 carries along the text patch of the current selTextPath: 4 for choice 1,
                ' 5 for choice 2. For any other selTextPath only patch 7 changes.
                If newWidth7 < 499 And newHeight7 < 499 Then
                    newWidth7 += 2
                    newHeight7 += 2
                    Select Case selTextPath
                        Case 1
                            newWidth4 += 2
                            newHeight4 += 2
                        Case 2
                            newWidth5 += 2
                            newHeight5 += 2
                    End Select
                End If
            ElseIf e.Delta < 0 Then
                If newWidth7 > 21 And newHeight7 > 21 Then
                    newWidth7 -= 2
                    newHeight7 -= 2
                    Select Case selTextPath
                        Case 1
                            newWidth4 -= 2
                            newHeight4 -= 2
                        Case 2
                            newWidth5 -= 2
                            newHeight5 -= 2
                    End Select
                End If
            End If
            Slider2.Value = Math.Max(newWidth7, newHeight7)
            ' Only this branch rescales a bitmap directly. It rebuilds patch 4 or patch 5 from its
            ' original logo, and choice 2 passes selTextAngle as well. No rescale runs when
            ' selTextPath is neither 1 nor 2.
            Select Case selTextPath
                Case 1
                    scaleImage(originalLogo4, 4)
                Case 2
                    scaleImage(originalLogo5, 5, selTextAngle)
            End Select
            Exit Sub
        ElseIf overpic8 Then
            If e.Delta > 0 Then
                If newWidth8 < 499 And newHeight8 < 499 Then
                    newWidth8 += 2
                    newHeight8 += 2
                End If
            ElseIf e.Delta < 0 Then
                If newWidth8 > 21 And newHeight8 > 21 Then
                    newWidth8 -= 2
                    newHeight8 -= 2
                End If
            End If
            Slider3.Value = Math.Max(newWidth8, newHeight8)
            Exit Sub
        ElseIf overpic9 Then
            If e.Delta > 0 Then
                If newWidth9 < 499 And newHeight9 < 499 Then
                    newWidth9 += 2
                    newHeight9 += 2
                End If
            ElseIf e.Delta < 0 Then
                If newWidth9 > 21 And newHeight9 > 21 Then
                    newWidth9 -= 2
                    newHeight9 -= 2
                End If
            End If
            Slider3.Value = Math.Max(newWidth9, newHeight9)
            Exit Sub
        ElseIf overpic10 Then
            If e.Delta > 0 Then
                If newWidth10 < 499 And newHeight10 < 499 Then
                    newWidth10 += 2
                    newHeight10 += 2
                End If
            ElseIf e.Delta < 0 Then
                If newWidth10 > 21 And newHeight10 > 21 Then
                    newWidth10 -= 2
                    newHeight10 -= 2
                End If
            End If
            Slider3.Value = Math.Max(newWidth10, newHeight10)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Marks every patch under the press point as being dragged and stores its grab offset. The
    ''' checks are separate Ifs rather than ElseIf, so overlapping patches can all be flagged at
    ''' once; pbJersey_MouseMove then moves only the first one in its ElseIf order. Each
    ''' PointIsOverPicture call also moves focus to that patch's slider whenever the point falls in
    ''' its rectangle.
    ''' </summary>
    Private Sub pbJersey_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbJersey.MouseDown
        If FromImage = True Then ' if upload image is selected... instead of using text
            If PointIsOverPicture(e.X, e.Y) Then 'large text patch
                Dragging = True
                ' Worked example: a patch at (100, 50) pressed at (130, 70) gives an offset of
                ' (-30, -20). Moving to (140, 90) then places the patch at (110, 70).
                OffsetX = logoLocation.X - e.X
                OffsetY = logoLocation.Y - e.Y
            End If
        End If
        ' The side patches are hit-tested only when a bitmap is loaded and their checkbox is
        ' ticked. Otherwise GetPixel would be called on a missing image.
        If curLogo2 IsNot Nothing And chkUseLeftPatch.Checked Then ' left side patch
            If PointIsOverPicture2(e.X, e.Y) Then
                Dragging2 = True
                OffsetX2 = logoLocation2.X - e.X
                OffsetY2 = logoLocation2.Y - e.Y
            End If
        End If
        If curLogo3 IsNot Nothing And chkUseRightPatch.Checked Then ' right side patch
            If PointIsOverPicture3(e.X, e.Y) Then
                Dragging3 = True
                OffsetX3 = logoLocation3.X - e.X
                OffsetY3 = logoLocation3.Y - e.Y
            End If
        End If

        If FromFont = True Then ' must be from font...
            If noText = False Then
                Select Case selTextPath
                    Case 1
                        If PointIsOverPicture4(e.X, e.Y) Then 'text patch 1st sample
                            Dragging4 = True
                            OffsetX4 = logoLocation4.X - e.X
                            OffsetY4 = logoLocation4.Y - e.Y
                            ' With LockSwash on, a hit on text patch 4 also starts dragging patch
                            ' 7, using patch 7's own offset from the same press point.
                            If LockSwash = True Then ' we want to swash in the same position as the text
                                Dragging7 = True
                                OffsetX7 = logoLocation7.X - e.X
                                OffsetY7 = logoLocation7.Y - e.Y
                            End If
                        End If
                        ' A hit on patch 7 likewise starts dragging patch 4. In pbJersey_MouseMove
                        ' the Dragging4 branch comes before Dragging7, so both patches are then
                        ' moved by that one branch.
                        If PointIsOverPicture7(e.X, e.Y) Then 'text patch1(swash)
                            Dragging7 = True
                            OffsetX7 = logoLocation7.X - e.X
                            OffsetY7 = logoLocation7.Y - e.Y
                            If LockSwash = True Then  ' we want to swash in the same position as the text
                                Dragging4 = True
                                OffsetX4 = logoLocation4.X - e.X
                                OffsetY4 = logoLocation4.Y - e.Y
                            End If
                        End If
                    Case 2
                        If PointIsOverPicture5(e.X, e.Y) Then 'text patch 1st sample
                            Dragging5 = True
                            OffsetX5 = logoLocation5.X - e.X
                            OffsetY5 = logoLocation5.Y - e.Y
                            If LockSwash = True Then ' we want to swash in the same position as the text
                                Dragging7 = True
                                OffsetX7 = logoLocation7.X - e.X
                                OffsetY7 = logoLocation7.Y - e.Y
                            End If
                        End If
                        If PointIsOverPicture7(e.X, e.Y) Then 'text patch1(swash)
                            Dragging7 = True
                            OffsetX7 = logoLocation7.X - e.X
                            OffsetY7 = logoLocation7.Y - e.Y
                            If LockSwash = True Then  ' we want to swash in the same position as the text
                                Dragging5 = True
                                OffsetX5 = logoLocation5.X - e.X
                                OffsetY5 = logoLocation5.Y - e.Y
                            End If
                        End If
                    Case 3
                        ' The third text choice has no linked patch 7, so only patch 6 is flagged.
                        If PointIsOverPicture6(e.X, e.Y) Then 'text patch 1st sample
                            Dragging6 = True
                            OffsetX6 = logoLocation6.X - e.X
                            OffsetY6 = logoLocation6.Y - e.Y
                        End If
                End Select
            End If
        End If

        ' The second text set is hit-tested independently of the first, according to noText2 and
        ' selTextPath2.
        If FromFont = True Then ' must be from font...
            If noText2 = False Then
                Select Case selTextPath2
                    Case 1
                        If PointIsOverPicture8(e.X, e.Y) Then 'text patch 1st sample
                            Dragging8 = True
                            OffsetX8 = logoLocation8.X - e.X
                            OffsetY8 = logoLocation8.Y - e.Y

                        End If

                    Case 2
                        If PointIsOverPicture9(e.X, e.Y) Then 'text patch 1st sample
                            Dragging9 = True
                            OffsetX9 = logoLocation9.X - e.X
                            OffsetY9 = logoLocation9.Y - e.Y

                        End If

                    Case 3
                        If PointIsOverPicture10(e.X, e.Y) Then 'text patch 1st sample
                            Dragging10 = True
                            OffsetX10 = logoLocation10.X - e.X
                            OffsetY10 = logoLocation10.Y - e.Y

                        End If
                End Select
            End If
        End If

    End Sub

    ''' <summary>
    ''' During a drag, rebuilds the location of the first flagged patch, in ElseIf order, from the
    ''' cursor plus its stored offset. Each branch also requires the patch to still be in use, for
    ''' example a loaded bitmap or a matching selTextPath. If a flag is set but its condition now
    ''' fails, the next branch is tried and may reach the hover code.
    ''' </summary>
    Private Sub pbJersey_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbJersey.MouseMove
        If Dragging = True And FromImage = True Then
            Dim newLocation As Point = New Point(e.X + OffsetX, e.Y + OffsetY)
            ' moveIsInBounds receives both the proposed point and the current rectangle. The
            ' result it returns is what gets stored, so the stored location may differ from cursor
            ' plus offset.
            newLocation = moveIsInBounds(newLocation, logoLocation, pbJersey)
            logoLocation.X = newLocation.X
            logoLocation.Y = newLocation.Y
            ' While DoNotLoad is True the location still updates but nothing is repainted. The
            ' patch appears at its new place on the next repaint.
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        ElseIf Dragging2 = True And curLogo2 IsNot Nothing Then
            Dim newLocation2 As Point = New Point(e.X + OffsetX2, e.Y + OffsetY2)
            newLocation2 = moveIsInBounds(newLocation2, logoLocation2, pbJersey)
            logoLocation2.X = newLocation2.X
            logoLocation2.Y = newLocation2.Y
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        ElseIf Dragging3 = True And curLogo3 IsNot Nothing Then
            Dim newLocation3 As Point = New Point(e.X + OffsetX3, e.Y + OffsetY3)
            newLocation3 = moveIsInBounds(newLocation3, logoLocation3, pbJersey)
            logoLocation3.X = newLocation3.X
            logoLocation3.Y = newLocation3.Y
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If

        ElseIf Dragging4 = True And selTextPath = 1 Then
            Dim newLocation4 As Point = New Point(e.X + OffsetX4, e.Y + OffsetY4)
            newLocation4 = moveIsInBounds(newLocation4, logoLocation4, pbJersey)
            logoLocation4.X = newLocation4.X
            logoLocation4.Y = newLocation4.Y
            ' With LockSwash on, patch 7 moves in the same event using its own offset, so both
            ' patches shift by the same cursor movement.
            If LockSwash = True Then

                Dim newLocation7 As Point = New Point(e.X + OffsetX7, e.Y + OffsetY7)
                newLocation7 = moveIsInBounds(newLocation7, logoLocation7, pbJersey)
                logoLocation7.X = newLocation7.X
                logoLocation7.Y = newLocation7.Y
            End If
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        ElseIf Dragging5 = True And selTextPath = 2 Then
            Dim newLocation5 As Point = New Point(e.X + OffsetX5, e.Y + OffsetY5)
            newLocation5 = moveIsInBounds(newLocation5, logoLocation5, pbJersey)
            logoLocation5.X = newLocation5.X
            logoLocation5.Y = newLocation5.Y
            If LockSwash = True Then
                Dim newLocation7 As Point = New Point(e.X + OffsetX7, e.Y + OffsetY7)
                newLocation7 = moveIsInBounds(newLocation7, logoLocation7, pbJersey)
                logoLocation7.X = newLocation7.X
                logoLocation7.Y = newLocation7.Y
            End If
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        ElseIf Dragging6 = True And selTextPath = 3 Then
            Dim newLocation6 As Point = New Point(e.X + OffsetX6, e.Y + OffsetY6)
            newLocation6 = moveIsInBounds(newLocation6, logoLocation6, pbJersey)
            logoLocation6.X = newLocation6.X
            logoLocation6.Y = newLocation6.Y
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        ElseIf Dragging7 = True And selTextPath = 1 Then
            Dim newLocation7 As Point = New Point(e.X + OffsetX7, e.Y + OffsetY7)
            newLocation7 = moveIsInBounds(newLocation7, logoLocation7, pbJersey)
            logoLocation7.X = newLocation7.X
            logoLocation7.Y = newLocation7.Y
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        ElseIf Dragging7 = True And selTextPath = 2 Then
            Dim newLocation7 As Point = New Point(e.X + OffsetX7, e.Y + OffsetY7)
            newLocation7 = moveIsInBounds(newLocation7, logoLocation7, pbJersey)
            logoLocation7.X = newLocation7.X
            logoLocation7.Y = newLocation7.Y
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If

        ElseIf Dragging8 = True And selTextPath2 = 1 Then
            Dim newLocation8 As Point = New Point(e.X + OffsetX8, e.Y + OffsetY8)
            newLocation8 = moveIsInBounds(newLocation8, logoLocation8, pbJersey)
            logoLocation8.X = newLocation8.X
            logoLocation8.Y = newLocation8.Y
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        ElseIf Dragging9 = True And selTextPath2 = 2 Then
            Dim newLocation9 As Point = New Point(e.X + OffsetX9, e.Y + OffsetY9)
            newLocation9 = moveIsInBounds(newLocation9, logoLocation9, pbJersey)
            logoLocation9.X = newLocation9.X
            logoLocation9.Y = newLocation9.Y
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        ElseIf Dragging10 = True And selTextPath2 = 3 Then
            Dim newLocation10 As Point = New Point(e.X + OffsetX10, e.Y + OffsetY10)
            newLocation10 = moveIsInBounds(newLocation10, logoLocation10, pbJersey)
            logoLocation10.X = newLocation10.X
            logoLocation10.Y = newLocation10.Y
            If DoNotLoad = False Then
                pbJersey.Invalidate()
            End If
        Else
            ' No drag is active, so the cursor is hover-tested instead. Every patch whose test
            ' passes sets its overpicN flag, and the cursor becomes SizeAll if any patch is hit.
            ' The wheel handler depends on these flags.
            Dim pointCur As Cursor = Cursors.Default
            If PointIsOverPicture(e.X, e.Y) And FromImage = True Then 'upload image only
                pointCur = Cursors.SizeAll
                overpic1 = True
            Else
                overpic1 = False
            End If
            ' When a side patch is off or has no bitmap, its overpic flag is not touched here and
            ' keeps whatever value it last had.
            If curLogo2 IsNot Nothing And chkUseLeftPatch.Checked Then
                If PointIsOverPicture2(e.X, e.Y) Then
                    pointCur = Cursors.SizeAll
                    overpic2 = True
                Else
                    overpic2 = False
                End If
            End If
            If curLogo3 IsNot Nothing And chkUseRightPatch.Checked Then
                If PointIsOverPicture3(e.X, e.Y) Then
                    pointCur = Cursors.SizeAll
                    overpic3 = True
                Else
                    overpic3 = False
                End If
            End If
            If FromFont = True Then
                If noText = False Then
                    ' Only the flags for the current selTextPath choice are refreshed. Flags for
                    ' the other choices keep their previous values.
                    Select Case selTextPath
                        Case 1
                            If PointIsOverPicture4(e.X, e.Y) Then
                                pointCur = Cursors.SizeAll
                                overpic4 = True
                            Else
                                overpic4 = False
                            End If
                            If PointIsOverPicture7(e.X, e.Y) Then
                                pointCur = Cursors.SizeAll
                                overpic7 = True
                            Else
                                overpic7 = False
                            End If
                        Case 2
                            If PointIsOverPicture5(e.X, e.Y) Then
                                pointCur = Cursors.SizeAll
                                overpic5 = True
                            Else
                                overpic5 = False
                            End If
                            If PointIsOverPicture7(e.X, e.Y) Then
                                pointCur = Cursors.SizeAll
                                overpic7 = True
                            Else
                                overpic7 = False
                            End If
                        Case 3
                            If PointIsOverPicture6(e.X, e.Y) Then
                                pointCur = Cursors.SizeAll
                                overpic6 = True
                            Else
                                overpic6 = False
                            End If
                    End Select
                End If
            End If
            ' The same hover test for the second text set, driven by noText2 and selTextPath2.
            If FromFont = True Then
                If noText2 = False Then
                    Select Case selTextPath2
                        Case 1
                            If PointIsOverPicture8(e.X, e.Y) Then
                                pointCur = Cursors.SizeAll
                                overpic8 = True
                            Else
                                overpic8 = False
                            End If

                        Case 2
                            If PointIsOverPicture9(e.X, e.Y) Then
                                pointCur = Cursors.SizeAll
                                overpic9 = True
                            Else
                                overpic9 = False
                            End If

                        Case 3
                            If PointIsOverPicture10(e.X, e.Y) Then
                                pointCur = Cursors.SizeAll
                                overpic10 = True
                            Else
                                overpic10 = False
                            End If

                    End Select
                End If

            End If

            ' The cursor is assigned only when it changes, which avoids reassigning it on every
            ' mouse move.
            If Not pbJersey.Cursor = pointCur Then
                pbJersey.Cursor = pointCur
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ends every drag on any button release. The offsets stay stored but are ignored until the
    ''' next press sets a flag again.
    ''' </summary>
    Private Sub pbJersey_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbJersey.MouseUp
        Dragging = False
        Dragging2 = False
        Dragging3 = False
        Dragging4 = False
        Dragging5 = False
        Dragging6 = False
        Dragging7 = False
        Dragging8 = False
        Dragging9 = False
        Dragging10 = False
    End Sub

    ''' <summary>
    ''' Hit test for the large patch. A point counts as a hit only when it lies inside logoLocation
    ''' and the matching pixel of curLogo is not fully transparent. The check relies on the
    ''' rectangle not being larger than the bitmap, because GetPixel throws for coordinates outside
    ''' the bitmap.
    ''' </summary>
    Private Function PointIsOverPicture(ByVal x As Integer, ByVal y As Integer) As Boolean
        ' See if the point is inside the image's rectangle.
        Dim p As Point = New Point(x, y)
        ' Right and Bottom are exclusive. A rectangle at X = 100 with width 50 accepts x values
        ' 100 to 149, which map to pixel columns 0 to 49.
        If p.X < logoLocation.Left OrElse p.Y < logoLocation.Top OrElse p.X >= logoLocation.Right OrElse p.Y >= logoLocation.Bottom Then Return False
        Dim x2 As Integer = p.X - logoLocation.X
        Dim y2 As Integer = p.Y - logoLocation.Y
        ' Focus moves to Slider1 for any point inside the rectangle, including transparent pixels
        ' that end up returning False.
        Slider1.Select()
        ' See if the point's color is not transparent.
        Return Not (curLogo.GetPixel(x2, y2).A = 0)
    End Function
    ''' <summary>
    ''' Same test for the left side patch, using logoLocation2 and curLogo2. It moves focus to
    ''' tbResizeLeftPatch whenever the point is inside the rectangle.
    ''' </summary>
    Private Function PointIsOverPicture2(ByVal x As Integer, ByVal y As Integer) As Boolean
        ' See if the point is inside the image's rectangle.
        Dim p2 As Point = New Point(x, y)
        If p2.X < logoLocation2.Left OrElse p2.Y < logoLocation2.Top OrElse p2.X >= logoLocation2.Right OrElse p2.Y >= logoLocation2.Bottom Then Return False
        Dim x2 As Integer = p2.X - logoLocation2.X
        Dim y2 As Integer = p2.Y - logoLocation2.Y
        tbResizeLeftPatch.Select()
        ' See if the point's color is not transparent.
        Return Not (curLogo2.GetPixel(x2, y2).A = 0)
    End Function
    ''' <summary>
    ''' Same test for the right side patch, using logoLocation3 and curLogo3. It moves focus to
    ''' tbResizeRightPatch whenever the point is inside the rectangle.
    ''' </summary>
    Private Function PointIsOverPicture3(ByVal x As Integer, ByVal y As Integer) As Boolean
        ' See if the point is inside the image's rectangle.
        Dim p3 As Point = New Point(x, y)
        If p3.X < logoLocation3.Left OrElse p3.Y < logoLocation3.Top OrElse p3.X >= logoLocation3.Right OrElse p3.Y >= logoLocation3.Bottom Then Return False
        Dim x2 As Integer = p3.X - logoLocation3.X
        Dim y2 As Integer = p3.Y - logoLocation3.Y
        tbResizeRightPatch.Select()
        ' See if the point's color is not transparent.
        Return Not (curLogo3.GetPixel(x2, y2).A = 0)
    End Function
    ''' <summary>
    ''' Same test for text patch 4, using curLogo4. It moves focus to Slider2, the slider the wheel
    ''' handler updates for this patch.
    ''' </summary>
    Private Function PointIsOverPicture4(ByVal x As Integer, ByVal y As Integer) As Boolean
        ' See if the point is inside the image's rectangle.
        Dim p4 As Point = New Point(x, y)
        If p4.X < logoLocation4.Left OrElse p4.Y < logoLocation4.Top OrElse p4.X >= logoLocation4.Right OrElse p4.Y >= logoLocation4.Bottom Then Return False
        Dim x2 As Integer = p4.X - logoLocation4.X
        Dim y2 As Integer = p4.Y - logoLocation4.Y
        Slider2.Select()
        ' See if the point's color is not transparent.
        Return Not (curLogo4.GetPixel(x2, y2).A = 0)
    End Function

    ''' <summary>
    ''' Same test for text patch 5, using curLogo5. It also moves focus to Slider2, since text
    ''' patches 4 to 7 all report their size through Slider2 in the wheel handler.
    ''' </summary>
    Private Function PointIsOverPicture5(ByVal x As Integer, ByVal y As Integer) As Boolean
        ' See if the point is inside the image's rectangle.
        Dim p5 As Point = New Point(x, y)
        If p5.X < logoLocation5.Left OrElse p5.Y < logoLocation5.Top OrElse p5.X >= logoLocation5.Right OrElse p5.Y >= logoLocation5.Bottom Then Return False
        Dim x2 As Integer = p5.X - logoLocation5.X
        Dim y2 As Integer = p5.Y - logoLocation5.Y
        Slider2.Select()
        ' See if the point's color is not transparent.
        Return Not (curLogo5.GetPixel(x2, y2).A = 0)
    End Function

#End Region

End Class
