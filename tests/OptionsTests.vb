Imports System.Reflection

Public Class OptionsTests
    ''' <summary>Drags the list's item from one row onto another, as the mouse does.</summary>
    Private Sub Drag(list As listboxEx, fromRow As Integer, toRow As Integer)
        ' Presses, moves or releases at a point 5 pixels inside the row's rectangle, so the hit
        ' lands on that row and not on a border. The protected OnMouse handlers are called by
        ' reflection with a single left-button click, as the list would get them from Windows.
        Dim mouse = Sub(name As String, row As Integer)
                        Dim p = list.GetItemRectangle(row).Location + New Size(5, 5)
                        GetType(listboxEx).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, {New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)})
                    End Sub
        ' Down on the source row, then move and up on the target row: the handlers only see a drag
        ' in this order.
        mouse("OnMouseDown", fromRow)
        mouse("OnMouseMove", toRow)
        mouse("OnMouseUp", toRow)
    End Sub

    <Fact>
    Public Sub OptionsAndTheDefaultLayerOrderSurviveARestart()
        Dim f = TestForm.Fresh()
        Dim edited As String() = Nothing
        TestForm.Answering(Sub() f.OptionsToolStripMenuItem.PerformClick(),
                           Sub(d)
                               Dim o = CType(d, Options)
                               Assert.NotNull(o.pbLayers.Image)
                               Drag(o.ListboxEx1, 0, 4)
                               ' Clone copies the dragged order, so the later resets cannot change
                               ' what is compared against.
                               edited = CType(aPaintOrder.Clone(), String())
                               ' Row 0 dropped on row 4 moves the first factory item to index 4.
                               ' This assumes a fresh start shows the factory order.
                               Assert.Equal(aPaintFactoryOrder(0), edited(4))
                               Assert.Equal("Edited", PaintOrderUsed)
                               ' The order is saved as the default and the list is reset to
                               ' factory. Resetting to default must then bring back the saved
                               ' order.
                               o.btnSaveAsDefaultOrder.PerformClick()
                               o.btnResetToFactory.PerformClick()
                               Assert.Equal(aPaintFactoryOrder, aPaintOrder)
                               o.btnResetToDefault.PerformClick()
                               Assert.Equal(edited, aPaintOrder)
                               ' A template's order, edited, stays as dragged.
                               aPaintTemplateOrder = aPaintFactoryOrder.Reverse().ToArray()
                               o.chkUseTemplateOrder.Checked = True
                               Drag(o.ListboxEx1, 0, 4)
                               Dim template = aPaintTemplateOrder
                               ' Dragging row 0 to row 4 of t0, t1, t2 … gives t1, t2, t3, t4, t0,
                               ' t5 …, with the rest unchanged.
                               Assert.Equal(template.Skip(1).Take(4).Concat(template.Take(1)).Concat(template.Skip(5)), aPaintOrder)
                               Assert.Equal("Edited", PaintOrderUsed)
                               o.txtJerseyFolder.Text = "/tmp/jc-j/" : o.txtTemplatesFolder.Text = "/tmp/jc-t/" : o.txtProfilePicFolder.Text = "/tmp/jc-p/"
                               o.chkConfirmExit.Checked = False
                               o.btnOK.PerformClick()
                           End Sub)

        ' Restart clears the modules' fields, so the folders, ConfirmExit and the edited order can
        ' only come back from the files OK saved.
        TestForm.Restart()
        Assert.Equal({"/tmp/jc-j/", "/tmp/jc-t/", "/tmp/jc-p/"}, {JerseyFolder, TemplatesFolder, ProfilePicFolder})
        Assert.False(ConfirmExit)
        Assert.Equal(edited, aPaintOrder)
    End Sub
End Class
