''' <summary>
''' Records a Krypton check box's CheckState and restores it, so a change can be undone and redone
''' through the shared monitor.
''' </summary>
Public Class KryptonCheckBoxUndoRedoCommand
    Inherits BaseUndoRedoCommand

    #Region "Protected properties"
    Protected ReadOnly Property UndoRedoCheckState As CheckState
        Get
            ' The stored enum is read back through its integer, e.g. 0, 1 or 2 for Unchecked,
            ' Checked or Indeterminate.
            Return CInt(UndoRedoData)
        End Get
    End Property
    #End Region

    #Region "Constructors"
    Public Sub New(ByVal AUndoMonitor As BaseUndoRedoMonitor, _
                                            ByVal AMonitorControl As Control)
        MyBase.New(AUndoMonitor, AMonitorControl)
        ' Stores the CheckState enum; reading Control throws InvalidCastException if the control is
        ' not a KryptonCheckBox.
        UndoRedoData = Me.Control.CheckState
    End Sub

    Public Sub New(ByVal AUndoMonitor As BaseUndoRedoMonitor, _
                   ByVal AMonitorControl As Control, _
                   ByVal AUndoRedoData As String)
        MyBase.New(AUndoMonitor, AMonitorControl, AUndoRedoData)
    End Sub
    #End Region

    #Region "Public methods & properties"
    Public ReadOnly Property Control As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Get
            Return UndoRedoControl
        End Get
    End Property

    Public Overrides Sub Undo()
        MyBase.Undo()
        ' Example: the box shows Checked and this command holds Unchecked. The base call queues a
        ' redo command holding Checked, then the box becomes Unchecked.
        Control.CheckState = UndoRedoCheckState
    End Sub

    Public Overrides Sub Redo()
        MyBase.Redo()
        Control.CheckState = UndoRedoCheckState
    End Sub

    Public Overrides Function CommandAsText() As String
        ' Enum ToString gives the member name, e.g. "Change to 'Indeterminate'".
        Return String.Format("Change to '{0}'", UndoRedoCheckState.ToString)
    End Function
    #End Region

End Class
