' Stands in for the Krypton toolkit's KryptonDropButton, KryptonContextMenu and
' KryptonContextMenuRadioButton (ComponentFactory.Krypton.Toolkit): a button that drops down a
' menu of radio items beside it.
Namespace ComponentFactory.Krypton.Toolkit

    Public Class KryptonDropButton
        Inherits Button
        Public Sub New()
            Values = New ControlValues(Me)
        End Sub
        Public ReadOnly Property Values As ControlValues
        Public Property KryptonContextMenu As KryptonContextMenu
        Public Property DropDownOrientation As VisualOrientation

        Public Sub PerformDropDown()
            If KryptonContextMenu Is Nothing Then Return
            ' Any orientation but Right drops the menu below the button, whereas Krypton opens it
            ' above for Top and to the left for Left.
            Select Case DropDownOrientation
                Case VisualOrientation.Right
                    KryptonContextMenu.Show(Me, New Point(Width, 0))
                Case Else
                    KryptonContextMenu.Show(Me, New Point(0, Height))
            End Select
        End Sub

        ' A click drops the menu down, then raises Click.
        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            PerformDropDown()
            MyBase.OnClick(e)
        End Sub

        ' The drop-down arrow.
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim x As Integer = Width - 12, y As Integer = Height \ 2 - 2
            e.Graphics.FillPolygon(SystemBrushes.ControlText, {New Point(x, y), New Point(x + 7, y), New Point(x + 3, y + 4)})
        End Sub
    End Class

    Public Class KryptonContextMenu
        Inherits Component
        Private _strip As ContextMenuStrip
        Public ReadOnly Property Items As New KryptonContextMenuCollection(Me)

        ''' <summary>Shows the items (built afresh, so Text/Checked/Enabled are current) at a point of the control.</summary>
        Friend Sub Show(ByVal control As Control, ByVal pt As Point)
            Close()
            _strip = New ContextMenuStrip()
            ' Every entry is taken as a radio item, whereas Krypton's context menu also holds and
            ' shows headings, separators and other kinds of item.
            For Each radio As KryptonContextMenuRadioButton In Items
                Dim text As String = radio.Text
                If Not String.IsNullOrEmpty(radio.ExtraText) Then text &= "  " & radio.ExtraText
                Dim mi As New ToolStripMenuItem(text) With {.Checked = radio.Checked, .Enabled = radio.Enabled}
                AddHandler mi.Click, Sub(s, e) radio.PerformClick()
                _strip.Items.Add(mi)
            Next
            _strip.Show(control, pt)
        End Sub

        Public Sub Close()
            If _strip IsNot Nothing Then _strip.Close()
        End Sub
    End Class

    Public Class KryptonContextMenuCollection
        Inherits ObjectModel.Collection(Of KryptonContextMenuItemBase)
        Private ReadOnly _menu As KryptonContextMenu
        Public Sub New(ByVal menu As KryptonContextMenu)
            _menu = menu
        End Sub
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As KryptonContextMenuItemBase)
            item.Owner = _menu
            MyBase.InsertItem(index, item)
        End Sub
        Public Sub AddRange(ByVal items As KryptonContextMenuItemBase())
            For Each item As KryptonContextMenuItemBase In items
                Add(item)
            Next
        End Sub
    End Class

    Public MustInherit Class KryptonContextMenuItemBase
        Inherits Component
        Friend Owner As KryptonContextMenu
    End Class

    ''' <summary>A radio item: checking it unchecks the other radio items of its menu.</summary>
    Public Class KryptonContextMenuRadioButton
        Inherits KryptonContextMenuItemBase
        Private _checked As Boolean
        Public Event Click As EventHandler
        Public Property Text As String
        Public Property ExtraText As String
        Public Property Enabled As Boolean = True
        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(ByVal value As Boolean)
                _checked = value
                If value AndAlso Owner IsNot Nothing Then
                    For Each other As KryptonContextMenuItemBase In Owner.Items
                        If other IsNot Me AndAlso TypeOf other Is KryptonContextMenuRadioButton Then CType(other, KryptonContextMenuRadioButton)._checked = False
                    Next
                End If
            End Set
        End Property

        ''' <summary>What a click on the item does: check it, then raise Click.</summary>
        Friend Sub PerformClick()
            Checked = True
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
