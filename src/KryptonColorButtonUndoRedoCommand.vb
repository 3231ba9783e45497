' Records one colour change on one of 26 numbered colour slots that share a single
' KryptonColorButton, and can replay it in either direction. The change is stored in the base
' class's UndoRedoData as a KryptonColorButtonUndoRedoData value. Data unboxes that value, and
' GetCurrentStateData copies it. Undo and Redo pass that copy to the base class before reapplying
' the slot. To reapply a slot, the code calls Form1's click handler for the matching context-menu
' radio button, checks that button, sets the button's SelectedColor and writes the matching
' c-numbered variable, in that order. Undo applies OriginalColor and Redo applies NewColor;
' otherwise the two methods match case for case.
Imports ComponentFactory.Krypton.Toolkit

''' <summary>
''' Provides undo/redo support for colour changes made with a KryptonColorButton.
''' </summary>
Public Class KryptonColorButtonUndoRedoCommand
    Inherits BaseUndoRedoCommand

#Region "Construction"
    ''' <summary>
    ''' Initialize a new instance of the KryptonColorButtonUndoRedoCommand class.
    ''' </summary>
    ''' <param name="AUndoMonitor">Reference to undo redo monitor that will work with the command.</param>
    ''' <param name="AMonitorControl">Reference to KryptonColorButton control that is being monitored.</param>
    Public Sub New(ByVal AUndoMonitor As BaseUndoRedoMonitor,
                   ByVal AMonitorControl As Control)
        ' Forwards both references to the base class and supplies no change data. Undo, Redo and
        ' CommandAsText will then read, through Data, whatever UndoRedoData holds for this
        ' command.
        MyBase.New(AUndoMonitor, AMonitorControl)
    End Sub

    ''' <summary>
    ''' Initialize a new instance of the KryptonColorButtonUndoRedoCommand class.
    ''' </summary>
    ''' <param name="AUndoMonitor">Reference to undo redo monitor that will work with the command.</param>
    ''' <param name="AMonitorControl">Reference to control that is being monitored.</param>
    ''' <param name="AUndoRedoData">Extra information about the change to be stored.</param>
    Public Sub New(ByVal AUndoMonitor As BaseUndoRedoMonitor,
                   ByVal AMonitorControl As Control,
                   ByVal AUndoRedoData As Object)
        ' AUndoRedoData is expected to be a boxed KryptonColorButtonUndoRedoData, because Data
        ' unboxes it with CType. Any other non-null type makes Undo, Redo and CommandAsText throw
        ' InvalidCastException. A structure passed as Object is boxed as a copy, so later changes
        ' to the caller's variable do not reach this command.
        MyBase.New(AUndoMonitor, AMonitorControl, AUndoRedoData)
    End Sub
#End Region

#Region "Public"
    ''' <summary>
    ''' Gets a reference to the monitored KryptonColorButton control.
    ''' </summary>
    Public ReadOnly Property Control As KryptonColorButton
        Get
            ' CType on a reference throws InvalidCastException if the monitored control is not a
            ' KryptonColorButton, so the command must be built with one. Every SelectedColor
            ' assignment in Undo and Redo goes through this property.
            Return CType(UndoRedoControl, KryptonColorButton)
        End Get
    End Property
#End Region

#Region "Private"
    ''' <summary>
    ''' Reads the base class's UndoRedoData afresh on every access. Each Data.Item,
    ''' Data.OriginalColor or Data.NewColor used in this class is therefore a separate unboxed copy,
    ''' taken at the moment it is read.
    ''' </summary>
    Private ReadOnly Property Data() As KryptonColorButtonUndoRedoData
        Get
            ' Reads the value once into a local, so the null test and the unboxing see the same
            ' object.
            Dim d As Object = UndoRedoData
            ' A structure cannot be Nothing, so Return Nothing here gives its default value: Item
            ' 0 and Color.Empty for both colours. With no data stored, Undo and Redo therefore act
            ' on slot 0 (the first radio button and c1) and apply Color.Empty.
            If (d Is Nothing) Then
                Return Nothing
            Else
                ' Unboxing throws InvalidCastException if UndoRedoData holds anything other than
                ' this structure type.
                Return CType(d, KryptonColorButtonUndoRedoData)
            End If
        End Get
    End Property

    Private Function GetCurrentStateData() As KryptonColorButtonUndoRedoData
        ' Builds an independent copy field by field. Because it is a value type, it shares nothing
        ' with the stored box, and whatever the receiver does with it cannot change the stored box
        ' through this copy.
        Dim d As New KryptonColorButtonUndoRedoData
        d.Item = Data.Item
        d.OriginalColor = Data.OriginalColor
        d.NewColor = Data.NewColor
        Return d
    End Function
