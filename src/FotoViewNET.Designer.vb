<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FotoViewNET
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FotoViewNET))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.FilenameStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.OpenDialog = New System.Windows.Forms.OpenFileDialog()
        Me.ZoomBar = New System.Windows.Forms.TrackBar()
        Me.ViewContext = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NormalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomtofitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel = New System.Windows.Forms.Panel()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenRecentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Recent1Tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.Recent2Tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.Recent3Tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.Recent4Tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenInMspaintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NormalToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomtofitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ZoomInToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutFotoViewNETToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Open_Tbi = New System.Windows.Forms.ToolStripButton()
        Me.Edit_Tbi = New System.Windows.Forms.ToolStripButton()
        Me.Zoom_Tbi = New System.Windows.Forms.ToolStripButton()
        Me.Help_Tbi = New System.Windows.Forms.ToolStripButton()
        Me.Print_Tbi = New System.Windows.Forms.ToolStripButton()
        Me.RevZoom_Tbi = New System.Windows.Forms.ToolStripButton()
        Me.StatusPic = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.ZoomBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ViewContext.SuspendLayout()
        Me.Panel.SuspendLayout()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.StatusPic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.Status, Me.ToolStripStatusLabel2, Me.FilenameStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 563)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(802, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel1.Text = "---"
        '
        'Status
        '
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(88, 17)
        Me.Status.Text = "Open an image"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.SystemColors.ButtonShadow
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'FilenameStatus
        '
        Me.FilenameStatus.Name = "FilenameStatus"
        Me.FilenameStatus.Size = New System.Drawing.Size(36, 17)
        Me.FilenameStatus.Text = "None"
        '
        'OpenDialog
        '
        Me.OpenDialog.FileName = "*.*"
        '
        'ZoomBar
        '
        Me.ZoomBar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZoomBar.AutoSize = False
        Me.ZoomBar.BackColor = System.Drawing.Color.White
        Me.ZoomBar.Location = New System.Drawing.Point(598, 31)
        Me.ZoomBar.Maximum = 30
        Me.ZoomBar.Minimum = 1
        Me.ZoomBar.Name = "ZoomBar"
        Me.ZoomBar.Size = New System.Drawing.Size(169, 22)
        Me.ZoomBar.TabIndex = 5
        Me.ZoomBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ZoomBar.Value = 5
        '
        'ViewContext
        '
        Me.ViewContext.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ViewContext.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NormalToolStripMenuItem, Me.ZoomtofitToolStripMenuItem})
        Me.ViewContext.Name = "ViewContext"
        Me.ViewContext.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ViewContext.Size = New System.Drawing.Size(139, 48)
        '
        'NormalToolStripMenuItem
        '
        Me.NormalToolStripMenuItem.Name = "NormalToolStripMenuItem"
        Me.NormalToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.NormalToolStripMenuItem.Text = "Normal"
        '
        'ZoomtofitToolStripMenuItem
        '
        Me.ZoomtofitToolStripMenuItem.Name = "ZoomtofitToolStripMenuItem"
        Me.ZoomtofitToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.ZoomtofitToolStripMenuItem.Text = "Zoom-to-fit"
        '
        'Panel
        '
        Me.Panel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel.Controls.Add(Me.PictureBox)
        Me.Panel.Location = New System.Drawing.Point(0, 62)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(802, 501)
        Me.Panel.TabIndex = 6
        '
        'PictureBox
        '
        Me.PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox.Cursor = System.Windows.Forms.Cursors.NoMove2D
        Me.PictureBox.ErrorImage = Global.FotoView.NET.My.Resources.Resources.Caution
        Me.PictureBox.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(10, 10)
        Me.PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox.TabIndex = 4
        Me.PictureBox.TabStop = False
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.White
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ViewToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip.Size = New System.Drawing.Size(802, 24)
        Me.MenuStrip.TabIndex = 7
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.OpenRecentToolStripMenuItem, Me.CloseToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'OpenRecentToolStripMenuItem
        '
        Me.OpenRecentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Recent1Tsm, Me.Recent2Tsm, Me.Recent3Tsm, Me.Recent4Tsm})
        Me.OpenRecentToolStripMenuItem.Enabled = False
        Me.OpenRecentToolStripMenuItem.Name = "OpenRecentToolStripMenuItem"
        Me.OpenRecentToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.OpenRecentToolStripMenuItem.Text = "Open recent"
        '
        'Recent1Tsm
        '
        Me.Recent1Tsm.Name = "Recent1Tsm"
        Me.Recent1Tsm.Size = New System.Drawing.Size(83, 22)
        Me.Recent1Tsm.Text = "1."
        '
        'Recent2Tsm
        '
        Me.Recent2Tsm.Name = "Recent2Tsm"
        Me.Recent2Tsm.Size = New System.Drawing.Size(83, 22)
        Me.Recent2Tsm.Text = "2."
        '
        'Recent3Tsm
        '
        Me.Recent3Tsm.Name = "Recent3Tsm"
        Me.Recent3Tsm.Size = New System.Drawing.Size(83, 22)
        Me.Recent3Tsm.Text = "3."
        '
        'Recent4Tsm
        '
        Me.Recent4Tsm.Name = "Recent4Tsm"
        Me.Recent4Tsm.Size = New System.Drawing.Size(83, 22)
        Me.Recent4Tsm.Text = "4."
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(143, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenInMspaintToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'OpenInMspaintToolStripMenuItem
        '
        Me.OpenInMspaintToolStripMenuItem.Name = "OpenInMspaintToolStripMenuItem"
        Me.OpenInMspaintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.OpenInMspaintToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.OpenInMspaintToolStripMenuItem.Text = "Open in mspaint"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NormalToolStripMenuItem1, Me.ZoomtofitToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ZoomInToolStripMenuItem, Me.ZoomOutToolStripMenuItem})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'NormalToolStripMenuItem1
        '
        Me.NormalToolStripMenuItem1.Name = "NormalToolStripMenuItem1"
        Me.NormalToolStripMenuItem1.Size = New System.Drawing.Size(139, 22)
        Me.NormalToolStripMenuItem1.Text = "Normal"
        '
        'ZoomtofitToolStripMenuItem1
        '
        Me.ZoomtofitToolStripMenuItem1.Name = "ZoomtofitToolStripMenuItem1"
        Me.ZoomtofitToolStripMenuItem1.Size = New System.Drawing.Size(139, 22)
        Me.ZoomtofitToolStripMenuItem1.Text = "Zoom-to-fit"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(136, 6)
        '
        'ZoomInToolStripMenuItem
        '
        Me.ZoomInToolStripMenuItem.Name = "ZoomInToolStripMenuItem"
        Me.ZoomInToolStripMenuItem.ShortcutKeyDisplayString = "+"
        Me.ZoomInToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.ZoomInToolStripMenuItem.Text = "Zoom in"
        '
        'ZoomOutToolStripMenuItem
        '
        Me.ZoomOutToolStripMenuItem.Name = "ZoomOutToolStripMenuItem"
        Me.ZoomOutToolStripMenuItem.ShortcutKeyDisplayString = "-"
        Me.ZoomOutToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.ZoomOutToolStripMenuItem.Text = "Zoom out"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WebsiteToolStripMenuItem, Me.ToolStripMenuItem3, Me.AboutFotoViewNETToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'WebsiteToolStripMenuItem
        '
        Me.WebsiteToolStripMenuItem.Name = "WebsiteToolStripMenuItem"
        Me.WebsiteToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.WebsiteToolStripMenuItem.Text = "Website"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(113, 6)
        '
        'AboutFotoViewNETToolStripMenuItem
        '
        Me.AboutFotoViewNETToolStripMenuItem.Name = "AboutFotoViewNETToolStripMenuItem"
        Me.AboutFotoViewNETToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.AboutFotoViewNETToolStripMenuItem.Text = "About"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.White
        Me.ToolStrip1.CanOverflow = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Open_Tbi, Me.Edit_Tbi, Me.Zoom_Tbi, Me.Help_Tbi, Me.Print_Tbi, Me.RevZoom_Tbi})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(802, 35)
        Me.ToolStrip1.TabIndex = 8
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Open_Tbi
        '
        Me.Open_Tbi.Image = Global.FotoView.NET.My.Resources.Resources.Folder
        Me.Open_Tbi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Open_Tbi.Name = "Open_Tbi"
        Me.Open_Tbi.Padding = New System.Windows.Forms.Padding(6)
        Me.Open_Tbi.Size = New System.Drawing.Size(68, 32)
        Me.Open_Tbi.Text = "Open"
        '
        'Edit_Tbi
        '
        Me.Edit_Tbi.Image = Global.FotoView.NET.My.Resources.Resources.Pencil
        Me.Edit_Tbi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Edit_Tbi.Name = "Edit_Tbi"
        Me.Edit_Tbi.Padding = New System.Windows.Forms.Padding(6)
        Me.Edit_Tbi.Size = New System.Drawing.Size(59, 32)
        Me.Edit_Tbi.Text = "Edit"
        '
        'Zoom_Tbi
        '
        Me.Zoom_Tbi.Image = Global.FotoView.NET.My.Resources.Resources.Images
        Me.Zoom_Tbi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Zoom_Tbi.Name = "Zoom_Tbi"
        Me.Zoom_Tbi.Padding = New System.Windows.Forms.Padding(6)
        Me.Zoom_Tbi.Size = New System.Drawing.Size(64, 32)
        Me.Zoom_Tbi.Text = "View"
        '
        'Help_Tbi
        '
        Me.Help_Tbi.Image = Global.FotoView.NET.My.Resources.Resources.Help
        Me.Help_Tbi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Help_Tbi.Name = "Help_Tbi"
        Me.Help_Tbi.Padding = New System.Windows.Forms.Padding(6)
        Me.Help_Tbi.Size = New System.Drawing.Size(64, 32)
        Me.Help_Tbi.Text = "Help"
        '
        'Print_Tbi
        '
        Me.Print_Tbi.Enabled = False
        Me.Print_Tbi.Image = Global.FotoView.NET.My.Resources.Resources.Printer
        Me.Print_Tbi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Print_Tbi.Name = "Print_Tbi"
        Me.Print_Tbi.Padding = New System.Windows.Forms.Padding(6)
        Me.Print_Tbi.Size = New System.Drawing.Size(64, 32)
        Me.Print_Tbi.Text = "Print"
        '
        'RevZoom_Tbi
        '
        Me.RevZoom_Tbi.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.RevZoom_Tbi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RevZoom_Tbi.Image = Global.FotoView.NET.My.Resources.Resources.Zoom
        Me.RevZoom_Tbi.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RevZoom_Tbi.Name = "RevZoom_Tbi"
        Me.RevZoom_Tbi.Padding = New System.Windows.Forms.Padding(6)
        Me.RevZoom_Tbi.Size = New System.Drawing.Size(32, 32)
        Me.RevZoom_Tbi.Text = "Revert Zoom"
        '
        'StatusPic
        '
        Me.StatusPic.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StatusPic.BackgroundImage = Global.FotoView.NET.My.Resources.Resources.Caution
        Me.StatusPic.Location = New System.Drawing.Point(4, 567)
        Me.StatusPic.Name = "StatusPic"
        Me.StatusPic.Size = New System.Drawing.Size(16, 16)
        Me.StatusPic.TabIndex = 5
        Me.StatusPic.TabStop = False
        '
        'FotoViewNET
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(802, 585)
        Me.Controls.Add(Me.ZoomBar)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusPic)
        Me.Controls.Add(Me.Panel)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FotoViewNET"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FotoView.NET"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.ZoomBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ViewContext.ResumeLayout(False)
        Me.Panel.ResumeLayout(False)
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.StatusPic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents OpenDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ZoomBar As System.Windows.Forms.TrackBar
    Friend WithEvents ViewContext As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NormalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents ZoomtofitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FilenameStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusPic As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Open_Tbi As System.Windows.Forms.ToolStripButton
    Friend WithEvents Edit_Tbi As System.Windows.Forms.ToolStripButton
    Friend WithEvents Zoom_Tbi As System.Windows.Forms.ToolStripButton
    Friend WithEvents Help_Tbi As System.Windows.Forms.ToolStripButton
    Friend WithEvents Print_Tbi As System.Windows.Forms.ToolStripButton
    Friend WithEvents RevZoom_Tbi As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenRecentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenInMspaintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Recent1Tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Recent2Tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Recent3Tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Recent4Tsm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NormalToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomtofitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ZoomInToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomOutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutFotoViewNETToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
