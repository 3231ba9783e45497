''' <summary>
''' Undo/redo command for a numeric up-down that works on its displayed Text rather than a numeric
''' value, snapshotting and restoring that string.
''' </summary>
Public Class KryptonNumericUpDownUndoRedoCommand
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
        ' Captured as a string, so CommandAsText shows it as displayed, e.g. "Change to '42'".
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
        ' Order matters: the base call first stores the current text in a new redo command, then
        ' this command's text replaces it.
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
