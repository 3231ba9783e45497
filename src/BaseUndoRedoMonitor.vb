''' <summary>
''' Base for monitors that hook one kind of control and record its changes in the shared
''' UndoRedoManager.
''' </summary>
Public MustInherit Class BaseUndoRedoMonitor

    Public Sub New(ByVal AUndoRedoManager As UndoRedoManager)
        Me._UndoRedoManager = AUndoRedoManager
    End Sub
    Private _UndoRedoManager As UndoRedoManager
    Public Property UndoRedoManager() As UndoRedoManager
        Get
            Return _UndoRedoManager
        End Get
        Set(ByVal value As UndoRedoManager)
            _UndoRedoManager = value
        End Set
    End Property

    ''' <summary>
    ''' These forward to the manager, so every monitor on the same manager sees the same undo and
    ''' redo state.
    ''' </summary>
    Public ReadOnly Property isUndoing() As Boolean
        Get
            Return Me.UndoRedoManager.isUndoing
        End Get
    End Property
    Public ReadOnly Property isRedoing() As Boolean
        Get
            Return Me.UndoRedoManager.isRedoing
        End Get
    End Property
    Public ReadOnly Property isPerformingUndoRedo() As Boolean
        Get
            Return Me.UndoRedoManager.isPerformingUndoRedo
        End Get
    End Property

    '' BE AWARE
    '' By default, don't do anything when the values change.
    '' You need to inhereit teh TypeSpecificMonitors, specifically monitoring
    '' for your change.
    Public MustOverride Function Monitor(ByVal AControl As Control) As Boolean
    ''' <summary>
    ''' Hands the command straight to the manager. Every monitor shown here passes UndoCommand.
    ''' </summary>
    Public Sub AddCommand(ByVal UndoRedoCommandType As UndoRedoCommandType, _
                          ByVal UndoRedoCommand As BaseUndoRedoCommand)
        Me.UndoRedoManager.AddCommand(UndoRedoCommandType, UndoRedoCommand)
    End Sub

End Class
