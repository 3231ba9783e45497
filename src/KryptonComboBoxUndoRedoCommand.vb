''' <summary>
''' Snapshots a combo box's Text and writes it back on undo or redo, queuing the opposite command
''' through the base class first.
''' </summary>
Public Class KryptonComboBoxUndoRedoCommand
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
        ' The snapshot is taken at construction, so a command created before an edit records the
        ' text as it was before that edit.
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
        ' Runs after the base call, which has already captured the text shown now in the new redo
        ' command.
        UndoRedoControl.Text = UndoRedoText
    End Sub

    Public Overrides Sub Redo()
        MyBase.Redo()
        UndoRedoControl.Text = UndoRedoText
    End Sub

    Public Overrides Function CommandAsText() As String
        Return String.Format("Change to '{0}'", UndoRedoText)
    End Function
    #End Region

End Class
