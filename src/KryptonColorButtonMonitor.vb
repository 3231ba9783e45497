' Records undo entries for color buttons tied to one of twenty-six Jersey colors chosen by
' Jersey.selColor. Monitor hooks Enter and Leave. Enter shows the matching Jersey color in the
' button and stores it in Data with a zero-based slot index. Leave copies the button's current
' color into that record and, outside an undo or redo, queues an undo command when the color
' differs from the one stored on Enter. Data is shared by every button this monitor hooks, so
' Enter must come before Leave for the same control.
Imports ComponentFactory.Krypton.Toolkit
Public Class KryptonColorButtonMonitor
    Inherits BaseUndoRedoMonitor

    ''' <summary>
    ''' Holds the slot index, the color seen on Enter and the color seen on Leave. It is one field
    ''' per monitor, reused for each visit.
    ''' </summary>
    Private Data As KryptonColorButtonUndoRedoData

    ''' <summary>
    ''' Only passes the manager to the base; Data is the only other state this monitor keeps.
    ''' </summary>
    Public Sub New(ByVal AUndoRedoManager As UndoRedoManager)
        MyBase.New(AUndoRedoManager)
    End Sub

    ''' <summary>
    ''' Returns True only when the control is a KryptonColorButton, after attaching both handlers.
    ''' Other controls get no handlers, and the result tells the caller whether the control was
    ''' taken.
    ''' </summary>
    Public Overrides Function Monitor(ByVal AControl As Control) As Boolean
        If TypeOf AControl Is KryptonColorButton Then
            AddHandler AControl.Enter, AddressOf KryptonColorButton_Enter
            AddHandler AControl.Leave, AddressOf KryptonColorButton_Leave

            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Maps selColor 1 to 26 onto slot index 0 to 25 and loads that Jersey color into the button
    ''' before the user can change it. For example, selColor 4 sets Item to 3 and sets both
    ''' SelectedColor and OriginalColor to Jersey.c4. A selColor outside 1 to 26 matches no case, so
    ''' the button and Data stay as the previous visit left them.
    ''' </summary>
    Private Sub KryptonColorButton_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Select Case Jersey.selColor
            ' Each case does the same three steps. Only the index and the Jersey field change, and
            ' Item is always one less than selColor.
            Case 1
                Data.Item = 0
                ' Setting SelectedColor here makes the button start from the jersey's current
                ' value, so the Leave comparison measures only what changed during this visit.
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c1
                Data.OriginalColor = Jersey.c1
            Case 2
                Data.Item = 1
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c2
                Data.OriginalColor = Jersey.c2
            Case 3
                Data.Item = 2
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c3
                Data.OriginalColor = Jersey.c3
            Case 4
                Data.Item = 3
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c4
                Data.OriginalColor = Jersey.c4
            Case 5
                Data.Item = 4
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c5
                Data.OriginalColor = Jersey.c5
            Case 6
                Data.Item = 5
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c6
                Data.OriginalColor = Jersey.c6
            Case 7
                Data.Item = 6
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c7
                Data.OriginalColor = Jersey.c7
            Case 8
                Data.Item = 7
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c8
                Data.OriginalColor = Jersey.c8
            Case 9
                Data.Item = 8
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c9
                Data.OriginalColor = Jersey.c9
            Case 10
                Data.Item = 9
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c10
                Data.OriginalColor = Jersey.c10
            Case 11
                Data.Item = 10
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c11
                Data.OriginalColor = Jersey.c11
            Case 12
                Data.Item = 11
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c12
                Data.OriginalColor = Jersey.c12
            Case 13
                Data.Item = 12
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c13
                Data.OriginalColor = Jersey.c13
            Case 14
                Data.Item = 13
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c14
                Data.OriginalColor = Jersey.c14
            Case 15
                Data.Item = 14
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c15
                Data.OriginalColor = Jersey.c15
            Case 16
                Data.Item = 15
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c16
                Data.OriginalColor = Jersey.c16
            Case 17
                Data.Item = 16
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c17
                Data.OriginalColor = Jersey.c17
            Case 18
                Data.Item = 17
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c18
                Data.OriginalColor = Jersey.c18
            Case 19
                Data.Item = 18
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c19
                Data.OriginalColor = Jersey.c19
            Case 20
                Data.Item = 19
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c20
                Data.OriginalColor = Jersey.c20
            Case 21
                Data.Item = 20
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c21
                Data.OriginalColor = Jersey.c21
            Case 22
                Data.Item = 21
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c22
                Data.OriginalColor = Jersey.c22
            Case 23
                Data.Item = 22
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c23
                Data.OriginalColor = Jersey.c23
            Case 24
                Data.Item = 23
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c24
                Data.OriginalColor = Jersey.c24
            Case 25
                Data.Item = 24
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c25
                Data.OriginalColor = Jersey.c25
            Case 26
                Data.Item = 25
                CType(sender, KryptonColorButton).SelectedColor = Jersey.c26
                Data.OriginalColor = Jersey.c26
        End Select

    End Sub
    ''' <summary>
    ''' Completes the Data record and decides whether the visit produced an undoable change.
    ''' </summary>
    Private Sub KryptonColorButton_Leave(ByVal sender As Object, ByVal e As EventArgs)

        ' Every Item from 0 to 25 does the same thing, so NewColor is filled for any slot Enter
        ' could set. An Item outside that range keeps the NewColor from an earlier visit.
        Select Case Data.Item
            Case 0
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 1
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 2
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 3
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 4
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 5
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 6
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 7
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 8
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 9
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 10
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 11
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 12
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 13
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 14
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 15
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 16
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 17
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 18
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 19
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 20
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 21
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 22
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 23
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 24
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
            Case 25
                Data.NewColor = CType(sender, KryptonColorButton).SelectedColor
        End Select
        ' A Leave that fires while the manager is replaying an undo or redo records nothing, so
        ' the replay does not push a new entry onto the history.
        If Not isPerformingUndoRedo Then
            ' The test uses OriginalColor from Enter, not NewColor. For example, entering with
            ' Jersey.c2 red and leaving with blue queues a command, while leaving with red queues
            ' none.
            If Not Data.OriginalColor = CType(sender, KryptonColorButton).SelectedColor Then
                ' Data goes to the command as it stands, with Item, OriginalColor and NewColor all
                ' set during this visit.
                Me.AddCommand(UndoRedoCommandType.UndoCommand, _
                              New KryptonColorButtonUndoRedoCommand(Me, _
                                                                    CType(sender, Control), _
                                                                    Data))
            End If
        End If
    End Sub
End Class
