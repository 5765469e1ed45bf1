Imports System.IO
Imports System.Linq
Imports System.Reflection

' One test a job of the main form, each through FotoViewNET as the program creates it, shown
' under Xvfb. They share My.Settings and the open forms, so they stay in one class and run one by one.
Public Class JobTests
    ''' <summary>
    ''' Created once under the temp folder (CreateDirectory returns the folder if it already exists)
    ''' and shared by every test, so pictures with the same name overwrite each other. The space in
    ''' its name puts a space in every picture path that the tests pass through the command line and
    ''' the dialog.
    ''' </summary>
    Private Shared ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "FotoViewNET tests")).FullName

    ' Writes a blank PNG of the given size and returns its path, which has a space in it.
    Private Shared Function Picture(name As String, width As Integer, height As Integer) As String
        Dim file = Path.Combine(Folder, name & ".png")
        Using image As New Bitmap(width, height)
            image.Save(file)
        End Using
        Return file
    End Function

    ' Creates and shows the main form with the given view mode in My.Settings and the given command line
    ' arguments, then waits until what they name has loaded or failed.
    Private Shared Function Started(viewMode As String, ParamArray args() As String) As FotoViewNET
        My.Settings.viewMode = viewMode
        Dim form As New FotoViewNET()
        ' ClArgs is private, so it is set by reflection before Show. Element 0 is the executable's
        ' name, as in Environment.GetCommandLineArgs, and the given arguments follow it.
        GetType(FotoViewNET).GetField("ClArgs", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, {"FotoViewNET.exe"}.Concat(args).ToArray())
        form.Show()
        ' If the status never reads "Loading...", because there is nothing to load, this returns
        ' at once.
        WaitFor(Function() form.Status.Text <> "Loading...")
        Return form
    End Function

    ''' <summary>
    ''' Checks condition every 10 ms for at most 10 seconds. Between checks it pumps messages with
    ''' DoEvents, so the forms' events and WhenShown's timers run on this thread. On timeout it
    ''' returns without error, and the caller's next assertion reports the failure.
    ''' </summary>
    Private Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim deadline = Now.AddSeconds(10)
        Do Until condition() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ' Waits until the form has loaded what it was handed, then checks that it shows file.
    Private Shared Sub AssertLoads(form As FotoViewNET, file As String)
        WaitFor(Function() form.Status.Text <> "Loading...")
        Assert.Equal("Loaded", form.Status.Text)
        Assert.Equal(file, form.FilenameStatus.Text)
    End Sub

    ' Once a form that fits is up (a dialog, or the main form of My.Application), hands it to use.
    Private Shared Sub WhenShown(fits As Func(Of Form, Boolean), use As Action(Of Form))
        ' A Windows Forms timer ticks only while this thread pumps messages, whether through a
        ' modal loop, My.Application.Run or WaitFor. Callers therefore set it up before the call
        ' that blocks. It keeps ticking until some form fits.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim shown = Application.OpenForms.Cast(Of Form)().FirstOrDefault(fits)
                                   If shown IsNot Nothing Then
                                       ' Stopped before use, since use may pump messages itself
                                       ' and a further tick would hand over the same form again.
                                       timer.Stop()
                                       use(shown)
                                   End If
                               End Sub
        timer.Start()
    End Sub

    ' Raises an event of a control the way Windows Forms does, through its protected On... method.
    Private Shared Sub Raise(control As Control, method As String, e As EventArgs)
        ' Finds the non-public instance method named by method whose parameter suits e's runtime
        ' type and invokes it. The control's public event then fires as it would from real input.
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    <Fact>
    Public Sub StartRestoresTheSavedViewMode()
        Dim status = "", fileName = "", dock = DockStyle.None
        My.Settings.viewMode = "ZoomToFit"
        WhenShown(Function(f) TypeOf f Is FotoViewNET, Sub(f)
                                                          Dim form = CType(f, FotoViewNET)
                                                          status = form.Status.Text
                                                          fileName = form.FilenameStatus.Text
                                                          dock = form.PictureBox.Dock
                                                          form.Close()
                                                      End Sub)
        ' Runs the program's startup with no arguments and blocks until the main form closes. The
        ' timer ticks in its message loop, so the values are read inside the callback, before the
        ' form is gone.
        My.Application.Run(New String() {})
        Assert.Equal("Open an image", status)
        Assert.Equal("None", fileName)
        ' In ZoomToFit view the picture box is docked to fill.
        Assert.Equal(DockStyle.Fill, dock)
    End Sub

    <Fact>
    Public Sub CommandLineOpensExactlyOneImage()
        Dim file = Picture("command line", 400, 300)
        Using form = Started("Normal", file)
            AssertLoads(form, file)
            ' In Normal view the picture box takes the image's own size.
            Assert.Equal(New Size(400, 300), form.PictureBox.Size)
        End Using
        ' Two arguments load nothing and leave the start status, even when both name the same
        ' file.
        Using form = Started("Normal", file, file)
            Assert.Equal("Open an image", form.Status.Text)
            Assert.Null(form.PictureBox.Image)
        End Using
    End Sub

    <Fact>
    Public Sub OpenLoadsTheFileChosenInTheDialog()
        Dim file = Picture("open", 40, 30)
        Using form = Started("Normal")
            ' The file dialog is the only other open form. The callback types the path into its
            ' focused control and accepts it.
            WhenShown(Function(f) TypeOf f IsNot FotoViewNET, Sub(dialog)
                                                                 dialog.ActiveControl.Text = file
                                                                 dialog.AcceptButton.PerformClick()
                                                             End Sub)
            form.Open_Tbi.PerformClick()
            AssertLoads(form, file)
        End Using
    End Sub

    <Fact>
    Public Sub DropOpensTheFirstFile()
        Dim first = Picture("dropped first", 40, 30), second = Picture("dropped second", 20, 10)
        Using form = Started("Normal")
            ' Two files, no keys, at (0, 0), with every effect allowed and none chosen yet. The
            ' same args go to DragEnter and then DragDrop.
            Dim drop As New DragEventArgs(New DataObject(DataFormats.FileDrop, {first, second}), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
            Raise(form, "OnDragEnter", drop)
            Assert.Equal(DragDropEffects.Copy, drop.Effect)
            Raise(form, "OnDragDrop", drop)
            AssertLoads(form, first)
        End Using
    End Sub

    <Fact>
    Public Sub MissingFileIsReportedAsCorrupted()
        Dim message = False
        ' Set up before Started, because the error box can come up while Started is still waiting
        ' for the status to change.
        WhenShown(Function(f) f.Text = "Error handler", Sub(box)
                                                            message = True
                                                            box.Close()
                                                        End Sub)
        Using form = Started("Normal", Path.Combine(Folder, "missing.png"))
            ' On timeout message stays False, and the next assertion fails.
            WaitFor(Function() message)
            Assert.True(message)
            Assert.Equal("Corrupted image", form.Status.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ViewModesDockThePictureAndAreRemembered()
        Using form = Started("Normal", Picture("view", 40, 30))
            ' Each pair is the zoom-to-fit and normal item of one menu. An item owned by the view
            ' context menu is reached through Zoom_Tbi, which must leave that menu visible.
            For Each pair In {(form.ZoomtofitToolStripMenuItem1, form.NormalToolStripMenuItem1), (form.ZoomtofitToolStripMenuItem, form.NormalToolStripMenuItem)}
                If pair.Item1.Owner Is form.ViewContext Then
                    form.Zoom_Tbi.PerformClick()
                    Assert.True(form.ViewContext.Visible)
                End If
                pair.Item1.PerformClick()
                Assert.Equal(DockStyle.Fill, form.PictureBox.Dock)
                ' The setting changes at the click, not only on exit.
                Assert.Equal("ZoomToFit", My.Settings.viewMode)
                pair.Item2.PerformClick()
                Assert.Equal(DockStyle.None, form.PictureBox.Dock)
                Assert.Equal("Normal", My.Settings.viewMode)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ZoomScalesFrom20To600Percent()
        Using form = Started("Normal", Picture("zoom", 400, 300))
            ' Each ZoomBar step is 20%. Value 7 scales 400x300 by 1.4 to 560x420, and value 5 is
            ' 100%.
            form.ZoomBar.Value = 7
            Raise(form.ZoomBar, "OnScroll", EventArgs.Empty)
            Assert.Equal(New Size(560, 420), form.PictureBox.Size)
            ' Thirty zoom-ins go past the top, so the size stops at 600% (value 30): 2400x1800.
            For i = 1 To 30
                form.ZoomInToolStripMenuItem.PerformClick()
            Next
            Assert.Equal(New Size(2400, 1800), form.PictureBox.Size)
            ' Thirty zoom-outs stop at 20% (value 1): 80x60.
            For i = 1 To 30
                form.ZoomOutToolStripMenuItem.PerformClick()
            Next
            Assert.Equal(New Size(80, 60), form.PictureBox.Size)
            ' From the 20% floor, one notch each way ends one step up, at 40%: 160x120.
            Raise(form.Panel, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 0, 0, -120))
            Raise(form.Panel, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 0, 0, 120))
            Assert.Equal(New Size(160, 120), form.PictureBox.Size)
            ' Moved off the origin first, so the reset can be seen putting it back.
            form.PictureBox.Location = New Point(50, 50)
            ' Reset returns to value 5 (100%), the native 400x300, at the origin.
            form.RevZoom_Tbi.PerformClick()
            Assert.Equal(5, form.ZoomBar.Value)
            Assert.Equal(New Size(400, 300), form.PictureBox.Size)
            Assert.Equal(Point.Empty, form.PictureBox.Location)
        End Using
    End Sub

    <Fact>
    Public Sub LeftDragMovesThePictureInNormalViewOnly()
        Using form = Started("Normal", Picture("pan", 40, 30))
            ' Presses at (10, 10) and moves to (30, 25) with the button held, a pointer move of
            ' (20, 15).
            Dim drag = Sub(button As MouseButtons)
                           Raise(form.PictureBox, "OnMouseDown", New MouseEventArgs(button, 1, 10, 10, 0))
                           Raise(form.PictureBox, "OnMouseMove", New MouseEventArgs(button, 0, 30, 25, 0))
                       End Sub
            drag(MouseButtons.Left)
            ' The picture starts at the origin, so it moves by the pointer's full (20, 15).
            Assert.Equal(New Point(20, 15), form.PictureBox.Location)
            drag(MouseButtons.Right)
            Assert.Equal(New Point(20, 15), form.PictureBox.Location)
            ' Once the picture is docked to fill, a left drag leaves its location as it is.
            form.ZoomtofitToolStripMenuItem1.PerformClick()
            Dim docked = form.PictureBox.Location
            drag(MouseButtons.Left)
            Assert.Equal(docked, form.PictureBox.Location)
        End Using
    End Sub

    <Fact>
    Public Sub EditHandsTheOpenFileToPaint()
        Dim log = Path.Combine(Folder, "mspaint.log"), image = Picture("edit me", 40, 30)
        ' Deleted first so the line counts below start from nothing. File.Delete does not fail
        ' when the file is absent.
        File.Delete(log)
        Environment.SetEnvironmentVariable("MSPAINT_LOG", log)
        ' Puts the stubs folder, four levels above the test output, ahead of the rest of PATH,
        ' joined with the Unix ":" separator. The mspaint program found there is the one started,
        ' and it writes to MSPAINT_LOG one line for each start.
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs")) & ":" & Environment.GetEnvironmentVariable("PATH"))
        Using form = Started("Normal")
            ' With nothing open, Paint is started without a file.
            form.Edit_Tbi.PerformClick()
            WaitFor(Function() File.Exists(log))
        End Using
        Using form = Started("Normal", image)
            form.OpenInMspaintToolStripMenuItem.PerformClick()
            ' The second start adds a line naming the open file.
            WaitFor(Function() File.ReadAllLines(log).Length = 2)
        End Using
        Assert.Equal({"mspaint: started empty", "mspaint: " & image}, File.ReadAllLines(log))
    End Sub

    <Fact>
    Public Sub CloseRemovesThePicture()
        Using form = Started("Normal", Picture("close", 40, 30))
            form.CloseToolStripMenuItem.PerformClick()
            Assert.Null(form.PictureBox.Image)
        End Using
    End Sub

    <Fact>
    Public Sub ExitClosesAndSavesTheViewMode()
        Dim closed = False
        ' Saved to disk first, so only the Exit path can have written ZoomToFit.
        My.Settings.viewMode = "Normal"
        My.Settings.Save()
        WhenShown(Function(f) TypeOf f Is FotoViewNET, Sub(f)
                                                          Dim form = CType(f, FotoViewNET)
                                                          form.ZoomtofitToolStripMenuItem1.PerformClick()
                                                          form.ExitToolStripMenuItem.PerformClick()
                                                          ' Read right after the click, which shows that Exit
                                                          ' has already disposed the form.
                                                          closed = form.IsDisposed
                                                          form.Close()
                                                      End Sub)
        My.Application.Run(New String() {})
        Assert.True(closed)
        ' Reload rereads the saved settings and drops the in-memory value, so the assertion sees
        ' only what Exit saved.
        My.Settings.Reload()
        Assert.Equal("ZoomToFit", My.Settings.viewMode)
    End Sub

    <Fact>
    Public Sub AboutShowsTitleAndVersion()
        Dim title = "", version = ""
        Using form = Started("Normal")
            ' Set up before the click, so the timer runs if the click blocks while the box is up.
            ' The labels are read there before OK closes it.
            WhenShown(Function(f) TypeOf f Is About, Sub(about)
                                                        title = CType(about, About).TitleLabel.Text
                                                        version = CType(about, About).VersionLabel.Text
                                                        CType(about, About).OK_Btn.PerformClick()
                                                    End Sub)
            form.AboutFotoViewNETToolStripMenuItem.PerformClick()
        End Using
        ' About_Load builds both texts from the assembly's title and version.
        Assert.Equal("FotoView.NET", title)
        Assert.Equal("Version 1.0.0.0", version)
    End Sub
End Class
