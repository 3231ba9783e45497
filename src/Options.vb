''' <summary>
''' Options dialog that shows the global folder paths, confirm-exit and auto-update flags in its
''' controls and writes them back only when OK is pressed. The layer paint order works differently:
''' its list box is filled from one of four global order arrays, and every reset, template toggle or
''' list edit immediately copies the list into aPaintOrder and updates PaintOrderUsed, so Cancel
''' does not undo those changes. After each such change, ResizePicturebox snapshots Form1.pbJersey
''' and shows it scaled down in pbLayers as a preview.
''' </summary>
Public Class Options

    Private Sub Options_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        txtJerseyFolder.Text = JerseyFolder
        txtTemplatesFolder.Text = TemplatesFolder
        txtProfilePicFolder.Text = ProfilePicFolder

        If ConfirmExit = True Then
            chkConfirmExit.Checked = True
        Else
            chkConfirmExit.Checked = False
        End If

        If AutoUpdateOn = True Then
            chkAutoUpdates.Checked = True
        Else
            chkAutoUpdates.Checked = False
        End If

        ' Each tooltip is set on both the control and its inner TextBox so it shows wherever the
        ' mouse hovers; the inner one copies the outer text.
        ToolTip1.SetToolTip(txtJerseyFolder, txtJerseyFolder.Text.Trim)
        ToolTip1.SetToolTip(txtJerseyFolder.TextBox, ToolTip1.GetToolTip(txtJerseyFolder))
        ToolTip1.SetToolTip(txtTemplatesFolder, txtTemplatesFolder.Text.Trim)
        ToolTip1.SetToolTip(txtTemplatesFolder.TextBox, ToolTip1.GetToolTip(txtTemplatesFolder))
        ToolTip1.SetToolTip(txtProfilePicFolder, txtProfilePicFolder.Text.Trim)
        ToolTip1.SetToolTip(txtProfilePicFolder.TextBox, ToolTip1.GetToolTip(txtProfilePicFolder))

        'LAYERS
        If (UseTemplateOrder) Then
            chkUseTemplateOrder.Checked = True
        Else
            chkUseTemplateOrder.Checked = False
        End If
        ' A PaintOrderUsed value other than these four strings leaves the list box and label
        ' untouched.
        Select Case PaintOrderUsed
            Case "Factory"
                lblLayerInfo.Text = "Using Factory Order"
                ListboxEx1.Items.Clear()
                ListboxEx1.Items.AddRange(aPaintFactoryOrder)
            Case "Default"
                ListboxEx1.Items.Clear()
                lblLayerInfo.Text = "Using Default Order"
                ListboxEx1.Items.AddRange(aPaintDefaultOrder)
            Case "Template"
                ListboxEx1.Items.Clear()
                lblLayerInfo.Text = "Using Template Order"
                ListboxEx1.Items.AddRange(aPaintTemplateOrder)
            Case "Edited"
                ListboxEx1.Items.Clear()
                lblLayerInfo.Text = "Using Edited Order"
                ListboxEx1.Items.AddRange(aPaintOrder)
        End Select
        ' The jersey box is invalidated before the preview below is drawn from it.
        Form1.pbJersey.Invalidate()

        ResizePicturebox()

    End Sub

    ''' <summary>
    ''' The global folder paths change only here; the folder buttons just edit the text boxes.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        JerseyFolder = txtJerseyFolder.Text
        TemplatesFolder = txtTemplatesFolder.Text
        ProfilePicFolder = txtProfilePicFolder.Text

        If (chkConfirmExit.Checked = True) Then
            ConfirmExit = True
        Else
            ConfirmExit = False
        End If

        If (chkAutoUpdates.Checked = True) Then
            AutoUpdateOn = True
        Else
            AutoUpdateOn = False
        End If

        ' setOptions runs after every global above is assigned, so it sees the new values.
        setOptions()


        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSelSaveLocation_Click(sender As Object, e As EventArgs) Handles btnSelSaveLocation.Click
        Dim FBD As New FolderBrowserDialog
        FBD.SelectedPath = JerseyFolder
        FBD.Description = "Select Default Jersey Save Folder"
        Try
            Dim DialogResult As DialogResult = FBD.ShowDialog()

            If DialogResult = Windows.Forms.DialogResult.OK Then
                ' A trailing backslash is appended, so picking C:\Jerseys stores C:\Jerseys\ and
                ' later code can append a file name directly.
                txtJerseyFolder.Text = FBD.SelectedPath & "\"
                ToolTip1.SetToolTip(txtJerseyFolder, txtJerseyFolder.Text.Trim)
                ToolTip1.SetToolTip(txtJerseyFolder.TextBox, ToolTip1.GetToolTip(txtJerseyFolder))
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works like the jersey folder button, but for the templates path.
    ''' </summary>
    Private Sub btnSelTemplatesLocation_Click(sender As Object, e As EventArgs) Handles btnSelTemplatesLocation.Click
        Dim FBD As New FolderBrowserDialog
        FBD.SelectedPath = TemplatesFolder
        FBD.Description = "Select Default Template Folder"
        Try
            Dim DialogResult As DialogResult = FBD.ShowDialog()

            If DialogResult = Windows.Forms.DialogResult.OK Then
                txtTemplatesFolder.Text = FBD.SelectedPath & "\"
                ToolTip1.SetToolTip(txtTemplatesFolder, txtTemplatesFolder.Text.Trim)
                ToolTip1.SetToolTip(txtTemplatesFolder.TextBox, ToolTip1.GetToolTip(txtTemplatesFolder))
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Works like the jersey folder button, but for the profile picture path.
    ''' </summary>
    Private Sub btnSelProfilePicFolder_Click(sender As Object, e As EventArgs) Handles btnSelProfilePicFolder.Click
        Dim FBD As New FolderBrowserDialog
        FBD.SelectedPath = ProfilePicFolder
        FBD.Description = "Select Default Profile Pic Location"
        Try
            Dim DialogResult As DialogResult = FBD.ShowDialog()

            If DialogResult = Windows.Forms.DialogResult.OK Then
                txtProfilePicFolder.Text = FBD.SelectedPath & "\"
                ToolTip1.SetToolTip(txtProfilePicFolder, txtProfilePicFolder.Text.Trim)
                ToolTip1.SetToolTip(txtProfilePicFolder.TextBox, ToolTip1.GetToolTip(txtProfilePicFolder))
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnCheckNow_Click(sender As Object, e As EventArgs) Handles btnCheckNow.Click
        ' The wait cursor covers the update check and is restored afterwards. An exception from
        ' Start would skip that restore.
        Me.Cursor = Cursors.WaitCursor
        AutoUpdaterDotNET.AutoUpdater.Start("https://updates.example/Jersey_Creator_cast.xml", True)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnResetToFactory_Click(sender As Object, e As EventArgs) Handles btnResetToFactory.Click

        chkUseTemplateOrder.Checked = False
        ListboxEx1.Items.Clear()
        ListboxEx1.Items.AddRange(aPaintFactoryOrder)
        ' CopyTo writes from index 0, so aPaintOrder must have at least as many slots as the list
        ' has items. Any slots past that keep their old values.
        ListboxEx1.Items.CopyTo(aPaintOrder, 0)
        ResizePicturebox()
        ' PaintOrderUsed is set after the list is refilled, so the Load handler picks the same
        ' array next time.
        PaintOrderUsed = "Factory"
        lblLayerInfo.Text = "Reset to Factory Order"
    End Sub

    ''' <summary>
    ''' Same steps as the factory reset, but using the saved default order.
    ''' </summary>
    Private Sub btnResetToDefault_Click(sender As Object, e As EventArgs) Handles btnResetToDefault.Click
        chkUseTemplateOrder.Checked = False
        ListboxEx1.Items.Clear()
        ListboxEx1.Items.AddRange(aPaintDefaultOrder)
        ListboxEx1.Items.CopyTo(aPaintOrder, 0)
        ResizePicturebox()
        PaintOrderUsed = "Default"
        lblLayerInfo.Text = "Reset to Default Order"
    End Sub

    Private Sub btnSaveAsDefaultOrder_Click(sender As Object, e As EventArgs) Handles btnSaveAsDefaultOrder.Click
        ' The current list, including any edits, becomes the new default. setDefaultLayerOrder is
        ' called after the array is updated, and aPaintOrder is left unchanged.
        ListboxEx1.Items.CopyTo(aPaintDefaultOrder, 0)
        setDefaultLayerOrder()
        PaintOrderUsed = "Default"
        lblLayerInfo.Text = "Default Order Saved"
    End Sub

    Private Sub chkUseTemplateOrder_CheckedChanged(sender As Object, e As EventArgs) Handles chkUseTemplateOrder.CheckedChanged
        If (chkUseTemplateOrder.Checked = True) Then
            UseTemplateOrder = True
            ' An empty first slot is taken to mean no template order is loaded. The box is then
            ' disabled while still checked, and the list is left alone.
            If aPaintTemplateOrder(0) IsNot Nothing Then
                ListboxEx1.Items.Clear()
                ListboxEx1.Items.AddRange(aPaintTemplateOrder)
                ListboxEx1.Items.CopyTo(aPaintOrder, 0)
                ResizePicturebox()
                PaintOrderUsed = "Template"
                lblLayerInfo.Text = "Using Template Order"
            Else
                chkUseTemplateOrder.Enabled = False
            End If
        Else
            UseTemplateOrder = False
            ' An order the list itself edited stays as it is.
            If PaintOrderUsed = "Edited" Then Exit Sub
            ' In every other case, unchecking falls back to the default order and copies it into
            ' aPaintOrder.
            ListboxEx1.Items.Clear()
            ListboxEx1.Items.AddRange(aPaintDefaultOrder)
            ListboxEx1.Items.CopyTo(aPaintOrder, 0)
            ResizePicturebox()
            PaintOrderUsed = "Default"
            lblLayerInfo.Text = "Using Default Order"
        End If
    End Sub

    ''' <summary>
    ''' Any change of selection is treated as an edit. The list's current item order is copied into
    ''' aPaintOrder and marked Edited, so Load later reloads it from aPaintOrder.
    ''' </summary>
    Private Sub ListboxEx1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListboxEx1.SelectedIndexChanged
        ListboxEx1.Items.CopyTo(aPaintOrder, 0)
        ResizePicturebox()
        PaintOrderUsed = "Edited"
        lblLayerInfo.Text = "Edited Order"
        ' If the box was checked, this raises CheckedChanged, which keeps the edited order.
        chkUseTemplateOrder.Checked = False
    End Sub

    Sub ResizePicturebox()

        ' The snapshot is fixed at 512×512 whatever size pbJersey has. At a scale of 0.375,
        ' pbLayers gets a 192×192 image.
        Dim bmp As New Bitmap(512, 512)
        Form1.pbJersey.DrawToBitmap(bmp, New Rectangle(0, 0, 512, 512))
        ' The previous preview is disposed before it is replaced, so repeated edits do not pile up
        ' undisposed bitmaps.
        If pbLayers.Image IsNot Nothing Then pbLayers.Image.Dispose()
        pbLayers.Image = ResizeImage(bmp, 0.375, 0.375, Drawing2D.InterpolationMode.HighQualityBicubic)

        ' This dispose is safe because ResizeImage draws into a new bitmap and does not keep the
        ' source.
        bmp.Dispose()
    End Sub

    Public Function ResizeImage(ByVal iImage As Bitmap, ByVal ScaleX As Single, ByVal ScaleY As Single, ByVal iMode As System.Drawing.Drawing2D.InterpolationMode) As Bitmap
        ' CInt rounds each scaled size, so 512 × 0.375 gives exactly 192, while 100 × 0.375 = 37.5
        ' rounds to 38 (banker's rounding to even).
        Dim rBmp As System.Drawing.Bitmap = New Bitmap(CInt(iImage.Width * ScaleX), CInt(iImage.Height * ScaleY))
        Dim rGraph As System.Drawing.Graphics = Graphics.FromImage(rBmp)

        rGraph.InterpolationMode = iMode
        ' The whole source is stretched to fill the new bitmap, with the caller's interpolation
        ' mode controlling smoothing. The caller owns the returned bitmap and must dispose it.
        rGraph.DrawImage(iImage, 0, 0, rBmp.Width, rBmp.Height)
        rGraph.Dispose()

        Return rBmp
    End Function


End Class
