' Records undo entries for eye-dropper controls tied to one of twenty-six Jersey colors chosen by
' Jersey.selColor. Monitor hooks MouseDown and Leave. A mouse press loads the matching Jersey
' color into the dropper and stores it in Data with a zero-based slot index. Leave fills in the
' dropper's current color and, outside undo or redo, queues an undo command when that color
' differs from the one stored at the press. A press must therefore come before Leave for the entry
' to name the right slot.
Imports ComponentFactory.Krypton.Toolkit
Imports ColorPickerLib
Public Class gEyeDropperMonitor
    Inherits BaseUndoRedoMonitor

    ''' <summary>
    ''' One record per monitor, shared by every dropper it hooks and overwritten on each press. It
    ''' holds the slot index and the colors from the press and from Leave.
    ''' </summary>
    Private Data As gEyeDropperUndoRedoData
    Public Sub New(ByVal AUndoRedoManager As UndoRedoManager)
        MyBase.New(AUndoRedoManager)


    End Sub

    ''' <summary>
    ''' Baselines are taken on MouseDown rather than Enter, so focus alone does not reset the
    ''' dropper's color; only a press does.
    ''' </summary>
    Public Overrides Function Monitor(ByVal AControl As Control) As Boolean
        If TypeOf AControl Is gEyeDropper Then
            ' MouseDown supplies MouseEventArgs, which the handler accepts; the position and
            ' button in it are not read.
            AddHandler AControl.MouseDown, AddressOf gEyeDropper_MouseDown
            AddHandler AControl.Leave, AddressOf gEyeDropper_Leave
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Each press resets the dropper to the Jersey color for selColor and restarts the baseline, so
    ''' several presses before leaving keep only the last press's starting color. For example,
    ''' selColor 1 gives Item 0, with Jersey.c1 as both SelectedColor and OriginalColor.
    ''' </summary>
    Private Sub gEyeDropper_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Only values 1 to 26 match. Any other selColor leaves both the dropper and Data
        ' unchanged.
        Select Case Jersey.selColor
            Case 1
                Data.Item = 0 '0 = index value
                ' Loading the jersey value first means the later comparison sees only what the
                ' dropper picked after this press.
                CType(sender, gEyeDropper).SelectedColor = Jersey.c1
                Data.OriginalColor = Jersey.c1
            Case 2
                Data.Item = 1
                CType(sender, gEyeDropper).SelectedColor = Jersey.c2
                Data.OriginalColor = Jersey.c2
            Case 3
                Data.Item = 2
                CType(sender, gEyeDropper).SelectedColor = Jersey.c3
                Data.OriginalColor = Jersey.c3
            Case 4
                Data.Item = 3
                CType(sender, gEyeDropper).SelectedColor = Jersey.c4
                Data.OriginalColor = Jersey.c4
            Case 5
                Data.Item = 4
                CType(sender, gEyeDropper).SelectedColor = Jersey.c5
                Data.OriginalColor = Jersey.c5
            Case 6
                Data.Item = 5
                CType(sender, gEyeDropper).SelectedColor = Jersey.c6
                Data.OriginalColor = Jersey.c6
            Case 7
                Data.Item = 6
                CType(sender, gEyeDropper).SelectedColor = Jersey.c7
                Data.OriginalColor = Jersey.c7
            Case 8
                Data.Item = 7
                CType(sender, gEyeDropper).SelectedColor = Jersey.c8
                Data.OriginalColor = Jersey.c8
            Case 9
                Data.Item = 8
                CType(sender, gEyeDropper).SelectedColor = Jersey.c9
                Data.OriginalColor = Jersey.c9
            ' The index is still selColor minus one here; for example, selColor 10 gives Item 9.
            Case 10
                Data.Item = 9
                CType(sender, gEyeDropper).SelectedColor = Jersey.c10
                Data.OriginalColor = Jersey.c10
            Case 11
                Data.Item = 10
                CType(sender, gEyeDropper).SelectedColor = Jersey.c11
                Data.OriginalColor = Jersey.c11
            Case 12
                Data.Item = 11
                CType(sender, gEyeDropper).SelectedColor = Jersey.c12
                Data.OriginalColor = Jersey.c12
            Case 13
                Data.Item = 12
                CType(sender, gEyeDropper).SelectedColor = Jersey.c13
                Data.OriginalColor = Jersey.c13
            Case 14
                Data.Item = 13
                CType(sender, gEyeDropper).SelectedColor = Jersey.c14
                Data.OriginalColor = Jersey.c14
            Case 15
                Data.Item = 14
                CType(sender, gEyeDropper).SelectedColor = Jersey.c15
                Data.OriginalColor = Jersey.c15
            Case 16
                Data.Item = 15
                CType(sender, gEyeDropper).SelectedColor = Jersey.c16
                Data.OriginalColor = Jersey.c16
            Case 17
                Data.Item = 16
                CType(sender, gEyeDropper).SelectedColor = Jersey.c17
                Data.OriginalColor = Jersey.c17
            Case 18
                Data.Item = 17
                CType(sender, gEyeDropper).SelectedColor = Jersey.c18
                Data.OriginalColor = Jersey.c18
            Case 19
                Data.Item = 18
                CType(sender, gEyeDropper).SelectedColor = Jersey.c19
                Data.OriginalColor = Jersey.c19
            Case 20
                Data.Item = 19
                CType(sender, gEyeDropper).SelectedColor = Jersey.c20
                Data.OriginalColor = Jersey.c20
            Case 21
                Data.Item = 20
                CType(sender, gEyeDropper).SelectedColor = Jersey.c21
                Data.OriginalColor = Jersey.c21
            Case 22
                Data.Item = 21
                CType(sender, gEyeDropper).SelectedColor = Jersey.c22
                Data.OriginalColor = Jersey.c22
            Case 23
                Data.Item = 22
                CType(sender, gEyeDropper).SelectedColor = Jersey.c23
                Data.OriginalColor = Jersey.c23
            Case 24
                Data.Item = 23
                CType(sender, gEyeDropper).SelectedColor = Jersey.c24
                Data.OriginalColor = Jersey.c24
            Case 25
                Data.Item = 24
                CType(sender, gEyeDropper).SelectedColor = Jersey.c25
                Data.OriginalColor = Jersey.c25
            Case 26
                Data.Item = 25
                CType(sender, gEyeDropper).SelectedColor = Jersey.c26
                Data.OriginalColor = Jersey.c26
        End Select
    End Sub
    ''' <summary>
    ''' Finishes Data for this visit and records it when the color changed.
    ''' </summary>
    Private Sub gEyeDropper_Leave(ByVal sender As Object, ByVal e As EventArgs)

        ' All slots 0 to 25 copy the same SelectedColor into NewColor. A slot outside that range
        ' keeps the NewColor from an earlier visit.
        Select Case Data.Item
            Case 0 '0 = index value
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 1
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 2
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 3
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 4
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 5
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 6
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 7
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 8
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 9
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 10
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 11
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 12
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 13
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 14
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 15
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 16
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 17
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 18
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 19
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 20
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 21
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 22
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 23
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 24
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
            Case 25
                Data.NewColor = CType(sender, gEyeDropper).SelectedColor
        End Select
        ' A Leave that fires while the manager is replaying undo or redo adds no command, so
        ' replays are not recorded as fresh edits.
        If Not isPerformingUndoRedo Then
            ' The test is against OriginalColor, not NewColor. For example, a press with Jersey.c5
            ' white followed by picking black queues a command, while picking white again queues
            ' none.
            If Not Data.OriginalColor = CType(sender, gEyeDropper).SelectedColor Then
                ' The command receives Data with Item, OriginalColor and NewColor set during this
                ' visit.
                Me.AddCommand(UndoRedoCommandType.UndoCommand, _
                              New gEyeDropperUndoRedoCommand(Me, _
                                                        CType(sender, Control), Data))
            End If
        End If

    End Sub
End Class
