Imports System.Reflection

''' <summary>
''' Gives each test the program's own Form1 default instance, freshly created and loaded, as the
''' program shows it at start, with its modules as a new process has them; and paints its preview
''' into a bitmap.
''' </summary>
Module TestForm
    Public Function Fresh() As Form1
        For Each t In {GetType(Jersey), GetType(Resize), GetType(modFileIO)}
            For Each field In t.GetFields(BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)
                If Not field.IsInitOnly AndAlso Not field.IsLiteral Then field.SetValue(Nothing, If(field.FieldType.IsValueType, Activator.CreateInstance(field.FieldType), Nothing))
            Next
            t.TypeInitializer?.Invoke(Nothing, Nothing)
        Next
        ' The update check at start is an option; the tests keep it off, as a user can.
        setDefaultSaveFolder()
        AutoUpdateOn = False
        setOptions()
        Jersey_Creator.My.MyProject.Forms.Form1.Dispose()
        Dim f As Form1 = Jersey_Creator.My.MyProject.Forms.Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Public Function Preview(f As Form1) As Bitmap
        Dim bmp As New Bitmap(512, 512)
        f.pbJersey.DrawToBitmap(bmp, New Rectangle(0, 0, 512, 512))
        Return bmp
    End Function
End Module
