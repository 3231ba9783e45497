' Records undo entries for Krypton numeric up-down controls. Enter saves the displayed text, and
' Leave compares it with the text then shown. When they differ, it queues an undo command carrying
' the earlier text.
Imports ComponentFactory.Krypton.Toolkit
Public Class KryptonNumericUpDownMonitor
    Inherits BaseUndoRedoMonitor
    Private Data As String

    Public Sub New(ByVal AUndoRedoManager As UndoRedoManager)
        MyBase.New(AUndoRedoManager)
    End Sub

    Public Overrides Function Monitor(ByVal AControl As Control) As Boolean
        If TypeOf AControl Is KryptonNumericUpDown Then
            AddHandler AControl.Enter, AddressOf Control_Enter
            AddHandler AControl.Leave, AddressOf Control_Leave
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub Control_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Data = CType(sender, Control).Text
    End Sub
    Private Sub Control_Leave(ByVal sender As Object, ByVal e As EventArgs)
        Dim NewText As String = CType(sender, Control).Text
        ' The test compares text rather than Value, so any change in the shown string counts. For
        ' example, '10' on Enter and '12' on Leave queues a command holding '10'.
        If Not String.Equals(NewText, Data) Then
            Me.AddCommand(UndoRedoCommandType.UndoCommand, _
                          New KryptonNumericUpDownUndoRedoCommand(Me, _
                                                             CType(sender, Control), _
                                                             Data))
        End If
    End Sub
End Class
