''' <summary>
''' Base for undoable edits on a single control. Each command holds the monitor that collects
''' commands, the control, and a snapshot of the control's value. Undo and Redo build a new command
''' of the same concrete type through reflection and give it to the monitor under the opposite kind,
''' so every undo queues a redo and every redo queues an undo. Subclasses call the base method
''' first, while the control still shows its current value, and only then write their stored value
''' back.
''' </summary>
Public MustInherit Class BaseUndoRedoCommand

    #Region "Private members"
    Private _UndoRedoMonitor As BaseUndoRedoMonitor
    Private _UndoRedoControl As Control
    Private _UndoRedoData As Object
    #End Region

    #Region "Public properties"
    Public MustOverride Function CommandAsText() As String

    Public ReadOnly Property UndoRedoMonitor As BaseUndoRedoMonitor
        Get
            Return _UndoRedoMonitor
        End Get
    End Property

    Public ReadOnly Property UndoRedoControl As Control
        Get
            Return _UndoRedoControl
        End Get
    End Property

    Protected Property UndoRedoData As Object
        Get
            Return _UndoRedoData
        End Get
        Set(ByVal value As Object)
            _UndoRedoData = value
        End Set
    End Property
    #End Region

    #Region "Constructors"
    Protected Sub New()
        ' Blocks parameterless construction, so every command is bound to a monitor and a control.
        Throw New Exception("Cannot create instance with the default constructor.")
    End Sub

    Public Sub New(ByVal AUndoRedoMonitor As BaseUndoRedoMonitor, _
                   ByVal AMonitorControl As Control)
        ' Passes Nothing as the data; subclasses using this overload take their snapshot from the
        ' control after it returns.
        Me.New(AUndoRedoMonitor, AMonitorControl, Nothing)
    End Sub

    Public Sub New(ByVal AUndoRedoMonitor As BaseUndoRedoMonitor, _
                   ByVal AMonitorControl As Control, _
                   ByVal AUndoRedoData As Object)
        MyBase.New()
        _UndoRedoMonitor = AUndoRedoMonitor
        _UndoRedoControl = AMonitorControl
        _UndoRedoData = AUndoRedoData
    End Sub
    #End Region

    #Region "Public methods"
    Protected Sub AddCommand(ByVal UndoRedoCommandType As UndoRedoCommandType, _
                             ByVal UndoRedoCommand As BaseUndoRedoCommand)
        UndoRedoMonitor.AddCommand(UndoRedoCommandType, UndoRedoCommand)
    End Sub

    Public Overridable Sub Undo()
        ' CreateInstance needs a public (monitor, control) constructor on the subclass. That
        ' constructor reads the control's value now, before the subclass restores its own, so the
        ' new redo command holds the value being undone.
        AddCommand(UndoRedoCommandType.RedoCommand, Activator.CreateInstance(Me.GetType, UndoRedoMonitor, UndoRedoControl))
    End Sub

    Public Overridable Sub Redo()
        AddCommand(UndoRedoCommandType.UndoCommand, Activator.CreateInstance(Me.GetType, UndoRedoMonitor, UndoRedoControl))
    End Sub

    Public Overridable Sub Undo(ByVal RedoData As Object)
        ' Here the data is passed in rather than read from the control, so the subclass needs a
        ' public constructor whose third parameter accepts RedoData's runtime type.
        AddCommand(UndoRedoCommandType.RedoCommand, Activator.CreateInstance(Me.GetType, UndoRedoMonitor, UndoRedoControl, RedoData))
    End Sub

    Public Overridable Sub Redo(ByVal UndoData As Object)
        AddCommand(UndoRedoCommandType.UndoCommand, Activator.CreateInstance(Me.GetType, UndoRedoMonitor, UndoRedoControl, UndoData))
    End Sub
    #End Region

    #Region "toString helper"
    ''' <summary>
    ''' Lets list controls display the command by its description text.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return CommandAsText()
    End Function
    #End Region

End Class