#End Region

#Region "IBaseUndoRedoCommand"
    ''' <summary>
    ''' Performs internal state restoration to before command Redo() was called.
    ''' </summary>
    Public Overrides Sub Undo()
        ' The base overload gets its copy before any part of the form is touched. Data is read
        ' again only after this call returns, so the slot and colour used below are whatever
        ' UndoRedoData holds at that point.
        MyBase.Undo(GetCurrentStateData())
        ' Item is zero-based and maps to the radio button and c variable numbered one higher. Item
        ' 0 uses KryptonContextMenuRadioButton1 and c1; Item 25 uses
        ' KryptonContextMenuRadioButton26 and c26. There is no Case Else, so an Item below 0 or
        ' above 25 leaves the form, the button and the variables untouched once the base call has
        ' run.
        Select Case Data.Item
            Case 0
                ' Form1 here is the Visual Basic default form instance. The click handler is
                ' called directly as a method, with the radio button as sender and a new
                ' EventArgs, so the handler's code runs before the colour is written.
                ' SelectedColor is assigned only after the handler returns, so the stored colour
                ' is written last.
                Form1.KryptonContextMenuRadioButton1_Click(Form1.KryptonContextMenuRadioButton1, New EventArgs)
                ' Calling the handler as a plain method does not change Checked, so the radio
                ' button is checked here to mark this slot as the selected one.
                Form1.KryptonContextMenuRadioButton1.Checked = True
                ' Worked example: a change stored as Item 4, OriginalColor Red and NewColor Blue
                ' makes Undo run the KryptonContextMenuRadioButton5 handler, check that radio
                ' button, then set the button's SelectedColor and c5 to Red.
                Control.SelectedColor = Data.OriginalColor
                ' The c variable receives the same colour as SelectedColor, keeping it equal to
                ' what the button now shows for this slot; every case does the same with its own
                ' variable.
                c1 = Data.OriginalColor
            Case 1
                Form1.KryptonContextMenuRadioButton2_Click(Form1.KryptonContextMenuRadioButton2, New EventArgs)
                Form1.KryptonContextMenuRadioButton2.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c2 = Data.OriginalColor
            Case 2
                Form1.KryptonContextMenuRadioButton3_Click(Form1.KryptonContextMenuRadioButton3, New EventArgs)
                Form1.KryptonContextMenuRadioButton3.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c3 = Data.OriginalColor
            Case 3
                Form1.KryptonContextMenuRadioButton4_Click(Form1.KryptonContextMenuRadioButton4, New EventArgs)
                Form1.KryptonContextMenuRadioButton4.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c4 = Data.OriginalColor
            Case 4
                Form1.KryptonContextMenuRadioButton5_Click(Form1.KryptonContextMenuRadioButton5, New EventArgs)
                Form1.KryptonContextMenuRadioButton5.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c5 = Data.OriginalColor
            Case 5
                Form1.KryptonContextMenuRadioButton6_Click(Form1.KryptonContextMenuRadioButton6, New EventArgs)
                Form1.KryptonContextMenuRadioButton6.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c6 = Data.OriginalColor
            Case 6
                Form1.KryptonContextMenuRadioButton7_Click(Form1.KryptonContextMenuRadioButton7, New EventArgs)
                Form1.KryptonContextMenuRadioButton7.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c7 = Data.OriginalColor
            Case 7
                Form1.KryptonContextMenuRadioButton8_Click(Form1.KryptonContextMenuRadioButton8, New EventArgs)
                Form1.KryptonContextMenuRadioButton8.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c8 = Data.OriginalColor
            Case 8
                Form1.KryptonContextMenuRadioButton9_Click(Form1.KryptonContextMenuRadioButton9, New EventArgs)
                Form1.KryptonContextMenuRadioButton9.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c9 = Data.OriginalColor
            Case 9
                Form1.KryptonContextMenuRadioButton10_Click(Form1.KryptonContextMenuRadioButton10, New EventArgs)
                Form1.KryptonContextMenuRadioButton10.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c10 = Data.OriginalColor
            Case 10
                Form1.KryptonContextMenuRadioButton11_Click(Form1.KryptonContextMenuRadioButton11, New EventArgs)
                Form1.KryptonContextMenuRadioButton11.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c11 = Data.OriginalColor
            Case 11
                Form1.KryptonContextMenuRadioButton12_Click(Form1.KryptonContextMenuRadioButton12, New EventArgs)
                Form1.KryptonContextMenuRadioButton12.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c12 = Data.OriginalColor
            Case 12
                Form1.KryptonContextMenuRadioButton13_Click(Form1.KryptonContextMenuRadioButton13, New EventArgs)
                Form1.KryptonContextMenuRadioButton13.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c13 = Data.OriginalColor
            Case 13
                Form1.KryptonContextMenuRadioButton14_Click(Form1.KryptonContextMenuRadioButton14, New EventArgs)
                Form1.KryptonContextMenuRadioButton14.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c14 = Data.OriginalColor
            Case 14
                Form1.KryptonContextMenuRadioButton15_Click(Form1.KryptonContextMenuRadioButton15, New EventArgs)
                Form1.KryptonContextMenuRadioButton15.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c15 = Data.OriginalColor
            Case 15
                Form1.KryptonContextMenuRadioButton16_Click(Form1.KryptonContextMenuRadioButton16, New EventArgs)
                Form1.KryptonContextMenuRadioButton16.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c16 = Data.OriginalColor
            Case 16
                Form1.KryptonContextMenuRadioButton17_Click(Form1.KryptonContextMenuRadioButton17, New EventArgs)
                Form1.KryptonContextMenuRadioButton17.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c17 = Data.OriginalColor
            Case 17
                Form1.KryptonContextMenuRadioButton18_Click(Form1.KryptonContextMenuRadioButton18, New EventArgs)
                Form1.KryptonContextMenuRadioButton18.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c18 = Data.OriginalColor
            Case 18
                Form1.KryptonContextMenuRadioButton19_Click(Form1.KryptonContextMenuRadioButton19, New EventArgs)
                Form1.KryptonContextMenuRadioButton19.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c19 = Data.OriginalColor
            Case 19
                Form1.KryptonContextMenuRadioButton20_Click(Form1.KryptonContextMenuRadioButton20, New EventArgs)
                Form1.KryptonContextMenuRadioButton20.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c20 = Data.OriginalColor
            Case 20
                Form1.KryptonContextMenuRadioButton21_Click(Form1.KryptonContextMenuRadioButton21, New EventArgs)
                Form1.KryptonContextMenuRadioButton21.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c21 = Data.OriginalColor
            Case 21
                Form1.KryptonContextMenuRadioButton22_Click(Form1.KryptonContextMenuRadioButton22, New EventArgs)
                Form1.KryptonContextMenuRadioButton22.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c22 = Data.OriginalColor
            Case 22
                Form1.KryptonContextMenuRadioButton23_Click(Form1.KryptonContextMenuRadioButton23, New EventArgs)
                Form1.KryptonContextMenuRadioButton23.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c23 = Data.OriginalColor
            Case 23
                Form1.KryptonContextMenuRadioButton24_Click(Form1.KryptonContextMenuRadioButton24, New EventArgs)
                Form1.KryptonContextMenuRadioButton24.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c24 = Data.OriginalColor
            Case 24
                Form1.KryptonContextMenuRadioButton25_Click(Form1.KryptonContextMenuRadioButton25, New EventArgs)
                Form1.KryptonContextMenuRadioButton25.Checked = True
                Control.SelectedColor = Data.OriginalColor
                c25 = Data.OriginalColor
            Case 25
                Form1.KryptonContextMenuRadioButton26_Click(Form1.KryptonContextMenuRadioButton26, New EventArgs)
                Form1.KryptonContextMenuRadioButton26.Checked = True
                Control.SelectedColor = Data.OriginalColor
                ' This is the last slot handled. Only Items 0 through 25 are handled, in 26 cases,
                ' each following the same four steps.
                c26 = Data.OriginalColor
        End Select
    End Sub

    ''' <summary>
    ''' Performs internal state restoration to before command Undo() was called.
    ''' </summary>
    Public Overrides Sub Redo()
        ' As in Undo, the base overload receives a fresh copy first, and Data is read again only
        ' after it returns.
        MyBase.Redo(GetCurrentStateData())
        ' Uses the same zero-based mapping as Undo: Item 9 selects KryptonContextMenuRadioButton10
        ' and c10. Values outside 0 to 25 change nothing after the base call.
        Select Case Data.Item
            Case 0
                Form1.KryptonContextMenuRadioButton1_Click(Form1.KryptonContextMenuRadioButton1, New EventArgs)
                Form1.KryptonContextMenuRadioButton1.Checked = True
                ' Worked example: with Item 0, OriginalColor Red and NewColor Blue, Undo leaves
                ' the button and c1 at Red and Redo sets both to Blue. Calling them alternately on
                ' the same data flips between the two colours.
                Control.SelectedColor = Data.NewColor
                ' Writes c1 with NewColor so it matches the colour just applied to the button,
                ' mirroring what Undo writes with OriginalColor.
                c1 = Data.NewColor
            Case 1
                Form1.KryptonContextMenuRadioButton2_Click(Form1.KryptonContextMenuRadioButton2, New EventArgs)
                Form1.KryptonContextMenuRadioButton2.Checked = True
                Control.SelectedColor = Data.NewColor
                c2 = Data.NewColor
            Case 2
                Form1.KryptonContextMenuRadioButton3_Click(Form1.KryptonContextMenuRadioButton3, New EventArgs)
                Form1.KryptonContextMenuRadioButton3.Checked = True
                Control.SelectedColor = Data.NewColor
                c3 = Data.NewColor
            Case 3
                Form1.KryptonContextMenuRadioButton4_Click(Form1.KryptonContextMenuRadioButton4, New EventArgs)
                Form1.KryptonContextMenuRadioButton4.Checked = True
                Control.SelectedColor = Data.NewColor
                c4 = Data.NewColor
            Case 4
                Form1.KryptonContextMenuRadioButton5_Click(Form1.KryptonContextMenuRadioButton5, New EventArgs)
                Form1.KryptonContextMenuRadioButton5.Checked = True
                Control.SelectedColor = Data.NewColor
                c5 = Data.NewColor
            Case 5
                Form1.KryptonContextMenuRadioButton6_Click(Form1.KryptonContextMenuRadioButton6, New EventArgs)
                Form1.KryptonContextMenuRadioButton6.Checked = True
                Control.SelectedColor = Data.NewColor
                c6 = Data.NewColor
            Case 6
                Form1.KryptonContextMenuRadioButton7_Click(Form1.KryptonContextMenuRadioButton7, New EventArgs)
                Form1.KryptonContextMenuRadioButton7.Checked = True
                Control.SelectedColor = Data.NewColor
                c7 = Data.NewColor
            Case 7
                Form1.KryptonContextMenuRadioButton8_Click(Form1.KryptonContextMenuRadioButton8, New EventArgs)
                Form1.KryptonContextMenuRadioButton8.Checked = True
                Control.SelectedColor = Data.NewColor
                c8 = Data.NewColor
            Case 8
                Form1.KryptonContextMenuRadioButton9_Click(Form1.KryptonContextMenuRadioButton9, New EventArgs)
                Form1.KryptonContextMenuRadioButton9.Checked = True
                Control.SelectedColor = Data.NewColor
                c9 = Data.NewColor
            Case 9
                Form1.KryptonContextMenuRadioButton10_Click(Form1.KryptonContextMenuRadioButton10, New EventArgs)
                Form1.KryptonContextMenuRadioButton10.Checked = True
                Control.SelectedColor = Data.NewColor
                c10 = Data.NewColor
            Case 10
                Form1.KryptonContextMenuRadioButton11_Click(Form1.KryptonContextMenuRadioButton11, New EventArgs)
                Form1.KryptonContextMenuRadioButton11.Checked = True
                Control.SelectedColor = Data.NewColor
                c11 = Data.NewColor
            Case 11
                Form1.KryptonContextMenuRadioButton12_Click(Form1.KryptonContextMenuRadioButton12, New EventArgs)
                Form1.KryptonContextMenuRadioButton12.Checked = True
                Control.SelectedColor = Data.NewColor
                c12 = Data.NewColor
            Case 12
                Form1.KryptonContextMenuRadioButton13_Click(Form1.KryptonContextMenuRadioButton13, New EventArgs)
                Form1.KryptonContextMenuRadioButton13.Checked = True
                Control.SelectedColor = Data.NewColor
                c13 = Data.NewColor
            Case 13
                Form1.KryptonContextMenuRadioButton14_Click(Form1.KryptonContextMenuRadioButton14, New EventArgs)
                Form1.KryptonContextMenuRadioButton14.Checked = True
                Control.SelectedColor = Data.NewColor
                c14 = Data.NewColor
            Case 14
                Form1.KryptonContextMenuRadioButton15_Click(Form1.KryptonContextMenuRadioButton15, New EventArgs)
                Form1.KryptonContextMenuRadioButton15.Checked = True
                Control.SelectedColor = Data.NewColor
                c15 = Data.NewColor
            Case 15
                Form1.KryptonContextMenuRadioButton16_Click(Form1.KryptonContextMenuRadioButton16, New EventArgs)
                Form1.KryptonContextMenuRadioButton16.Checked = True
                Control.SelectedColor = Data.NewColor
                c16 = Data.NewColor
            Case 16
                Form1.KryptonContextMenuRadioButton17_Click(Form1.KryptonContextMenuRadioButton17, New EventArgs)
                Form1.KryptonContextMenuRadioButton17.Checked = True
                Control.SelectedColor = Data.NewColor
                c17 = Data.NewColor
            Case 17
                Form1.KryptonContextMenuRadioButton18_Click(Form1.KryptonContextMenuRadioButton18, New EventArgs)
                Form1.KryptonContextMenuRadioButton18.Checked = True
                Control.SelectedColor = Data.NewColor
                c18 = Data.NewColor
            Case 18
                Form1.KryptonContextMenuRadioButton19_Click(Form1.KryptonContextMenuRadioButton19, New EventArgs)
                Form1.KryptonContextMenuRadioButton19.Checked = True
                Control.SelectedColor = Data.NewColor
                c19 = Data.NewColor
            Case 19
                Form1.KryptonContextMenuRadioButton20_Click(Form1.KryptonContextMenuRadioButton20, New EventArgs)
                Form1.KryptonContextMenuRadioButton20.Checked = True
                Control.SelectedColor = Data.NewColor
                c20 = Data.NewColor
            Case 20
                Form1.KryptonContextMenuRadioButton21_Click(Form1.KryptonContextMenuRadioButton21, New EventArgs)
                Form1.KryptonContextMenuRadioButton21.Checked = True
                Control.SelectedColor = Data.NewColor
                c21 = Data.NewColor
            Case 21
                Form1.KryptonContextMenuRadioButton22_Click(Form1.KryptonContextMenuRadioButton22, New EventArgs)
                Form1.KryptonContextMenuRadioButton22.Checked = True
                Control.SelectedColor = Data.NewColor
                c22 = Data.NewColor
            Case 22
                Form1.KryptonContextMenuRadioButton23_Click(Form1.KryptonContextMenuRadioButton23, New EventArgs)
                Form1.KryptonContextMenuRadioButton23.Checked = True
                Control.SelectedColor = Data.NewColor
                c23 = Data.NewColor
            Case 23
                Form1.KryptonContextMenuRadioButton24_Click(Form1.KryptonContextMenuRadioButton24, New EventArgs)
                Form1.KryptonContextMenuRadioButton24.Checked = True
                Control.SelectedColor = Data.NewColor
                c24 = Data.NewColor
            Case 24
                Form1.KryptonContextMenuRadioButton25_Click(Form1.KryptonContextMenuRadioButton25, New EventArgs)
                Form1.KryptonContextMenuRadioButton25.Checked = True
                Control.SelectedColor = Data.NewColor
                c25 = Data.NewColor
            Case 25
                Form1.KryptonContextMenuRadioButton26_Click(Form1.KryptonContextMenuRadioButton26, New EventArgs)
                Form1.KryptonContextMenuRadioButton26.Checked = True
                Control.SelectedColor = Data.NewColor
                ' This is the final case; the Select ends here with no default branch, matching
                ' Undo.
                c26 = Data.NewColor
        End Select
    End Sub

    ''' <summary>
    ''' Gets text that describes the command for user display.
    ''' </summary>
    Public Overrides Function CommandAsText() As String
        ' Shows the zero-based Item and the colour before the change, formatted by Color.ToString.
        ' For Item 3 with OriginalColor Red, the text is "Item 3: Color [Red]", which refers to
        ' the fourth radio button. NewColor does not appear in the text, and with no data stored
        ' the text reads from the default value, Item 0 and Color.Empty.
        Return $"Item {Data.Item}: {Data.OriginalColor}"
    End Function
#End Region

End Class

''' <summary>
''' One colour slot change: the zero-based slot in Item, the colour before and after. A value type,
''' so each command keeps its own copy of the monitor's Data.
''' </summary>
Public Structure KryptonColorButtonUndoRedoData
    ''' <summary>
    ''' Zero-based slot index. Undo and Redo act only on values 0 to 25, each selecting the radio
    ''' button and c variable numbered Item + 1.
    ''' </summary>
    Public Item As Integer
    ''' <summary>
    ''' The colour put back by Undo, and the colour shown by CommandAsText.
    ''' </summary>
    Public OriginalColor As Color
    ''' <summary>
    ''' The colour reapplied by Redo. As a Color field, its default when no data is stored is
    ''' Color.Empty.
    ''' </summary>
    Public NewColor As Color
End Structure
