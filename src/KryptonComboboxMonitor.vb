' Records undo entries for Krypton combo boxes by comparing the text shown on Enter with the text
' on Leave. A difference queues an undo command that carries the earlier text.
Imports ComponentFactory.Krypton.Toolkit
Public Class KryptonComboBoxMonitor
    Inherits BaseUndoRedoMonitor
    Private Data As String

    Public Sub New(ByVal AUndoRedoManager As UndoRedoManager)
        MyBase.New(AUndoRedoManager)
    End Sub

    Public Overrides Function Monitor(ByVal AControl As Control) As Boolean
        If TypeOf AControl Is KryptonComboBox Then
            AddHandler AControl.Enter, AddressOf Control_Enter
            AddHandler AControl.Leave, AddressOf Control_Leave
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Stores the baseline text, replaced on each Enter.
    ''' </summary>
    Private Sub Control_Enter(ByVal sender As Object, ByVal e As EventArgs)
        Data = CType(sender, Control).Text
    End Sub
    Private Sub Control_Leave(ByVal sender As Object, ByVal e As EventArgs)
        Dim NewText As String = CType(sender, Control).Text
        ' String.Equals is ordinal and case-sensitive, so changing 'Home' to 'home' counts as an
        ' edit. Two Nothing values compare equal.
        If Not String.Equals(NewText, Data) Then
            Me.AddCommand(UndoRedoCommandType.UndoCommand, _
                          New KryptonComboBoxUndoRedoCommand(Me, _
                                                             CType(sender, Control), _
                                                             Data))
        End If
    End Sub
End Class
