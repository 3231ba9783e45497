' A ListBox whose items can be reordered by dragging. Mouse-down stores the pressed item and its
' index in _itemDnD and builds a drag cursor that shows the item's text. Mouse-move keeps the row
' under the pointer in itemOver and repaints. WndProc then draws a red insertion marker over the
' list. Mouse-up moves the item to itemOver and selects it. A Nothing item in _itemDnD means no
' drag is under way, and OnMouseUp always resets it.
Imports System.Runtime.InteropServices

Public Class listboxEx
    Inherits ListBox

    Private Const WM_PAINT As Integer = &HF
    Private Const WM_MOUSEMOVE As Integer = &H200
    Private _itemDnD As listItem
    Private itemOver As Integer = -1
    Private effectCursor As Cursor
    Private cursorSize As Size

    Public Sub New()
        DoubleBuffered = True
    End Sub

    ''' <summary>
    ''' The base handler runs first, so the marker lands on top of the list's own painting. It is
    ''' drawn through CreateGraphics, outside the paint buffer, so the next Invalidate wipes it.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        MyBase.WndProc(m)
        'Do your painting...
        If (m.Msg = WM_MOUSEMOVE And _itemDnD.item IsNot Nothing) OrElse _
           m.Msg = WM_PAINT Then
            If itemOver >= 0 AndAlso itemOver < Items.Count AndAlso _
           _itemDnD.item IsNot Nothing Then
                Dim IR As Rectangle = GetItemRectangle(itemOver)
                ' Dragging upward marks the top of the target row and dragging downward marks its
                ' bottom. Over its own row no marker is drawn.
                If _itemDnD.index > itemOver Then
                    DrawInsertionLine(IR.Left, IR.Right, IR.Top)
                ElseIf _itemDnD.index < itemOver Then
                    DrawInsertionLine(IR.Left, IR.Right, IR.Bottom)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws the red insertion marker that shows where a dragged item will be dropped.
    ''' </summary>
    Private Sub DrawInsertionLine(ByVal X1 As Integer, ByVal X2 As Integer, ByVal Y As Integer)
        Using G As Graphics = CreateGraphics()
            ' Ending at X2 - 1 keeps the line inside the item rectangle. Each triangle spans 4 px
            ' above and below the line and points inward.
            G.DrawLine(System.Drawing.Pens.Red, X1, Y, X2 - 1, Y)
            Dim p1 As Point() = {New Point(X1, Y - 4), New Point(X1 + 7, Y), _
                                     New Point(X1, Y + 4)}
            Dim p2 As Point() = {New Point(X2, Y - 4), New Point(X2 - 8, Y), _
                                     New Point(X2, Y + 4)}
            G.FillPolygon(Brushes.Red, p1)
            G.FillPolygon(Brushes.Red, p2)
        End Using
    End Sub

    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        ' A press below the last item gives -1, so no drag starts.
        If IndexFromPoint(New Point(e.X, e.Y)) = -1 Then
            Return
        End If
        _itemDnD.item = Items(IndexFromPoint(New Point(e.X, e.Y)))
        _itemDnD.index = IndexFromPoint(New Point(e.X, e.Y))
        'Create a huge Cursor image (-> Memory)
        If effectCursor IsNot Nothing AndAlso effectCursor IsNot Cursors.Hand Then effectCursor.Dispose()
        effectCursor = Cursors.Hand
        Dim rect As Rectangle = GetItemRectangle(_itemDnD.index)
        ' The extra 17 x 22 pixels leave room for the hand at the top-left, with the item text
        ' drawn below and to the right of it.
        Dim cursorBitmap As Bitmap = New Bitmap(rect.Width + 17, rect.Height + 22)
        cursorSize = cursorBitmap.Size
        Dim g As Graphics = Graphics.FromImage(cursorBitmap)
        g.Clear(Color.FromArgb(250, 250, 250))
        'Create the Icon from painted image
        effectCursor.Draw(g, Rectangle.Round(cursorBitmap.GetBounds(GraphicsUnit.Pixel)))
        g.DrawString(_itemDnD.item.ToString(), Font, SystemBrushes.Highlight, 17, 22)
        g.Dispose()
        ' The near-white background becomes transparent, so only the hand and the text show.
        cursorBitmap.MakeTransparent(Color.FromArgb(250, 250, 250))
        Try
            effectCursor = CreateCursor(cursorBitmap)
        Catch ex As TypeLoadException
            ' Without the Windows cursor functions (Mono), the drag shows the plain hand cursor.
        End Try
        cursorBitmap.Dispose()
        ' Until the pointer moves over a row, itemOver stays -1, so a plain click moves nothing.
        itemOver = -1
        Cursor = effectCursor
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        If _itemDnD.item Is Nothing Then
            Return
        End If
        'Make the Cursor visible also outside the ListArea
        If Not ClientRectangle.Contains(e.Location) Then
            ' Releasing outside the list then cancels the drag in OnMouseUp.
            itemOver = -1
            Cursor = Cursors.Default
            Invalidate()
            Return
        Else
            Cursor = effectCursor
            ' X is fixed at 0 so the row is found from Y alone. Empty space below the items gives
            ' -1.
            itemOver = IndexFromPoint(New Point(0, e.Y))
            Invalidate()
        End If
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        If _itemDnD.item Is Nothing Then
            Return
        End If
        Try
            'Do not move the item
            If itemOver = -1 Then
                _itemDnD = New listItem()
                Cursor = Cursors.[Default]
                Return
            End If
            'Drop the item in a new location
            If _itemDnD.item IsNot Items(itemOver) Then
                ' Cleared first: Mono keeps the moved item selected, and setting SelectedIndex
                ' below would then raise no SelectedIndexChanged.
                ClearSelected()
                ' Removing first shifts the later items, which is why the result matches the
                ' marker. For A B C D, dragging A onto C gives B C A D, after C. Dragging D onto B
                ' gives A D B C, before B.
                Items.Remove(_itemDnD.item)
                Items.Insert(itemOver, _itemDnD.item)
            End If
            SelectedIndex = itemOver
            Invalidate()
        Finally
            _itemDnD = New listItem()
            Cursor = Cursors.[Default]
        End Try
    End Sub

    ''' <summary>
    ''' The default value, with item Nothing, is the no-drag state.
    ''' </summary>
    Private Structure listItem
#Region "Fields"

        Public index As Integer
        Public item As Object

#End Region
    End Structure

#Region "Cursor for ItemMove"

    ''' <summary>
    ''' Builds a cursor (fIcon False) whose hotspot is the bitmap's top-left corner, where the hand
    ''' was drawn. The same bitmap serves as both mask and colour.
    ''' </summary>
    Public Function CreateCursor(ByVal bmp As Bitmap) As Cursor
        Dim ptr As IntPtr
        Dim tmp As New IconInfo()
        tmp.xHotspot = 0
        tmp.yHotspot = 0
        tmp.fIcon = False
        tmp.hbmMask = bmp.GetHbitmap()
        tmp.hbmColor = bmp.GetHbitmap()
        ' The structure is copied to unmanaged memory because CreateIconIndirect is imported
        ' taking an IntPtr. That memory is freed right after the call.
        ptr = Marshal.AllocHGlobal(Marshal.SizeOf(tmp))
        Marshal.StructureToPtr(tmp, ptr, True)
        Dim cursorHandle As IntPtr = CreateIconIndirect(ptr)
        Marshal.FreeHGlobal(ptr)
        ' The cursor keeps its own copies of the bitmaps, so the GDI handles made by GetHbitmap
        ' are deleted here.
        DeleteObject(tmp.hbmMask)
        DeleteObject(tmp.hbmColor)
        Return New Cursor(cursorHandle)
    End Function

#Region "Notwendige Api-Konstanten bzw. Strukturen"

    ''' <summary>
    ''' The field order follows the Win32 ICONINFO layout the import expects.
    ''' </summary>
    Private Structure IconInfo
        Public fIcon As Boolean
        Public xHotspot As Integer
        Public yHotspot As Integer
        Public hbmMask As IntPtr
        Public hbmColor As IntPtr
    End Structure

#End Region

#Region "Notwendige Win-Api-Funktionen"

    <DllImport("user32.dll")> _
    Private Shared Function CreateIconIndirect(ByVal iconInfo As IntPtr) As IntPtr
    End Function

    <DllImport("user32.dll", CharSet:=CharSet.Auto)> _
    Public Shared Function DestroyIcon(ByVal handle As IntPtr) As Boolean
    End Function

    <DllImport("gdi32.dll")> _
    Public Shared Function DeleteObject(ByVal hObject As IntPtr) As Boolean
    End Function

#End Region

#End Region

End Class
