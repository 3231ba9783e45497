Imports ComponentFactory.Krypton.Toolkit

''' <summary>
''' Which list a command goes on: UndoCommand for the undo list, RedoCommand for the redo list.
''' </summary>
Public Enum UndoRedoCommandType
    UndoCommand
    RedoCommand
End Enum

''' <summary>
''' Holds the undo and redo history of one form. It creates the monitors and hands them every
''' control of the form, nested ones included; the monitors file the commands here.
''' </summary>
Public Class UndoRedoManager

    Private UndoStack As New Stack(Of BaseUndoRedoCommand)
    Private RedoStack As New Stack(Of BaseUndoRedoCommand)
    Private Monitors As New List(Of BaseUndoRedoMonitor)
    Private _isUndoing As Boolean
    Private _isRedoing As Boolean
    Private _CanUndo As Boolean
    Private _CanRedo As Boolean

    Public Event CanUndoChanged(ByVal Sender As Object, ByVal CanUndo As Boolean)
    Public Event CanRedoChanged(ByVal Sender As Object, ByVal CanRedo As Boolean)
    Public Event UndoRedoStacksChanged(ByVal Sender As Object)

    ''' <summary>
    ''' The buttons are enabled by the form through CanUndoChanged and CanRedoChanged.
    ''' </summary>
    Public Sub New(ByVal AForm As Form, ByVal ARedoButton As KryptonButton, ByVal AUndoButton As KryptonButton)
        Monitors.Add(New KryptonCheckBoxMonitor(Me))
        Monitors.Add(New KryptonComboBoxMonitor(Me))
        Monitors.Add(New KryptonNumericUpDownMonitor(Me))
        Monitors.Add(New KryptonRadioButtonMonitor(Me))
        Monitors.Add(New KryptonTextBoxMonitor(Me))
        Monitors.Add(New KryptonTrackBarMonitor(Me))
        Monitors.Add(New KryptonColorButtonMonitor(Me))
        Monitors.Add(New gEyeDropperMonitor(Me))
        MonitorControls(AForm)
    End Sub

    Private Sub MonitorControls(ByVal AParent As Control)
        For Each c As Control In AParent.Controls
            For Each m As BaseUndoRedoMonitor In Monitors
                If m.Monitor(c) Then Exit For
            Next
            MonitorControls(c)
        Next
    End Sub

    Public ReadOnly Property isUndoing() As Boolean
        Get
            Return _isUndoing
        End Get
    End Property
    Public ReadOnly Property isRedoing() As Boolean
        Get
            Return _isRedoing
        End Get
    End Property
    Public ReadOnly Property isPerformingUndoRedo() As Boolean
        Get
            Return _isUndoing Or _isRedoing
        End Get
    End Property

    ''' <summary>
    ''' A new step clears the redo list; the steps a redo files back do not. A change the undo
    ''' itself causes is not a new step.
    ''' </summary>
    Public Sub AddCommand(ByVal UndoRedoCommandType As UndoRedoCommandType, _
                          ByVal UndoRedoCommand As BaseUndoRedoCommand)
        If UndoRedoCommandType = UndoRedoCommandType.UndoCommand Then
            If isUndoing Then Return
            UndoStack.Push(UndoRedoCommand)
            If Not isRedoing Then RedoStack.Clear()
        Else
            RedoStack.Push(UndoRedoCommand)
        End If
        StacksChanged()
    End Sub

    ''' <summary>
    ''' The newest undo command runs its Undo, which files the matching redo command.
    ''' </summary>
    Public Sub Undo()
        If UndoStack.Count = 0 Then Return
        _isUndoing = True
        Try
            UndoStack.Pop().Undo()
        Finally
            _isUndoing = False
        End Try
        StacksChanged()
    End Sub

    Public Sub Redo()
        If RedoStack.Count = 0 Then Return
        _isRedoing = True
        Try
            RedoStack.Pop().Redo()
        Finally
            _isRedoing = False
        End Try
        StacksChanged()
    End Sub

    Private Sub StacksChanged()
        If _CanUndo <> (UndoStack.Count > 0) Then
            _CanUndo = UndoStack.Count > 0
            RaiseEvent CanUndoChanged(Me, _CanUndo)
        End If
        If _CanRedo <> (RedoStack.Count > 0) Then
            _CanRedo = RedoStack.Count > 0
            RaiseEvent CanRedoChanged(Me, _CanRedo)
        End If
        RaiseEvent UndoRedoStacksChanged(Me)
    End Sub

End Class
