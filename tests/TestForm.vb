Imports System.Reflection

''' <summary>
''' Gives each test the program's own Form1 default instance, freshly created and loaded, as the
''' program shows it at start, with its modules as a new process has them; paints its preview into
''' a bitmap; and answers the dialogs the program shows meanwhile.
''' </summary>
Module TestForm
    ''' <summary>A first start: no files of the program yet, and the update check switched off.</summary>
    Public Function Fresh() As Form1
        Dim folder = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "elrelor Software")
        If IO.Directory.Exists(folder) Then IO.Directory.Delete(folder, True)
        NewProcess()
        ' The update check at start is an option; the tests keep it off, as a user can.
        setDefaultSaveFolder()
        AutoUpdateOn = False
        setOptions()
        Return Restart()
    End Function

    ''' <summary>A new start of the program, with its files as they are.</summary>
    Public Function Restart() As Form1
        NewProcess()
        Jersey_Creator.My.MyProject.Forms.Form1.Dispose()
        Dim f As Form1 = Jersey_Creator.My.MyProject.Forms.Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>The program's modules as a new process has them.</summary>
    Private Sub NewProcess()
        For Each t In {GetType(Jersey), GetType(Resize), GetType(modFileIO)}
            For Each field In t.GetFields(BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)
                If Not field.IsInitOnly AndAlso Not field.IsLiteral Then field.SetValue(Nothing, If(field.FieldType.IsValueType, Activator.CreateInstance(field.FieldType), Nothing))
            Next
            t.TypeInitializer?.Invoke(Nothing, Nothing)
        Next
    End Sub

    Public Function Preview(f As Form1) As Bitmap
        Dim bmp As New Bitmap(512, 512)
        f.pbJersey.DrawToBitmap(bmp, New Rectangle(0, 0, 512, 512))
        Return bmp
    End Function

    ''' <summary>
    ''' Runs action while a timer hands each modal dialog the program shows, in turn, to the next
    ''' answer; a dialog left with no answer is accepted or closed, so the test goes on and fails.
    ''' An answer runs outside the timer's tick, so a dialog it opens is answered too.
    ''' </summary>
    Public Sub Answering(action As Action, ParamArray answers() As Action(Of Form))
        Dim queue As New Queue(Of Action(Of Form))(answers)
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   Dim d = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal)
                                   If d Is Nothing Then Return
                                   t.Stop()
                                   Dim answer = If(queue.Count > 0, queue.Dequeue(), Sub(x) If x.AcceptButton IsNot Nothing Then x.AcceptButton.PerformClick() Else x.Close())
                                   d.BeginInvoke(Sub()
                                                     t.Start()
                                                     answer(d)
                                                 End Sub)
                               End Sub
            t.Start()
            action()
        End Using
    End Sub

    ''' <summary>Presses the dialog's button, or ticks its checkbox, that shows this text.</summary>
    Public Function Press(text As String) As Action(Of Form)
        Return Sub(d)
                   Dim c = All(d).First(Function(x) x.Text.Replace("&", "") = text)
                   If TypeOf c Is CheckBox Then CType(c, CheckBox).Checked = True Else CType(c, Button).PerformClick()
               End Sub
    End Function

    ''' <summary>Also reads what the dialog shows, its title first, before pressing.</summary>
    Public Function Press(text As String, seen As List(Of String)) As Action(Of Form)
        Return Sub(d)
                   seen.Add(d.Text)
                   seen.AddRange(All(d).Select(Function(x) x.Text))
                   Press(text)(d)
               End Sub
    End Function

    ''' <summary>Answers a file dialog with these file names.</summary>
    Public Function Choose(names As String) As Action(Of Form)
        Return Sub(d)
                   ' The file name box is the one combo the dialog leaves empty.
                   d.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "").Text = names
                   d.AcceptButton.PerformClick()
               End Sub
    End Function

    Private Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(All(x)))
    End Function
End Module
