' Stands in for the Krypton toolkit's KryptonColorButton and ColorEventArgs
' (ComponentFactory.Krypton.Toolkit): a button showing its colour in a strip; PerformDropDown lets
' the user choose a colour with a ColorDialog, shown after it returns.
Namespace ComponentFactory.Krypton.Toolkit

    Public Class ColorEventArgs
        Inherits EventArgs
        Public Sub New(ByVal color As Color)
            Me.Color = color
        End Sub
        Public ReadOnly Property Color As Color
    End Class

    Public Class KryptonColorButton
        Inherits Button
        Private _selectedColor As Color
        Public Event SelectedColorChanged As EventHandler(Of ColorEventArgs)
        Public Sub New()
            Values = New ControlValues(Me)
        End Sub
        Public ReadOnly Property Values As ControlValues

        ''' <summary>Raises SelectedColorChanged when the colour changes.</summary>
        Public Property SelectedColor As Color
            Get
                Return _selectedColor
            End Get
            Set(ByVal value As Color)
                If value = _selectedColor Then Return
                _selectedColor = value
                Invalidate()
                RaiseEvent SelectedColorChanged(Me, New ColorEventArgs(value))
            End Set
        End Property

        ''' <summary>Returns at once, as the toolkit's drop-down does; the chosen colour comes afterwards.</summary>
        Public Sub PerformDropDown()
            BeginInvoke(New MethodInvoker(Sub()
                                              Using dlg As New ColorDialog With {.Color = SelectedColor, .FullOpen = True}
                                                  If dlg.ShowDialog(FindForm()) = DialogResult.OK Then SelectedColor = dlg.Color
                                              End Using
                                          End Sub))
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using b As New SolidBrush(SelectedColor)
                e.Graphics.FillRectangle(b, 4, Height - 8, Width - 8, 4)
            End Using
        End Sub
    End Class

End Namespace
