' Restores one eye-dropper colour change in either direction by writing a stored colour back into
' a numbered colour slot and into the form controls that show it. The data is a
' gEyeDropperUndoRedoData value that holds the zero-based slot and the colours before and after
' the change. Undo writes OriginalColor and Redo writes NewColor. Each one first passes a snapshot
' from GetCurrentStateData to the matching base method. It then picks the slot by Item, calls that
' slot's radio-button click handler on Form1, checks the button, and sets the eyedropper, the
' matching Jersey member and KryptonColorButton1 to the colour. Slots 0 to 25 map to radio buttons
' 1 to 26 and to Jersey.c1 through c26.
Imports ColorPickerLib

''' <summary>Class that determines how to handle undo/redo action for a gEyeDropper control</summary>
Public Class gEyeDropperUndoRedoCommand
    Inherits BaseUndoRedoCommand

    ''' <summary>Create an instance of gEyeDropperUndoRedoCommand</summary>
    ''' <param name="AUndoMonitor">Instance of class that has monitored this control.</param>
    ''' <param name="AMonitorControl">Instance of gEyeDropper control that is being monitored.</param>
    Public Sub New(AUndoMonitor As BaseUndoRedoMonitor, AMonitorControl As System.Windows.Forms.Control)
        ' No data is passed with this overload. Data reads UndoRedoData from the base, and while
        ' that is Nothing, Undo, Redo and CommandAsText work on an empty data value.
        MyBase.New(AUndoMonitor, AMonitorControl)
    End Sub

    ''' <summary>Create an instance of gEyeDropperUndoRedoCommand</summary>
    ''' <param name="AUndoMonitor">Instance of class that has monitored this control.</param>
    ''' <param name="AMonitorControl">Instance of gEyeDropper control that is being monitored.</param>
    ''' <param name="AUndoRedoData">Data related to the Undo/Redo action</param>
    Public Sub New(AUndoMonitor As BaseUndoRedoMonitor, AMonitorControl As System.Windows.Forms.Control, AUndoRedoData As Object)
        ' AUndoRedoData must be a gEyeDropperUndoRedoData or Nothing. Any other object is accepted
        ' here, but the cast in Data then throws the first time Undo, Redo or CommandAsText runs.
        MyBase.New(AUndoMonitor, AMonitorControl, AUndoRedoData)
    End Sub

    ''' <summary>Instance of gEyeDropper this undo/redo action is for</summary>
    Public ReadOnly Property Control() As gEyeDropper
        Get
            ' The cast runs on every access, and each case of Undo and Redo reads it once to set
            ' SelectedColor. A monitored control of another type throws InvalidCastException at
            ' that point, not at construction.
            Return CType(UndoRedoControl, gEyeDropper)
        End Get
    End Property

    ''' <summary>Info related to undo/redo action</summary>
    Private ReadOnly Property Data As gEyeDropperUndoRedoData
        Get
            ' UndoRedoData is read on every access, so each use of Data unboxes a fresh copy of
            ' the stored structure. Changing a field on such a copy would not change what this
            ' command holds.
            Dim AData As Object = UndoRedoData

            ' Nothing gives the empty data value (slot 0, empty colours).
            If (AData Is Nothing) Then
                Return Nothing
            Else
                ' A stored object of any other type makes this cast throw InvalidCastException,
                ' which then surfaces from whichever of Undo, Redo or CommandAsText read Data.
                Return CType(AData, gEyeDropperUndoRedoData)
            End If
        End Get
    End Property

    ''' <summary>Get the current state of the gEyeDropper control</summary>
    ''' <returns>gEyeDropperUndoRedoData</returns>
    Private Function GetCurrentStateData() As gEyeDropperUndoRedoData
        ' Builds a new data object from the stored Item, OriginalColor and NewColor rather than
        ' from the live eyedropper. The base therefore gets a separate object carrying the same
        ' values on every call, whether it is taken before or after the UI changes.
        Dim c As New gEyeDropperUndoRedoData()
        ' Data is read three times here, and each read unboxes the same stored value, so the three
        ' fields always agree with one another.
        c.Item = Data.Item
        c.OriginalColor = Data.OriginalColor
        c.NewColor = Data.NewColor
        ' The structure is returned by value, so nothing the base does to the snapshot can reach
        ' this command's stored data.
        Return c
    End Function

    ''' <summary>Perform the undo action for the gEyeDropper control</summary>
    Public Overrides Sub Undo()
        ' MyBase.Undo gets the snapshot before any form control is changed, and it runs even when
        ' Item matches no case below.
        MyBase.Undo(GetCurrentStateData)
        ' With evaluates Data once and holds that copy only for the .Item test. The colour reads
        ' inside the cases go through Data again and unbox the stored value anew.
        With Data
            ' Item selects one of 26 slots, 0 to 25. There is no Case Else, so a negative Item, or
            ' one of 26 or more, changes nothing on the form after the base call.
            Select Case .Item
                ' Each case repeats the same five steps, with only the slot number changed: Item n
                ' uses radio button n+1 and Jersey.c(n+1). For example, Item 0 uses
                ' KryptonContextMenuRadioButton1 and Jersey.c1.
                Case 0
                    ' The click handler is called directly, with the radio button as sender and a
                    ' new EventArgs, before Checked is set and before any colour is written. Any
                    ' colour it puts on the eyedropper, Jersey.c1 or KryptonColorButton1 is
                    ' overwritten by the three assignments that follow.
                    Form1.KryptonContextMenuRadioButton1_Click(Form1.KryptonContextMenuRadioButton1, New System.EventArgs)
                    ' Checked is set after the handler call, so the button ends up selected
                    ' whatever state the handler left it in.
                    Form1.KryptonContextMenuRadioButton1.Checked = True
                    ' OriginalColor is the colour the slot had before the eye-dropper change, and
                    ' Undo writes only this colour in every case.
                    Control.SelectedColor = Data.OriginalColor
                    ' The same colour goes into Jersey.c1. The next line reads it back from there
                    ' rather than from Data, so the button shows exactly what Jersey.c1 holds.
                    Jersey.c1 = Data.OriginalColor
                    ' KryptonColorButton1 is one button shared by every slot, and each case sets
                    ' it. After an undo it therefore shows the colour of the slot that was just
                    ' restored.
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c1
                Case 1
                    Form1.KryptonContextMenuRadioButton2_Click(Form1.KryptonContextMenuRadioButton2, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton2.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c2 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c2
                Case 2
                    Form1.KryptonContextMenuRadioButton3_Click(Form1.KryptonContextMenuRadioButton3, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton3.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c3 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c3
                Case 3
                    Form1.KryptonContextMenuRadioButton4_Click(Form1.KryptonContextMenuRadioButton4, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton4.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c4 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c4
                Case 4
                    Form1.KryptonContextMenuRadioButton5_Click(Form1.KryptonContextMenuRadioButton5, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton5.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c5 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c5
                Case 5
                    Form1.KryptonContextMenuRadioButton6_Click(Form1.KryptonContextMenuRadioButton6, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton6.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c6 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c6
                ' Item 6 follows the same offset: KryptonContextMenuRadioButton7 and Jersey.c7.
                Case 6
                    Form1.KryptonContextMenuRadioButton7_Click(Form1.KryptonContextMenuRadioButton7, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton7.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c7 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c7
                Case 7
                    Form1.KryptonContextMenuRadioButton8_Click(Form1.KryptonContextMenuRadioButton8, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton8.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c8 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c8
                Case 8
                    Form1.KryptonContextMenuRadioButton9_Click(Form1.KryptonContextMenuRadioButton9, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton9.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c9 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c9
                ' Item 9 shows the offset at two digits: it goes to
                ' KryptonContextMenuRadioButton10 and Jersey.c10, not to the ninth button.
                Case 9
                    Form1.KryptonContextMenuRadioButton10_Click(Form1.KryptonContextMenuRadioButton10, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton10.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c10 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c10
                Case 10
                    Form1.KryptonContextMenuRadioButton11_Click(Form1.KryptonContextMenuRadioButton11, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton11.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c11 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c11
                Case 11
                    Form1.KryptonContextMenuRadioButton12_Click(Form1.KryptonContextMenuRadioButton12, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton12.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c12 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c12
                Case 12
                    Form1.KryptonContextMenuRadioButton13_Click(Form1.KryptonContextMenuRadioButton13, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton13.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c13 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c13
                Case 13
                    Form1.KryptonContextMenuRadioButton14_Click(Form1.KryptonContextMenuRadioButton14, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton14.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c14 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c14
                Case 14
                    Form1.KryptonContextMenuRadioButton15_Click(Form1.KryptonContextMenuRadioButton15, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton15.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c15 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c15
                Case 15
                    Form1.KryptonContextMenuRadioButton16_Click(Form1.KryptonContextMenuRadioButton16, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton16.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c16 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c16
                ' Item 16 maps to KryptonContextMenuRadioButton17 and Jersey.c17, keeping the
                ' one-higher offset through the upper slots.
                Case 16
                    Form1.KryptonContextMenuRadioButton17_Click(Form1.KryptonContextMenuRadioButton17, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton17.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c17 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c17
                Case 17
                    Form1.KryptonContextMenuRadioButton18_Click(Form1.KryptonContextMenuRadioButton18, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton18.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c18 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c18
                Case 18
                    Form1.KryptonContextMenuRadioButton19_Click(Form1.KryptonContextMenuRadioButton19, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton19.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c19 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c19
                Case 19
                    Form1.KryptonContextMenuRadioButton20_Click(Form1.KryptonContextMenuRadioButton20, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton20.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c20 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c20
                Case 20
                    Form1.KryptonContextMenuRadioButton21_Click(Form1.KryptonContextMenuRadioButton21, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton21.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c21 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c21
                Case 21
                    Form1.KryptonContextMenuRadioButton22_Click(Form1.KryptonContextMenuRadioButton22, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton22.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c22 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c22
                Case 22
                    Form1.KryptonContextMenuRadioButton23_Click(Form1.KryptonContextMenuRadioButton23, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton23.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c23 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c23
                Case 23
                    Form1.KryptonContextMenuRadioButton24_Click(Form1.KryptonContextMenuRadioButton24, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton24.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c24 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c24
                Case 24
                    Form1.KryptonContextMenuRadioButton25_Click(Form1.KryptonContextMenuRadioButton25, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton25.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c25 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c25
                ' Item 25 is the last slot handled, using KryptonContextMenuRadioButton26 and
                ' Jersey.c26. Item 26 would match no case.
                Case 25
                    Form1.KryptonContextMenuRadioButton26_Click(Form1.KryptonContextMenuRadioButton26, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton26.Checked = True
                    Control.SelectedColor = Data.OriginalColor
                    Jersey.c26 = Data.OriginalColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c26
            End Select

        End With
    End Sub

    ''' <summary>Perform the redo action for a gEyeDropper control</summary>
    Public Overrides Sub Redo()
        ' Redo mirrors Undo step for step. The base again receives a snapshot before the form
        ' changes, and the only difference below is that NewColor is written in place of
        ' OriginalColor.
        MyBase.Redo(GetCurrentStateData)
        With Data
            ' The same slot mapping applies: Item n selects radio button n+1 and Jersey.c(n+1).
            ' Any Item outside 0 to 25 leaves the form as it is after the base call.
            Select Case .Item
                ' Item 0 again means KryptonContextMenuRadioButton1 and Jersey.c1, so the slot
                ' that an undo restored is the same slot that a redo reapplies.
                Case 0
                    ' As in Undo, the handler runs before the colour is written, so the three
                    ' colour assignments below take effect last.
                    Form1.KryptonContextMenuRadioButton1_Click(Form1.KryptonContextMenuRadioButton1, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton1.Checked = True
                    ' NewColor is the colour the eye dropper picked. An undo followed by a redo
                    ' therefore leaves the slot, the eyedropper and the shared button back on that
                    ' colour.
                    Control.SelectedColor = Data.NewColor
                    ' Jersey.c1 is set before KryptonColorButton1, because the button's value is
                    ' read back from it on the next line.
                    Jersey.c1 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c1
                Case 1
                    Form1.KryptonContextMenuRadioButton2_Click(Form1.KryptonContextMenuRadioButton2, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton2.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c2 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c2
                Case 2
                    Form1.KryptonContextMenuRadioButton3_Click(Form1.KryptonContextMenuRadioButton3, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton3.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c3 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c3
                Case 3
                    Form1.KryptonContextMenuRadioButton4_Click(Form1.KryptonContextMenuRadioButton4, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton4.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c4 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c4
                Case 4
                    Form1.KryptonContextMenuRadioButton5_Click(Form1.KryptonContextMenuRadioButton5, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton5.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c5 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c5
                Case 5
                    Form1.KryptonContextMenuRadioButton6_Click(Form1.KryptonContextMenuRadioButton6, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton6.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c6 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c6
                Case 6
                    Form1.KryptonContextMenuRadioButton7_Click(Form1.KryptonContextMenuRadioButton7, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton7.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c7 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c7
                Case 7
                    Form1.KryptonContextMenuRadioButton8_Click(Form1.KryptonContextMenuRadioButton8, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton8.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c8 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c8
                Case 8
                    Form1.KryptonContextMenuRadioButton9_Click(Form1.KryptonContextMenuRadioButton9, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton9.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c9 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c9
                ' Item 9 again maps to KryptonContextMenuRadioButton10 and Jersey.c10, matching
                ' the Undo case for the same slot.
                Case 9
                    Form1.KryptonContextMenuRadioButton10_Click(Form1.KryptonContextMenuRadioButton10, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton10.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c10 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c10
                Case 10
                    Form1.KryptonContextMenuRadioButton11_Click(Form1.KryptonContextMenuRadioButton11, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton11.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c11 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c11
                Case 11
                    Form1.KryptonContextMenuRadioButton12_Click(Form1.KryptonContextMenuRadioButton12, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton12.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c12 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c12
                Case 12
                    Form1.KryptonContextMenuRadioButton13_Click(Form1.KryptonContextMenuRadioButton13, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton13.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c13 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c13
                Case 13
                    Form1.KryptonContextMenuRadioButton14_Click(Form1.KryptonContextMenuRadioButton14, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton14.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c14 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c14
                Case 14
                    Form1.KryptonContextMenuRadioButton15_Click(Form1.KryptonContextMenuRadioButton15, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton15.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c15 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c15
                Case 15
                    Form1.KryptonContextMenuRadioButton16_Click(Form1.KryptonContextMenuRadioButton16, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton16.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c16 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c16
                Case 16
                    Form1.KryptonContextMenuRadioButton17_Click(Form1.KryptonContextMenuRadioButton17, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton17.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c17 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c17
                Case 17
                    Form1.KryptonContextMenuRadioButton18_Click(Form1.KryptonContextMenuRadioButton18, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton18.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c18 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c18
                Case 18
                    Form1.KryptonContextMenuRadioButton19_Click(Form1.KryptonContextMenuRadioButton19, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton19.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c19 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c19
                Case 19
                    Form1.KryptonContextMenuRadioButton20_Click(Form1.KryptonContextMenuRadioButton20, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton20.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c20 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c20
                Case 20
                    Form1.KryptonContextMenuRadioButton21_Click(Form1.KryptonContextMenuRadioButton21, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton21.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c21 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c21
                Case 21
                    Form1.KryptonContextMenuRadioButton22_Click(Form1.KryptonContextMenuRadioButton22, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton22.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c22 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c22
                ' Item 22 maps to KryptonContextMenuRadioButton23 and Jersey.c23, the same pairing
                ' Undo uses.
                Case 22
                    Form1.KryptonContextMenuRadioButton23_Click(Form1.KryptonContextMenuRadioButton23, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton23.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c23 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c23
                Case 23
                    Form1.KryptonContextMenuRadioButton24_Click(Form1.KryptonContextMenuRadioButton24, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton24.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c24 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c24
                Case 24
                    Form1.KryptonContextMenuRadioButton25_Click(Form1.KryptonContextMenuRadioButton25, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton25.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c25 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c25
                ' This is the last slot. After any redo, the checked radio button and
                ' KryptonColorButton1 both reflect the slot that was just changed.
                Case 25
                    Form1.KryptonContextMenuRadioButton26_Click(Form1.KryptonContextMenuRadioButton26, New System.EventArgs)
                    Form1.KryptonContextMenuRadioButton26.Checked = True
                    Control.SelectedColor = Data.NewColor
                    Jersey.c26 = Data.NewColor
                    Form1.KryptonColorButton1.SelectedColor = Jersey.c26
            End Select
        End With
    End Sub

    ''' <summary>Describe this action as a string</summary>
    Public Overrides Function CommandAsText() As String
        ' The text always shows OriginalColor and the zero-based Item, for both undo and redo. For
        ' example, the slot picked through radio button 5 reads "Item 4: " followed by the
        ' colour's ToString text.
        Return String.Format("Item {0}: {1}", Data.Item, Data.OriginalColor)
    End Function
End Class

''' <summary>
''' One colour slot change made with the eye dropper: the zero-based slot in Item, the colour
''' before and after. A value type, so each command keeps its own copy of the monitor's Data.
''' </summary>
Public Structure gEyeDropperUndoRedoData
    ''' <summary>
    ''' Zero-based slot number. Undo and Redo act only on 0 to 25, where slot n is radio button n+1.
    ''' It is 0 in a default value.
    ''' </summary>
    Public Item As Integer
    ''' <summary>
    ''' Colour written back by Undo and shown by CommandAsText. It is Color.Empty in a default
    ''' value.
    ''' </summary>
    Public OriginalColor As Color
    ''' <summary>
    ''' Colour written back by Redo. CommandAsText does not include it, so two commands for the same
    ''' slot and the same starting colour read alike.
    ''' </summary>
    Public NewColor As Color
End Structure
