''' <summary>
''' Undo/redo command for a Krypton radio button whose data is the partner button it was switched
''' away from, if there is one. Undo clears this button and re-checks the partner; Redo does the
''' reverse. Each passes the same partner to the base, so the opposite command can swap the pair
''' back.
''' </summary>
Public Class KryptonRadioButtonUndoRedoCommand
    Inherits BaseUndoRedoCommand

    #Region "Protected properties"
    Protected ReadOnly Property UndoRedoRadioButton As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Get
            ' Nothing here means there is no partner, which the guards in Undo, Redo and
            ' CommandAsText treat as a change to a single button.
            Return CType(UndoRedoData, ComponentFactory.Krypton.Toolkit.KryptonRadioButton)
        End Get
    End Property
    #End Region

    #Region "Constructors"
    Public Sub New(ByVal AUndoMonitor As BaseUndoRedoMonitor, _
                                      ByVal AMonitorControl As Control)
        MyBase.New(AUndoMonitor, AMonitorControl)
        UndoRedoData = Me.Control.Checked
    End Sub

    Public Sub New(ByVal AUndoMonitor As BaseUndoRedoMonitor, _
             ByVal AMonitorControl As Control, _
             ByVal AUndoRedoData As Control)
        MyBase.New(AUndoMonitor, AMonitorControl, AUndoRedoData)
    End Sub
    #End Region

    #Region "Public methods & properties"
    Public ReadOnly Property Control As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Get
            Return UndoRedoControl
        End Get
    End Property

    Public Overrides Sub Undo()
        ' Passes the partner explicitly, so the base builds the redo command through the
        ' three-argument constructor rather than the two-argument one.
        MyBase.Undo(UndoRedoRadioButton)
        Control.Checked = False
        If Not UndoRedoRadioButton Is Nothing Then UndoRedoRadioButton.Checked = True
    End Sub

    Public Overrides Sub Redo()
        MyBase.Redo(UndoRedoRadioButton)
        ' Mirrors Undo in reverse: the partner is cleared before this button is checked.
        If Not UndoRedoRadioButton Is Nothing Then UndoRedoRadioButton.Checked = False
        Control.Checked = True
    End Sub

    Public Overrides Function CommandAsText() As String
        If Not UndoRedoRadioButton Is Nothing Then
            ' Example: for buttons "Yes" and "No" this returns "Invert 'Yes'/'No'".
            Return String.Format("Invert '{0}'/'{1}'", Control.Text, UndoRedoRadioButton.Text)
        Else
            Return String.Format("Change '{0}'", Control.Text)
        End If
    End Function
    #End Region

End Class
