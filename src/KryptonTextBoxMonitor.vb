' Records undo entries for Krypton text boxes. The text present on Enter becomes the baseline. On
' Leave, an undo command with that baseline is queued if the text has changed, so a whole editing
' visit becomes one entry.
Imports ComponentFactory.Krypton.Toolkit
Public Class KryptonTextBoxMonitor
    Inherits BaseUndoRedoMonitor
    Private Data As String

    Public Sub New(ByVal AUndoRedoManager As UndoRedoManager)
        MyBase.New(AUndoRedoManager)
    End Sub

    Public Overrides Function Monitor(ByVal AControl As Control) As Boolean
        If TypeOf AControl Is KryptonTextBox Then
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
        ' The comparison is ordinal. Typing and then erasing back to the same text adds nothing,
        ' while a change of case does.
        If Not String.Equals(NewText, Data) Then
            Me.AddCommand(UndoRedoCommandType.UndoCommand, _
                          New KryptonTextBoxUndoRedoCommand(Me, _
                                                            CType(sender, Control), _
                                                            Data))
        End If
    End Sub
End Class
