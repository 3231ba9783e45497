' Records undo entries for Krypton track bars, keeping the position as text. Enter stores the
' Value converted to a string, and Leave converts the current Value the same way to compare it.
Imports ComponentFactory.Krypton.Toolkit
Public Class KryptonTrackBarMonitor
    Inherits BaseUndoRedoMonitor
    Dim Data As String

    Public Sub New(ByVal AUndoRedoManager As UndoRedoManager)
        MyBase.New(AUndoRedoManager)

    End Sub

    Public Overrides Function Monitor(ByVal AControl As Control) As Boolean
        If TypeOf AControl Is KryptonTrackBar Then
            AddHandler AControl.Enter, AddressOf Control_Enter
            AddHandler AControl.Leave, AddressOf Control_Leave
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub Control_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Data = CStr(CType(sender, KryptonTrackBar).Value)
    End Sub
    Private Sub Control_Leave(ByVal sender As Object, ByVal e As EventArgs)
        Dim NewText As String = CStr(CType(sender, KryptonTrackBar).Value)
        ' For example, entering at 5 and leaving at 8 compares '5' with '8' and queues a command
        ' holding '5'. Dragging away and back to 5 adds nothing.
        If Not String.Equals(NewText, Data) Then
            Me.AddCommand(UndoRedoCommandType.UndoCommand, _
                          New KryptonTrackBarUndoRedoCommand(Me, _
                                                             CType(sender, Control), _
                                                             Data))
        End If
    End Sub
End Class
