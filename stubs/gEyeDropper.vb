' Stands in for ColorPickerLib.gEyeDropper: press on it and drag; the colour of the screen pixel
' under the pointer shows in its swatch, and on release it becomes SelectedColor and
' SelectedColorChanged is raised. The zoom settings are held only.
Namespace ColorPickerLib

    Public Class gEyeDropper
        Inherits Control

        Public Enum eZoomLevel
            x10
        End Enum

        Public Enum eZoomWindowType
            Free
        End Enum

        Private _picking As Boolean
        Private _current As Color

        Public Event SelectedColorChanged(ByVal sender As Object, ByVal Color As Color)

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property SelectedColor As Color
        Public Property BorderColor As Color = Color.Black
        Public Property ButtonColor As Color = Color.WhiteSmoke
        Public Property ShowSelectedSwatch As Boolean = True
        Public Property ZoomLevel As eZoomLevel
        Public Property ZoomWindowType As eZoomWindowType

        Private Shared Function ScreenPixel() As Color
            Using bmp As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmp)
                g.CopyFromScreen(Cursor.Position, Point.Empty, New Size(1, 1))
                Return bmp.GetPixel(0, 0)
            End Using
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            _picking = True
            Cursor = Cursors.Cross
            _current = ScreenPixel()
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If Not _picking Then Return
            _current = ScreenPixel()
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If Not _picking Then Return
            _picking = False
            Cursor = Cursors.Default
            SelectedColor = ScreenPixel()
            Invalidate()
            RaiseEvent SelectedColorChanged(Me, SelectedColor)
        End Sub

        ' A button with a cross-hair; the swatch shows the colour under the pointer while picking.
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
            Using b As New SolidBrush(ButtonColor), p As New Pen(BorderColor)
                e.Graphics.FillRectangle(b, r)
                If ShowSelectedSwatch Then
                    Using s As New SolidBrush(If(_picking, _current, SelectedColor))
                        e.Graphics.FillRectangle(s, 3, 3, Width - 6, Height - 6)
                    End Using
                End If
                e.Graphics.DrawRectangle(p, r)
                e.Graphics.DrawLine(p, Width \ 2, 2, Width \ 2, Height - 3)
                e.Graphics.DrawLine(p, 2, Height \ 2, Width - 3, Height \ 2)
            End Using
        End Sub
    End Class

End Namespace
