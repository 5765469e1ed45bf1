Imports System.IO
Imports System.Linq
Imports System.Reflection

' One test a job of the main form, each through FotoViewNET as the program creates it, shown
' under Xvfb. They share My.Settings and the open forms, so they stay in one class and run one by one.
Public Class JobTests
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
End Class
