' Moves logo and text placements on the jersey preview, either by one unit at a time or by
' centring the chosen item in JerseyCenterRect. Each nudge button has two routes. A click moves
' the item once. Holding the button makes MouseDown store a direction string in nudgeButton and
' enable Timer1, so Timer1_Tick keeps applying that direction until MouseUp disables the timer.
' Which location field moves depends on the nudge radio buttons, the FromImage and FromFont flags,
' and the selected text path index. LockSwash makes logoLocation7 follow the first text on paths 1
' and 2. After changing positions, the handlers invalidate pbJersey so it repaints.
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports ColorPickerLib
Imports ColorPickerLib.basColor
Imports System
Imports System.Drawing.Text
Imports System.Windows.Forms.Cursors
Imports System.Threading
Imports System.Media
Imports System.Xml.Serialization
Imports AutoUpdaterDotNET

Partial Public Class Form1

    ''' <summary>
    ''' Runs on every Timer1 interval while a nudge button is held. The nudgeButton value set by the
    ''' MouseDown handlers picks the direction, and each tick moves the item by one unit, so holding
    ''' longer moves it further. The four direction cases repeat the bodies of the matching Click
    ''' handlers, so a change to one must be mirrored in the other.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Select Case nudgeButton
            Case "NudgeUP"
                ' Image, first text and second text are tested in separate If blocks, so every
                ' item whose condition holds moves in the same tick. Y decreases to move up
                ' because screen Y grows downward.
                If FromImage = True And rdoNudgeImage.Checked = True Then
                    logoLocation.Y = logoLocation.Y - 1
                End If
                If FromFont = True And rdoNudgeText1.Checked = True Then
                    ' selTextPath picks which of the first text's three placements moves. Path 3
                    ' never carries logoLocation7, and a value outside 1 to 3 moves no first-text
                    ' placement.
                    Select Case selTextPath
                        Case 1
                            logoLocation4.Y = logoLocation4.Y - 1
                            ' With LockSwash on, logoLocation7 shifts by the same step so its
                            ' offset from the text stays fixed. For example, text at Y 80 and
                            ' swash at Y 95 become 79 and 94.
                            If LockSwash = True Then
                                logoLocation7.Y = logoLocation7.Y - 1
                            End If
                        Case 2
                            logoLocation5.Y = logoLocation5.Y - 1
                            If LockSwash = True Then
                                logoLocation7.Y = logoLocation7.Y - 1
                            End If
                        Case 3
                            logoLocation6.Y = logoLocation6.Y - 1
                    End Select
                End If
                ' The second text has its own path index, selTextPath2, and no swash follows it.
                If FromFont = True And rdoNudgeText2.Checked = True Then
                    Select Case selTextPath2
                        Case 1
                            logoLocation8.Y = logoLocation8.Y - 1
                        Case 2
                            logoLocation9.Y = logoLocation9.Y - 1
                        Case 3
                            logoLocation10.Y = logoLocation10.Y - 1
                    End Select
                End If
            ' Same selection rules as NudgeUP, with Y increased by one to move down.
            Case "NudgeDown"
                If FromImage = True And rdoNudgeImage.Checked = True Then
                    logoLocation.Y = logoLocation.Y + 1
                End If
                If FromFont = True And rdoNudgeText1.Checked = True Then
                    Select Case selTextPath
                        Case 1
                            logoLocation4.Y = logoLocation4.Y + 1
                            If LockSwash = True Then
                                logoLocation7.Y = logoLocation7.Y + 1
                            End If
                        Case 2
                            logoLocation5.Y = logoLocation5.Y + 1
                            If LockSwash = True Then
                                logoLocation7.Y = logoLocation7.Y + 1
                            End If
                        Case 3
                            logoLocation6.Y = logoLocation6.Y + 1
                    End Select
                End If
                If FromFont = True And rdoNudgeText2.Checked = True Then
                    Select Case selTextPath2
                        Case 1
                            logoLocation8.Y = logoLocation8.Y + 1
                        Case 2
                            logoLocation9.Y = logoLocation9.Y + 1
                        Case 3
                            logoLocation10.Y = logoLocation10.Y + 1
                    End Select
                End If
            ' Same selection rules, acting on X: subtracting one moves left.
            Case "NudgeLeft"
                If FromImage = True And rdoNudgeImage.Checked = True Then
                    logoLocation.X = logoLocation.X - 1
                End If
                If FromFont = True And rdoNudgeText1.Checked = True Then
                    Select Case selTextPath
                        Case 1
                            logoLocation4.X = logoLocation4.X - 1
                            If LockSwash = True Then
                                logoLocation7.X = logoLocation7.X - 1
                            End If
                        Case 2
                            logoLocation5.X = logoLocation5.X - 1
                            If LockSwash = True Then
                                logoLocation7.X = logoLocation7.X - 1
                            End If
                        Case 3
                            logoLocation6.X = logoLocation6.X - 1
                    End Select
                End If
                If FromFont = True And rdoNudgeText2.Checked = True Then
                    Select Case selTextPath2
                        Case 1
                            logoLocation8.X = logoLocation8.X - 1
                        Case 2
                            logoLocation9.X = logoLocation9.X - 1
                        Case 3
                            logoLocation10.X = logoLocation10.X - 1
                    End Select
                End If
            ' Same selection rules, adding one to X to move right.
            Case "NudgeRight"
                If FromImage = True And rdoNudgeImage.Checked = True Then
                    logoLocation.X = logoLocation.X + 1
                End If
                If FromFont = True And rdoNudgeText1.Checked = True Then
                    Select Case selTextPath
                        Case 1
                            logoLocation4.X = logoLocation4.X + 1
                            If LockSwash = True Then
                                logoLocation7.X = logoLocation7.X + 1
                            End If
                        Case 2
                            logoLocation5.X = logoLocation5.X + 1
                            If LockSwash = True Then
                                logoLocation7.X = logoLocation7.X + 1
                            End If
                        Case 3
                            logoLocation6.X = logoLocation6.X + 1
                    End Select
                End If
                If FromFont = True And rdoNudgeText2.Checked = True Then
                    Select Case selTextPath2
                        Case 1
                            logoLocation8.X = logoLocation8.X + 1
                        Case 2
                            logoLocation9.X = logoLocation9.X + 1
                        Case 3
                            logoLocation10.X = logoLocation10.X + 1
                    End Select
                End If
            ' The patch cases move logoLocation2 or logoLocation3 without checking FromImage,
            ' FromFont or any radio button. None of the MouseDown handlers in this file set these
            ' direction values.
            Case "NudgeLeftPatchUP"
                logoLocation2.Y = logoLocation2.Y - 1
            Case "NudgeLeftPatchDown"
                logoLocation2.Y = logoLocation2.Y + 1
            Case "NudgeLeftPatchLeft"
                logoLocation2.X = logoLocation2.X - 1
            Case "NudgeLeftPatchRight"
                logoLocation2.X = logoLocation2.X + 1
            Case "NudgeRightPatchUP"
                logoLocation3.Y = logoLocation3.Y - 1
            Case "NudgeRightPatchDown"
                logoLocation3.Y = logoLocation3.Y + 1
            Case "NudgeRightPatchLeft"
                logoLocation3.X = logoLocation3.X - 1
            Case "NudgeRightPatchRight"
                logoLocation3.X = logoLocation3.X + 1

        End Select

        ' A repaint is requested only when DoNotLoad is False. Otherwise positions still change,
        ' but this handler does not invalidate pbJersey.
        If DoNotLoad = False Then
            pbJersey.Invalidate()
        End If

    End Sub




    ''' <summary>
    ''' Moves the selected item up one unit per click, with the same rules as the NudgeUP timer
    ''' case. Click is raised after MouseUp, so a press that also ran the timer ends with this one
    ''' extra step.
    ''' </summary>
    Private Sub btnNudgeUP_Click(sender As System.Object, e As System.EventArgs) Handles btnNudgeUp.Click
        If FromImage = True And rdoNudgeImage.Checked = True Then
            logoLocation.Y = logoLocation.Y - 1
        End If
        ' The first text's path index decides whether logoLocation4, 5 or 6 moves. On paths 1 and
        ' 2 a locked swash moves with it.
        If FromFont = True And rdoNudgeText1.Checked = True Then
            Select Case selTextPath
                Case 1
                    logoLocation4.Y = logoLocation4.Y - 1
                    If LockSwash = True Then
                        logoLocation7.Y = logoLocation7.Y - 1
                    End If

                Case 2
                    logoLocation5.Y = logoLocation5.Y - 1
                    If LockSwash = True Then
                        logoLocation7.Y = logoLocation7.Y - 1
                    End If

                Case 3
                    logoLocation6.Y = logoLocation6.Y - 1

            End Select
        End If
        If FromFont = True And rdoNudgeText2.Checked = True Then
            Select Case selTextPath2
                Case 1
                    logoLocation8.Y = logoLocation8.Y - 1
                Case 2
                    logoLocation9.Y = logoLocation9.Y - 1
                Case 3
                    logoLocation10.Y = logoLocation10.Y - 1
            End Select
        End If

        ' Same DoNotLoad guard as the timer, so clicks during that state change positions without
        ' a repaint.
        If DoNotLoad = False Then
            pbJersey.Invalidate()
        End If

    End Sub

    ''' <summary>
    ''' Moves the selected item down one unit per click, mirroring the NudgeDown timer case.
    ''' </summary>
    Private Sub btnNudgeDown_Click(sender As System.Object, e As System.EventArgs) Handles btnNudgeDown.Click
        If FromImage = True And rdoNudgeImage.Checked = True Then
            logoLocation.Y = logoLocation.Y + 1
        End If
        If FromFont = True And rdoNudgeText1.Checked = True Then
            Select Case selTextPath
                Case 1
                    logoLocation4.Y = logoLocation4.Y + 1
                    If LockSwash = True Then
                        logoLocation7.Y = logoLocation7.Y + 1
                    End If

                Case 2
                    logoLocation5.Y = logoLocation5.Y + 1
                    If LockSwash = True Then
                        logoLocation7.Y = logoLocation7.Y + 1
                    End If

                Case 3
                    logoLocation6.Y = logoLocation6.Y + 1
            End Select
        End If
        If FromFont = True And rdoNudgeText2.Checked = True Then
            Select Case selTextPath2
                Case 1
                    logoLocation8.Y = logoLocation8.Y + 1
                Case 2
                    logoLocation9.Y = logoLocation9.Y + 1
                Case 3
                    logoLocation10.Y = logoLocation10.Y + 1
            End Select
        End If

        If DoNotLoad = False Then
            pbJersey.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected item left one unit per click, mirroring the NudgeLeft timer case.
    ''' </summary>
    Private Sub btnNudgeLeft_Click(sender As System.Object, e As System.EventArgs) Handles btnNudgeLeft.Click
        If FromImage = True And rdoNudgeImage.Checked = True Then
            logoLocation.X = logoLocation.X - 1
        End If
        If FromFont = True And rdoNudgeText1.Checked = True Then
            Select Case selTextPath
                Case 1
                    logoLocation4.X = logoLocation4.X - 1
                    If LockSwash = True Then
                        logoLocation7.X = logoLocation7.X - 1
                    End If

                Case 2
                    logoLocation5.X = logoLocation5.X - 1
                    If LockSwash = True Then
                        logoLocation7.X = logoLocation7.X - 1
                    End If

                Case 3
                    logoLocation6.X = logoLocation6.X - 1
            End Select
        End If
        If FromFont = True And rdoNudgeText2.Checked = True Then
            Select Case selTextPath2
                Case 1
                    logoLocation8.X = logoLocation8.X - 1
                Case 2
                    logoLocation9.X = logoLocation9.X - 1
                Case 3
                    logoLocation10.X = logoLocation10.X - 1
            End Select
        End If

        If DoNotLoad = False Then
            pbJersey.Invalidate()
        End If
    End Sub

    ''' <summary>
    ''' Moves the selected item right one unit per click, mirroring the NudgeRight timer case.
    ''' </summary>
    Private Sub btnNudgeRight_Click(sender As System.Object, e As System.EventArgs) Handles btnNudgeRight.Click
        If FromImage = True And rdoNudgeImage.Checked = True Then
            logoLocation.X = logoLocation.X + 1
        End If
        If FromFont = True And rdoNudgeText1.Checked = True Then
            Select Case selTextPath
                Case 1
                    logoLocation4.X = logoLocation4.X + 1
                    If LockSwash = True Then
                        logoLocation7.X = logoLocation7.X + 1
                    End If

                Case 2
                    logoLocation5.X = logoLocation5.X + 1
                    If LockSwash = True Then
                        logoLocation7.X = logoLocation7.X + 1
                    End If

                Case 3
                    logoLocation6.X = logoLocation6.X + 1
            End Select
        End If
        If FromFont = True And rdoNudgeText2.Checked = True Then
            Select Case selTextPath2
                Case 1
                    logoLocation8.X = logoLocation8.X + 1
                Case 2
                    logoLocation9.X = logoLocation9.X + 1
                Case 3
                    logoLocation10.X = logoLocation10.X + 1
            End Select
        End If
        If DoNotLoad = False Then
            pbJersey.Invalidate()
        End If
    End Sub


    ''' <summary>
    ''' Centres the chosen item by placing its top-left corner at the rectangle's centre minus half
    ''' the item's size. Unlike the step handlers, it ignores FromImage and FromFont, picks the text
    ''' path from the combo box text rather than the path index, and invalidates pbJersey without
    ''' checking DoNotLoad.
    ''' </summary>
    Private Sub btnNudgeCenter_Click(sender As System.Object, e As System.EventArgs) Handles btnNudgeCenter.Click
        ' These variables hold the swash's offset from the text before centring, so the swash can
        ' be placed at the same offset afterwards.
        Dim X1, X2, Y1, Y2 As Integer
        If rdoNudgeImage.Checked = True Then
            ' Example: JerseyCenterRect X 100, width 200 and a logo 50 wide give 100 + Round(100 -
            ' 25) = 175. Math.Round with no mode rounds halves to even, so 75.5 becomes 76 and
            ' 74.5 becomes 74.
            logoLocation.X = CInt(JerseyCenterRect.X + Math.Round(JerseyCenterRect.Width / 2 - logoLocation.Width / 2, 0))
            logoLocation.Y = CInt(JerseyCenterRect.Y + Math.Round(JerseyCenterRect.Height / 2 - logoLocation.Height / 2, 0))

        ElseIf rdoNudgeText1.Checked = True Then
            ' Combo text other than the three names leaves every location unchanged, but pbJersey
            ' is still invalidated.
            Select Case cboTextPath.Text
                Case "Straight"
                    ' The offset must be read before logoLocation4 moves. Example: text X 40 and
                    ' swash X 30 give X1 = 10. After the text is centred to 175, the swash goes to
                    ' 165, keeping the 10-unit gap.
                    X1 = logoLocation4.X - logoLocation7.X
                    Y1 = logoLocation4.Y - logoLocation7.Y
                    logoLocation4.X = CInt(JerseyCenterRect.X + Math.Round(JerseyCenterRect.Width / 2 - logoLocation4.Width / 2, 0))
                    logoLocation4.Y = CInt(JerseyCenterRect.Y + Math.Round(JerseyCenterRect.Height / 2 - logoLocation4.Height / 2, 0))
                    ' UseSwash is tested here rather than LockSwash, so the swash can follow
                    ' centring even when it does not follow nudges.
                    If UseSwash = True Then
                        logoLocation7.X = logoLocation4.X - X1
                        logoLocation7.Y = logoLocation4.Y - Y1
                    End If
                Case "Angled"
                    ' Same offset capture as the straight path, taken from the angled placement
                    ' logoLocation5.
                    X2 = logoLocation5.X - logoLocation7.X
                    Y2 = logoLocation5.Y - logoLocation7.Y
                    logoLocation5.X = CInt(JerseyCenterRect.X + Math.Round(JerseyCenterRect.Width / 2 - logoLocation5.Width / 2, 0))
                    logoLocation5.Y = CInt(JerseyCenterRect.Y + Math.Round(JerseyCenterRect.Height / 2 - logoLocation5.Height / 2, 0))
                    If UseSwash = True Then
                        logoLocation7.X = logoLocation5.X - X2
                        logoLocation7.Y = logoLocation5.Y - Y2
                    End If
                ' Curved text moves alone, and logoLocation7 is not repositioned even when
                ' UseSwash is True.
                Case "Curved"
                    logoLocation6.X = CInt(JerseyCenterRect.X + Math.Round(JerseyCenterRect.Width / 2 - logoLocation6.Width / 2, 0))
                    logoLocation6.Y = CInt(JerseyCenterRect.Y + Math.Round(JerseyCenterRect.Height / 2 - logoLocation6.Height / 2, 0))
            End Select
        Else
            ' Reached when neither the image nor the first-text radio button is checked. The
            ' second text is centred with no swash adjustment.
            Select Case cboTextPath2.Text
                Case "Straight"
                    logoLocation8.X = CInt(JerseyCenterRect.X + Math.Round(JerseyCenterRect.Width / 2 - logoLocation8.Width / 2, 0))
                    logoLocation8.Y = CInt(JerseyCenterRect.Y + Math.Round(JerseyCenterRect.Height / 2 - logoLocation8.Height / 2, 0))
                Case "Angled"
                    logoLocation9.X = CInt(JerseyCenterRect.X + Math.Round(JerseyCenterRect.Width / 2 - logoLocation9.Width / 2, 0))
                    logoLocation9.Y = CInt(JerseyCenterRect.Y + Math.Round(JerseyCenterRect.Height / 2 - logoLocation9.Height / 2, 0))
                Case "Curved"
                    logoLocation10.X = CInt(JerseyCenterRect.X + Math.Round(JerseyCenterRect.Width / 2 - logoLocation10.Width / 2, 0))
                    logoLocation10.Y = CInt(JerseyCenterRect.Y + Math.Round(JerseyCenterRect.Height / 2 - logoLocation10.Height / 2, 0))
            End Select
        End If
        ' Repaints unconditionally, so centring is shown even while DoNotLoad is True.
        pbJersey.Invalidate()
    End Sub

    ''' <summary>
    ''' Stores the direction before enabling Timer1, so the first tick already knows which way to
    ''' move.
    ''' </summary>
    Private Sub btnNudgeUP_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeUp.MouseDown
        nudgeButton = "NudgeUP"
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Disabling the timer ends repeated moves. nudgeButton keeps its last value, but it is only
    ''' read while the timer is enabled.
    ''' </summary>
    Private Sub btnNudgeUP_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeUp.MouseUp
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Starts repeated downward moves until the matching MouseUp.
    ''' </summary>
    Private Sub btnNudgeDown_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeDown.MouseDown
        nudgeButton = "NudgeDown"
        Timer1.Enabled = True
    End Sub

    Private Sub btnNudgeDown_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeDown.MouseUp
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Starts repeated leftward moves until the matching MouseUp.
    ''' </summary>
    Private Sub btnNudgeLeft_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeLeft.MouseDown
        nudgeButton = "NudgeLeft"
        Timer1.Enabled = True
    End Sub

    Private Sub btnNudgeLeft_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeLeft.MouseUp
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Starts repeated rightward moves until the matching MouseUp.
    ''' </summary>
    Private Sub btnNudgeRight_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeRight.MouseDown
        nudgeButton = "NudgeRight"
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Stops the timer. The Click that follows adds one last step to the right.
    ''' </summary>
    Private Sub btnNudgeRight_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnNudgeRight.MouseUp
        Timer1.Enabled = False
    End Sub
End Class
