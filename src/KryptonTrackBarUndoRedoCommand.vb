''' <summary>
''' Undo command for a track bar. It keeps a position as UndoRedoData, exposes it through
''' UndoRedoValue, and writes it back to the track bar's Value on both Undo and Redo, each after the
''' base step runs. The two-argument constructor captures the track bar's current Value, while the
''' three-argument one takes the value supplied, as the monitor does.
''' </summary>
Public Class KryptonTrackBarUndoRedoCommand
    Inherits BaseUndoRedoCommand

    Protected ReadOnly Property UndoRedoValue() As String
        Get
            Return UndoRedoData
        End Get
    End Property

    Public Sub New(ByVal AUndoMonitor As BaseUndoRedoMonitor, ByVal AMonitorControl As Control)
        MyBase.New(AUndoMonitor, AMonitorControl)
        UndoRedoData = Me.Control.Value
    End Sub
    Public Sub New(ByVal AUndoMonitor As BaseUndoRedoMonitor, ByVal AMonitorControl As Control, _
                   ByVal AUndoRedoData As String)
        MyBase.New(AUndoMonitor, AMonitorControl, AUndoRedoData)
    End Sub
    Public ReadOnly Property Control() As ComponentFactory.Krypton.Toolkit.KryptonTrackBar
        Get
            Return CType(UndoRedoControl, ComponentFactory.Krypton.Toolkit.KryptonTrackBar)
        End Get
    End Property

    Public Overrides Sub Undo()
        MyBase.Undo()
        Me.Control.Value = UndoRedoValue
    End Sub
    Public Overrides Sub Redo()
        MyBase.Redo()
        Me.Control.Value = UndoRedoValue
    End Sub
    Public Overrides Function CommandAsText() As String
        Return String.Format("Change to '{0}'", UndoRedoValue)
    End Function
End Class
