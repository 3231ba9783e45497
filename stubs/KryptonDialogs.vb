' Stands in for the Krypton toolkit's KryptonMessageBox, KryptonTaskDialog,
' KryptonTaskDialogCommand and TaskDialogButtons (ComponentFactory.Krypton.Toolkit).
Namespace ComponentFactory.Krypton.Toolkit

    Public NotInheritable Class KryptonMessageBox
        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            ' Shows the plain Windows message box, without the palette styling Krypton's own
            ' message box is drawn with.
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    ''' <summary>
    ''' Only Yes and No exist here, whereas Krypton's enum also has OK, Cancel, Retry and Close.
    ''' </summary>
    <Flags>
    Public Enum TaskDialogButtons
        None = 0
        Yes = 1
        No = 2
    End Enum

    ''' <summary>A command button of a task dialog; clicking it closes the dialog and raises Execute.</summary>
    Public Class KryptonTaskDialogCommand
        Inherits Component
        Public Event Execute As EventHandler
        Public Property Text As String
        Public Property Image As Image
        Friend Sub PerformExecute()
            RaiseEvent Execute(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>
    ''' A dialog built on each ShowDialog from the properties: icon, main instruction, content,
    ''' command buttons, a checkbox and the common buttons. The properties outlive Dispose.
    ''' </summary>
    Public Class KryptonTaskDialog
        Inherits Component
        Public Property WindowTitle As String
        Public Property MainInstruction As String
        Public Property Content As String
        Public Property Icon As MessageBoxIcon
        Public Property CheckboxText As String
        Public Property CheckboxState As Boolean
        Public Property CommonButtons As TaskDialogButtons
        Public Property DefaultRadioButton As Object
        ''' <summary>
        ''' FooterText, FooterHyperlink and DefaultRadioButton are only stored, so ShowDialog shows
        ''' no footer or radio buttons, unlike Krypton's task dialog.
        ''' </summary>
        Public Property FooterText As String
        Public Property FooterHyperlink As String
        Public Property Tag As Object
        Public ReadOnly Property CommandButtons As New List(Of KryptonTaskDialogCommand)

        ''' <summary>Returns Yes or No for the common buttons, OK for a command, Cancel when closed.</summary>
        Public Function ShowDialog(Optional ByVal owner As IWin32Window = Nothing) As DialogResult
            Dim clicked As KryptonTaskDialogCommand = Nothing
            Dim result As DialogResult
            Using f As New Form With {.Text = WindowTitle, .FormBorderStyle = FormBorderStyle.FixedDialog, .MaximizeBox = False,
                                      .MinimizeBox = False, .ShowInTaskbar = False, .StartPosition = FormStartPosition.CenterParent}
                Dim y As Integer = 12
                Dim sysIcon As Icon = Nothing
                Select Case Icon
                    Case MessageBoxIcon.Question : sysIcon = SystemIcons.Question
                    Case MessageBoxIcon.Exclamation : sysIcon = SystemIcons.Exclamation
                    Case MessageBoxIcon.Error : sysIcon = SystemIcons.Error
                    Case MessageBoxIcon.Information : sysIcon = SystemIcons.Information
                End Select
                If sysIcon IsNot Nothing Then f.Controls.Add(New PictureBox With {.Image = sysIcon.ToBitmap(), .Bounds = New Rectangle(12, 12, 32, 32)})
                For Each line As Label In {New Label With {.Text = MainInstruction, .Font = New Font(f.Font.FontFamily, 11, FontStyle.Bold), .ForeColor = Color.Navy},
                                           New Label With {.Text = Content}}
                    ' The content wraps within the dialog's width; a long path breaks where it must.
                    line.Bounds = New Rectangle(56, y, 340, TextRenderer.MeasureText(line.Text, line.Font, New Size(340, 0), TextFormatFlags.WordBreak).Height)
                    f.Controls.Add(line)
                    y += line.Height + 10
                Next
                For Each cmd As KryptonTaskDialogCommand In CommandButtons
                    Dim b As New Button With {.Text = cmd.Text, .Image = cmd.Image, .Bounds = New Rectangle(56, y, 340, 36),
                                              .TextImageRelation = TextImageRelation.ImageBeforeText, .ImageAlign = ContentAlignment.MiddleLeft,
                                              .TextAlign = ContentAlignment.MiddleLeft, .DialogResult = DialogResult.OK}
                    AddHandler b.Click, Sub(s, e) clicked = cmd
                    f.Controls.Add(b)
                    y += 40
                Next
                y += 8
                Dim chk As New CheckBox With {.Text = CheckboxText, .Checked = CheckboxState, .Location = New Point(12, y + 4), .AutoSize = True,
                                              .Visible = Not String.IsNullOrEmpty(CheckboxText)}
                f.Controls.Add(chk)
                Dim x As Integer = 408
                For Each b As TaskDialogButtons In {TaskDialogButtons.No, TaskDialogButtons.Yes}
                    If (CommonButtons And b) = 0 Then Continue For
                    x -= 85
                    f.Controls.Add(New Button With {.Text = b.ToString(), .Bounds = New Rectangle(x, y, 75, 25),
                                                    .DialogResult = If(b = TaskDialogButtons.Yes, DialogResult.Yes, DialogResult.No)})
                Next
                f.ClientSize = New Size(408, y + 37)
                result = f.ShowDialog(owner)
                CheckboxState = chk.Checked
            End Using
            If clicked IsNot Nothing Then clicked.PerformExecute()
            Return result
        End Function
    End Class

End Namespace
