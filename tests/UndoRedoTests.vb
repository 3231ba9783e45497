''' <summary>
''' Tests the form's undo and redo, first through btnUndo and btnRedo and then through Ctrl+Z and
''' Ctrl+Y. Edit makes each change the way a user would, so that the control's Leave records it as
''' one step. The first test takes a snapshot of several values after each step, then walks back
''' through the snapshots and forward again, and checks which buttons are enabled at each end. The
''' other two tests check that the changes undo makes are not recorded as new steps, and that a
''' fresh edit after an undo leaves nothing to redo.
''' </summary>
Public Class UndoRedoTests
    ''' <summary>As a user does it: focus the control, change it, move on (its Leave records the step).</summary>
    Private Sub Edit(f As Form1, c As Control, change As Action)
        ' The control needs focus first so that it is the one whose Leave fires when focus moves
        ' to btnClearAll; DoEvents then runs the queued focus messages before the test goes on.
        f.ActiveControl = c
        change()
        f.ActiveControl = f.btnClearAll
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub UndoStepsBackInReverseOrderAndRedoReapplies()
        Dim f = TestForm.Fresh()
        ' The colour is taken as ToArgb because Color equality also compares whether a colour is
        ' named, and the Int32 compares only the channels.
        Dim values = Function() New Object() {f.cboPiping.Text, f.chkUseShortSleeves.Checked, f.txtTeamName.Text,
                                              f.nudWordmarkAngle.Value, f.tbShadingDark.Value, Jersey.c1.ToArgb()}
        ' states(0) is the fresh form, before any step exists, which is why btnUndo must start
        ' disabled.
        Dim states As New List(Of Object()) From {values()}
        Assert.False(f.btnUndo.Enabled)
        Edit(f, f.cboPiping, Sub() f.cboPiping.SelectedIndex = 1) : states.Add(values())
        Edit(f, f.chkUseShortSleeves, Sub() f.chkUseShortSleeves.Checked = Not f.chkUseShortSleeves.Checked) : states.Add(values())
        Edit(f, f.txtTeamName, Sub() f.txtTeamName.Text = "Sox") : states.Add(values())
        Edit(f, f.nudWordmarkAngle, Sub() f.nudWordmarkAngle.Value += 1) : states.Add(values())
        Edit(f, f.tbShadingDark, Sub() f.tbShadingDark.Value += 1) : states.Add(values())
        f.KryptonContextMenuRadioButton1_Click(f.KryptonContextMenuRadioButton1, EventArgs.Empty)
        Edit(f, f.KryptonColorButton1, Sub() f.KryptonColorButton1.SelectedColor = Color.FromArgb(12, 34, 56)) : states.Add(values())
        ' Each snapshot must differ from the one before it; otherwise an undo that changed nothing
        ' would still pass.
        For i = 1 To states.Count - 1
            Assert.NotEqual(states(i - 1), states(i))
        Next
        Assert.True(f.btnUndo.Enabled)
        Assert.False(f.btnRedo.Enabled)

        ' With seven snapshots (0 to 6), six clicks restore 5, 4, and so on down to 0.
        For i = states.Count - 2 To 0 Step -1
            f.btnUndo.PerformClick()
            Assert.Equal(states(i), values())
        Next
        ' Masking with &HFFFFFF compares only the RGB part of the restored colour with pixel (100,
        ' 400), which shows the preview is redrawn after undo.
        Assert.Equal(Jersey.c1.ToArgb() And &HFFFFFF, TestForm.Preview(f).GetPixel(100, 400).ToArgb() And &HFFFFFF)
        Assert.False(f.btnUndo.Enabled)
        Assert.True(f.btnRedo.Enabled)

        For i = 1 To states.Count - 1
            f.btnRedo.PerformClick()
            Assert.Equal(states(i), values())
        Next
        Assert.Equal(Color.FromArgb(12, 34, 56).ToArgb(), TestForm.Preview(f).GetPixel(100, 400).ToArgb())
        Assert.True(f.btnUndo.Enabled)
        Assert.False(f.btnRedo.Enabled)

        ' Ctrl+Z and Ctrl+Y as the buttons: the focused control files its change first, and the key goes no further.
        Dim press = Sub(key As Keys)
                        Dim e As New KeyEventArgs(Keys.Control Or key)
                        ' OnKeyDown is protected, so reflection calls it on the form directly;
                        ' SuppressKeyPress must be set, so the key is not passed on.
                        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {e})
                        Assert.True(e.SuppressKeyPress)
                    End Sub
        Dim stripes = f.cboPinstripes.Text
        Edit(f, f.txtTeamName, Sub() f.txtTeamName.Text = "Cubs")
        ' The pinstripe change is made with focus but never left, so the first Ctrl+Z must record
        ' it and then undo it, which keeps "Cubs".
        f.cboPinstripes.Focus()
        f.cboPinstripes.Text = "Thick"
        press(Keys.Z)
        Assert.Equal({stripes, "Cubs"}, {f.cboPinstripes.Text, f.txtTeamName.Text})
        press(Keys.Z)
        Assert.Equal({stripes, "Sox"}, {f.cboPinstripes.Text, f.txtTeamName.Text})
        press(Keys.Y)
        press(Keys.Y)
        Assert.Equal({"Thick", "Cubs"}, {f.cboPinstripes.Text, f.txtTeamName.Text})
    End Sub

    <Fact>
    Public Sub ChangesTheUndoItselfMakesAreNotNewSteps()
        Dim f = TestForm.Fresh()
        ' Ticking Text also checks the Text 1 nudge radio button: two steps.
        Edit(f, f.chkFromFont, Sub() f.chkFromFont.Checked = True)
        f.btnUndo.PerformClick()
        ' One click for each of the two steps; after that nothing is left to undo and both steps
        ' can be redone.
        f.btnUndo.PerformClick()
        Assert.False(f.chkFromFont.Checked)
        Assert.False(f.btnUndo.Enabled)
        Assert.True(f.btnRedo.Enabled)
    End Sub

    <Fact>
    Public Sub ANewChangeAfterUndoClearsRedo()
        Dim f = TestForm.Fresh()
        Edit(f, f.txtTeamName, Sub() f.txtTeamName.Text = "Sox")
        f.btnUndo.PerformClick()
        ' This edit after the undo must empty the redo list.
        Edit(f, f.chkUseShortSleeves, Sub() f.chkUseShortSleeves.Checked = Not f.chkUseShortSleeves.Checked)
        Assert.True(f.btnUndo.Enabled)
        Assert.False(f.btnRedo.Enabled)
    End Sub
End Class
