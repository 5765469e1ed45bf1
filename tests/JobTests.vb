Imports System.IO
Imports System.Linq
Imports System.Reflection

' One test a job of the main form, each through FotoViewNET as the program creates it, shown
' under Xvfb. They share My.Settings and the open forms, so they stay in one class and run one by one.
Public Class JobTests
    Private Shared ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "FotoViewNET tests")).FullName

    ' Writes a blank PNG of the given size and returns its path, which has a space in it.
    Private Shared Function Picture(name As String, width As Integer, height As Integer) As String
        Dim file = Path.Combine(Folder, name & ".png")
        Using image As New Bitmap(width, height)
            image.Save(file)
        End Using
        Return file
    End Function

    ' Creates and shows the main form with the given view mode saved and the given command line
    ' arguments, then waits until what they name has loaded or failed.
    Private Shared Function Started(viewMode As String, ParamArray args() As String) As FotoViewNET
        My.Settings.viewMode = viewMode
        Dim form As New FotoViewNET()
        GetType(FotoViewNET).GetField("ClArgs", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, {"FotoViewNET.exe"}.Concat(args).ToArray())
        form.Show()
        WaitFor(Function() form.Status.Text <> "Loading...")
        Return form
    End Function

    Private Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim deadline = Now.AddSeconds(10)
        Do Until condition() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ' Once a form that fits is up (a dialog, or the main form of My.Application), hands it to use.
    Private Shared Sub WhenShown(fits As Func(Of Form, Boolean), use As Action(Of Form))
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim shown = Application.OpenForms.Cast(Of Form)().FirstOrDefault(fits)
                                   If shown IsNot Nothing Then
                                       timer.Stop()
                                       use(shown)
                                   End If
                               End Sub
        timer.Start()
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
        My.Application.Run(New String() {})
        Assert.Equal("Open an image", status)
        Assert.Equal("None", fileName)
        Assert.Equal(DockStyle.Fill, dock)
    End Sub

    <Fact>
    Public Sub EditHandsTheOpenFileToPaint()
        Dim log = Path.Combine(Folder, "mspaint.log"), image = Picture("edit me", 40, 30)
        File.Delete(log)
        Environment.SetEnvironmentVariable("MSPAINT_LOG", log)
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs")) & ":" & Environment.GetEnvironmentVariable("PATH"))
        Using form = Started("Normal")
            form.Edit_Tbi.PerformClick()
            WaitFor(Function() File.Exists(log))
        End Using
        Using form = Started("Normal", image)
            form.OpenInMspaintToolStripMenuItem.PerformClick()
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
End Class
