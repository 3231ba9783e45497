' Records undo entries for Krypton check boxes. Monitor hooks Enter and Leave. Enter stores the
' check state as a baseline, and Leave compares it with the current state. A difference queues an
' undo command that carries the old state, so one focus visit gives at most one entry.
Imports ComponentFactory.Krypton.Toolkit
Public Class KryptonCheckBoxMonitor
    Inherits BaseUndoRedoMonitor

    Private Data As CheckState
    Public Sub New(ByVal AUndoRedoManager As UndoRedoManager)
        MyBase.New(AUndoRedoManager)
    End Sub

    Public Overrides Function Monitor(ByVal AControl As Control) As Boolean
        If TypeOf AControl Is KryptonCheckBox Then
            AddHandler AControl.Enter, AddressOf Control_Enter
            AddHandler AControl.Leave, AddressOf Control_Leave
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub Control_Enter(ByVal sender As Object, ByVal e As EventArgs)
        ' Baseline for the next Leave. It is overwritten on every Enter.
        Data = DirectCast(sender, KryptonCheckBox).CheckState
    End Sub
    Private Sub Control_Leave(ByVal sender As Object, ByVal e As EventArgs)
        Dim NewState As CheckState = DirectCast(sender, KryptonCheckBox).CheckState
        If Not Data = NewState Then
            Me.AddCommand(UndoRedoCommandType.UndoCommand, _
                          New KryptonCheckBoxUndoRedoCommand(Me, _
                                                             CType(sender, Control), _
                                                             Data))
        End If
    End Sub
End Class
