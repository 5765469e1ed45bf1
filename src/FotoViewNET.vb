''' <summary>
''' A Windows Forms image viewer that loads a picture into a PictureBox from the open dialog, a
''' single command-line argument or a dropped file, and reports the progress in the status bar. Each
''' source sets ImageLocation, then PictureBox_LoadCompleted sizes the box to the image and resets
''' the zoom. Zoom is the ZoomBar value divided by 5, so 5 is actual size, and the wheel, the menu
''' items and the trackbar all recompute the size through ZoomBar_Scroll. Dragging with the left
''' button pans the box while it is undocked. The view mode is saved in My.Settings and reapplied at
''' startup.
''' </summary>
Public Class FotoViewNET
    ''' <summary>
    ''' Point inside the PictureBox where the left button went down, used by MouseMove as the grab
    ''' point for panning.
    ''' </summary>
    Dim Loc As Point
    Dim FileName As String
    ''' <summary>
    ''' Element 0 is the program path, so an image passed as the only argument is at index 1.
    ''' </summary>
    Dim ClArgs() As String = Environment.GetCommandLineArgs()

    Private Sub Open_Tbi_Click(sender As Object, e As EventArgs) Handles Open_Tbi.Click, OpenToolStripMenuItem.Click
        If OpenDialog.ShowDialog() = DialogResult.OK Then
            StatusPic.BackgroundImage = My.Resources.Caution
            Status.Text = "Loading..."
            ' The status stays "Loading..." until PictureBox_LoadCompleted replaces it.
            PictureBox.ImageLocation = OpenDialog.FileName
            FilenameStatus.Text = OpenDialog.FileName
            FileName = OpenDialog.FileName
        End If
    End Sub
    Private Sub Zoom_Tbi_Click(sender As Object, e As EventArgs) Handles Zoom_Tbi.Click
        ViewContext.Show()
        ' The menu is shown first and then moved to the cursor.
        ViewContext.Location = Control.MousePosition
    End Sub
    Private Sub NormalTool_Click(sender As Object, e As EventArgs) Handles NormalToolStripMenuItem.Click, NormalToolStripMenuItem1.Click
        PictureBox.SizeMode = PictureBoxSizeMode.Zoom
        ' Undocking lets the zoom set the box size and allows panning, since MouseMove pans only
        ' when Dock is None.
        PictureBox.Dock = DockStyle.None
        My.Settings.viewMode = "Normal"
    End Sub
    Private Sub ZoomtofitTool_Click(sender As Object, e As EventArgs) Handles ZoomtofitToolStripMenuItem.Click, ZoomtofitToolStripMenuItem1.Click
        ' The box follows the panel and the image is scaled to fit, so panning is off in this
        ' mode.
        PictureBox.Dock = DockStyle.Fill
        PictureBox.SizeMode = PictureBoxSizeMode.Zoom
        My.Settings.viewMode = "ZoomToFit"
    End Sub
    Private Sub RevZoom_Tbi_Click(sender As Object, e As EventArgs) Handles RevZoom_Tbi.Click
        ' 5 divided by 5 gives a factor of 1, so the box returns to the image's own size at the
        ' top-left corner.
        ZoomBar.Value = 5
        PictureBox.Location = New Point(0, 0)
        ZoomBar_Scroll(Me, Nothing)
    End Sub
    Private Sub PictureBox_LoadCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles PictureBox.LoadCompleted
        PictureBox.Height = PictureBox.Image.Size.Height
        PictureBox.Width = PictureBox.Image.Size.Width

        RevZoom_Tbi_Click(Me, Nothing)
        Status.Text = "Loaded"
        StatusPic.BackgroundImage = My.Resources.OK
        ' The error check runs after the success status, so a failed load overwrites "Loaded".
        If e.Error IsNot Nothing Then
            StatusPic.BackgroundImage = My.Resources.Close
            Status.Text = "Corrupted image"
            MsgBox("Corrupted image" + vbCrLf + e.Error.ToString, vbExclamation, "Error handler")
        End If
    End Sub
    Private Sub ZoomBar_Scroll(sender As Object, e As EventArgs) Handles ZoomBar.Scroll
        ' A closed image has ImageLocation cleared, so resizing is skipped while nothing is shown.
        If PictureBox.ImageLocation IsNot Nothing Then
            ' For a 400x300 image, value 7 gives 560x420 and value 3 gives 240x180.
            PictureBox.Height = CInt(PictureBox.Image.Size.Height * (ZoomBar.Value / 5))
            PictureBox.Width = CInt(PictureBox.Image.Size.Width * (ZoomBar.Value / 5))
        End If
    End Sub
    Private Sub FotoViewNET_MouseWheel(sender As Object, e As MouseEventArgs) Handles PictureBox.MouseWheel, Panel.MouseWheel
        Try
            If e.Delta > 0 Then
                ' A value outside the trackbar's Minimum and Maximum throws, and the Catch leaves
                ' the zoom as it is at the limit.
                ZoomBar.Value += 1
            Else
                ZoomBar.Value -= 1
            End If
            ZoomBar_Scroll(Me, Nothing)
        Catch ex As Exception
            Return
        End Try
    End Sub
    Private Sub PictureBox_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox.MouseDown
        If e.Button = MouseButtons.Left Then
            Loc = e.Location
        End If
    End Sub
    Private Sub PictureBox_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox.MouseMove
        If PictureBox.Dock = DockStyle.None Then
            If e.Button = MouseButtons.Left Then
                ' The grab at (10,10) with the mouse now at (15,12) moves the box by (5,2).
                ' Because e.Location is relative to the moving box, Loc stays the grab point.
                PictureBox.Location += CType(e.Location - CType(Loc, Size), Size)
            End If
        End If
    End Sub
    Private Sub Edit_Tbi_Click(sender As Object, e As EventArgs) Handles Edit_Tbi.Click, OpenInMspaintToolStripMenuItem.Click
        ' The quotes keep a path with spaces as one argument. With no file, Paint starts empty.
        Process.Start("mspaint.exe", If(FileName Is Nothing, Nothing, """" & FileName & """"))
    End Sub
    Private Sub FotoViewNET_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Check arguments
        If ClArgs.Length = 2 Then
            StatusPic.BackgroundImage = My.Resources.Caution
            Status.Text = "Loading..."
            PictureBox.ImageLocation = ClArgs(1)
            FilenameStatus.Text = ClArgs(1)
            FileName = ClArgs(1)

        End If
        'Load view mode
        If My.Settings.viewMode = "ZoomToFit" Then
            ' Calling the handler directly also writes the same mode back to the settings.
            ZoomtofitTool_Click(Me, Nothing)
        Else
            NormalTool_Click(Me, Nothing)
        End If
    End Sub
    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        PictureBox.ImageLocation = Nothing
        PictureBox.Image = Nothing
        FileName = Nothing
        StatusPic.BackgroundImage = My.Resources.Caution
        Status.Text = "Open an image"
        FilenameStatus.Text = "None"
    End Sub
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub ZoomInToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZoomInToolStripMenuItem.Click
        Try
            ZoomBar.Value += 1
            ZoomBar_Scroll(Me, Nothing)
        Catch ex As Exception
            Return
        End Try
    End Sub
    Private Sub ZoomOutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ZoomOutToolStripMenuItem.Click
        Try
            ZoomBar.Value -= 1
            ZoomBar_Scroll(Me, Nothing)
        Catch ex As Exception
            Return
        End Try
    End Sub
    Private Sub WebsiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WebsiteToolStripMenuItem.Click
        Process.Start("https://fotoviewnet.example/")
    End Sub
    Private Sub AboutFotoViewNETToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutFotoViewNETToolStripMenuItem.Click
        About.ShowDialog()
    End Sub
    Private Sub FotoViewNET_DragDrop(sender As Object, e As DragEventArgs) Handles Me.DragDrop
        ' Only the first dropped file is shown. DragEnter accepts only file drops.
        Dim fileDrop() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())
        StatusPic.BackgroundImage = My.Resources.Caution
        Status.Text = "Loading..."
        PictureBox.ImageLocation = fileDrop(0)
        FilenameStatus.Text = fileDrop(0)
        FileName = fileDrop(0)
    End Sub
    Private Sub FotoViewNET_DragEnter(sender As Object, e As DragEventArgs) Handles Me.DragEnter
        ' Only files are accepted. Without a Copy effect the drop is refused and DragDrop never fires.
        e.Effect = If(e.Data.GetDataPresent(DataFormats.FileDrop), DragDropEffects.Copy, DragDropEffects.None)
    End Sub
End Class
