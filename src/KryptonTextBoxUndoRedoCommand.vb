''' <summary>
''' Snapshots a Krypton text box's Text and restores it on undo or redo, following the same pattern
''' as the combo box command.
''' </summary>
Public Class KryptonTextBoxUndoRedoCommand
    Inherits BaseUndoRedoCommand


    #Region "Protected properties"
    Protected ReadOnly Property UndoRedoText As String
        Get
            Return CStr(UndoRedoData)
        End Get
    End Property
    #End Region

    #Region "Constructors"
    Public Sub New(ByVal AUndoMonitor As BaseUndoRedoMonitor, _
                                            ByVal AMonitorControl As Control)
        MyBase.New(AUndoMonitor, AMonitorControl)
        ' The snapshot is the whole text, so each command restores the full contents rather than a
        ' difference.
        UndoRedoData = UndoRedoControl.Text
    End Sub

    Public Sub New(ByVal AUndoMonitor As BaseUndoRedoMonitor, _
                   ByVal AMonitorControl As Control, _
                   ByVal AUndoRedoData As String)
        MyBase.New(AUndoMonitor, AMonitorControl, AUndoRedoData)
    End Sub
    #End Region

    #Region "Public methods & properties"
    Public Overrides Sub Undo()
        MyBase.Undo()
        UndoRedoControl.Text = UndoRedoText
    End Sub

    Public Overrides Sub Redo()
        MyBase.Redo()
        ' On redo, the base call queues an undo command holding the current text before this one
        ' writes its own.
        UndoRedoControl.Text = UndoRedoText
    End Sub

    Public Overrides Function CommandAsText() As String
        ' Empty text gives "Change to ''".
        Return String.Format("Change to '{0}'", UndoRedoText)
    End Function
    #End Region

End Class
