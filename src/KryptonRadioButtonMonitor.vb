Imports ComponentFactory.Krypton.Toolkit
''' <summary>
''' Records undo entries for Krypton radio buttons from CheckedChanged alone. The button that loses
''' its check is remembered, and the button that gains one queues an undo command carrying the
''' remembered button.
''' </summary>
Public Class KryptonRadioButtonMonitor
    Inherits BaseUndoRedoMonitor

    Private Data As KryptonRadioButton
    Public Sub New(ByVal AUndoRedoManager As UndoRedoManager)
        MyBase.New(AUndoRedoManager)
    End Sub

    Public Overrides Function Monitor(ByVal AControl As Control) As Boolean
        If TypeOf AControl Is KryptonRadioButton Then
            AddHandler CType(AControl, KryptonRadioButton).CheckedChanged, AddressOf Control_CheckedChanged
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' This needs the unchecked button's event to arrive before the checked one's; otherwise Data
    ''' holds an earlier button, or Nothing before any uncheck. During undo or redo neither branch
    ''' runs, so Data is not updated.
    ''' </summary>
    Private Sub Control_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Not Me.isPerformingUndoRedo Then
            If CType(sender, KryptonRadioButton).Checked Then
                Me.AddCommand(UndoRedoCommandType.UndoCommand, _
                              New KryptonRadioButtonUndoRedoCommand(Me, _
                                                                    CType(sender, Control), _
                                                                    Data))
            Else
                Data = CType(sender, KryptonRadioButton)
            End If
        End If
    End Sub
End Class
