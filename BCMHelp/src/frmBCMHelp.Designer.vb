Partial Class frmBCMHelp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tvwTOC As System.Windows.Forms.TreeView
    Friend WithEvents AxWebBrowser As AxSHDocVw.AxWebBrowser
    Friend WithEvents pnlTOC As System.Windows.Forms.Panel
    Friend WithEvents pbOffLeft As System.Windows.Forms.PictureBox
    Friend WithEvents pbOffRight As System.Windows.Forms.PictureBox
    Friend WithEvents pbHelpBook As System.Windows.Forms.PictureBox
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
    Public WithEvents lblTableofContents As System.Windows.Forms.LinkLabel
    Public WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents lblBCMTours As System.Windows.Forms.LinkLabel
    Friend WithEvents imgList As System.Windows.Forms.ImageList
    Friend WithEvents pbLeft As System.Windows.Forms.PictureBox
    Friend WithEvents pbRight As System.Windows.Forms.PictureBox
    Friend WithEvents FileSystemWatcher As System.IO.FileSystemWatcher
    Friend WithEvents lblQuickStart As System.Windows.Forms.LinkLabel
    Friend WithEvents pnlBrowser As System.Windows.Forms.Panel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tvwTOC = New System.Windows.Forms.TreeView
        Me.imgList = New System.Windows.Forms.ImageList(Me.components)
        Me.AxWebBrowser = New AxSHDocVw.AxWebBrowser
        Me.pnlTOC = New System.Windows.Forms.Panel
        Me.pbOffLeft = New System.Windows.Forms.PictureBox
        Me.pbOffRight = New System.Windows.Forms.PictureBox
        Me.pbHelpBook = New System.Windows.Forms.PictureBox
        Me.HelpProvider = New System.Windows.Forms.HelpProvider
        Me.lblTableofContents = New System.Windows.Forms.LinkLabel
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblBCMTours = New System.Windows.Forms.LinkLabel
        Me.pbLeft = New System.Windows.Forms.PictureBox
        Me.pbRight = New System.Windows.Forms.PictureBox
        Me.FileSystemWatcher = New System.IO.FileSystemWatcher
        Me.lblQuickStart = New System.Windows.Forms.LinkLabel
        Me.pnlBrowser = New System.Windows.Forms.Panel
        CType(Me.AxWebBrowser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTOC.SuspendLayout()
        CType(Me.FileSystemWatcher, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBrowser.SuspendLayout()
        Me.SuspendLayout()
        '
        'tvwTOC
        '
        Me.tvwTOC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvwTOC.HideSelection = False
        Me.tvwTOC.ImageList = Me.imgList
        Me.tvwTOC.Location = New System.Drawing.Point(0, 0)
        Me.tvwTOC.Name = "tvwTOC"
        Me.tvwTOC.Size = New System.Drawing.Size(194, 200)
        Me.tvwTOC.TabIndex = 0
        Me.tvwTOC.Visible = False
        '
        'imgList
        '
        Me.imgList.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgList.TransparentColor = System.Drawing.Color.Transparent
        '
        'AxWebBrowser
        '
        Me.AxWebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AxWebBrowser.Location = New System.Drawing.Point(0, 0)
        Me.AxWebBrowser.Name = "AxWebBrowser"
        Me.AxWebBrowser.Size = New System.Drawing.Size(394, 150)
        Me.AxWebBrowser.TabIndex = 0
        '
        'pnlTOC
        '
        Me.pnlTOC.Controls.Add(Me.tvwTOC)
        Me.pnlTOC.Location = New System.Drawing.Point(1, 215)
        Me.pnlTOC.Name = "pnlTOC"
        Me.pnlTOC.Size = New System.Drawing.Size(194, 200)
        Me.pnlTOC.TabIndex = 3
        '
        'pbOffLeft
        '
        Me.pbOffLeft.Location = New System.Drawing.Point(8, 34)
        Me.pbOffLeft.Name = "pbOffLeft"
        Me.pbOffLeft.Size = New System.Drawing.Size(16, 16)
        Me.pbOffLeft.TabIndex = 5
        Me.pbOffLeft.TabStop = False
        '
        'pbOffRight
        '
        Me.pbOffRight.Location = New System.Drawing.Point(34, 34)
        Me.pbOffRight.Name = "pbOffRight"
        Me.pbOffRight.Size = New System.Drawing.Size(16, 16)
        Me.pbOffRight.TabIndex = 6
        Me.pbOffRight.TabStop = False
        '
        'pbHelpBook
        '
        Me.pbHelpBook.Location = New System.Drawing.Point(14, 94)
        Me.pbHelpBook.Name = "pbHelpBook"
        Me.pbHelpBook.Size = New System.Drawing.Size(16, 16)
        Me.pbHelpBook.TabIndex = 7
        Me.pbHelpBook.TabStop = False
        '
        'lblTableofContents
        '
        Me.lblTableofContents.Location = New System.Drawing.Point(34, 95)
        Me.lblTableofContents.Name = "lblTableofContents"
        Me.lblTableofContents.Size = New System.Drawing.Size(140, 16)
        Me.lblTableofContents.TabIndex = 0
        Me.lblTableofContents.TabStop = True
        Me.lblTableofContents.Text = "Table of Contents"
        '
        'lblBCMTours
        '
        Me.lblBCMTours.Location = New System.Drawing.Point(40, 158)
        Me.lblBCMTours.Name = "lblBCMTours"
        Me.lblBCMTours.Size = New System.Drawing.Size(140, 16)
        Me.lblBCMTours.TabIndex = 1
        Me.lblBCMTours.TabStop = True
        Me.lblBCMTours.Text = "Concept Tours"
        '
        'pbLeft
        '
        Me.pbLeft.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbLeft.Location = New System.Drawing.Point(8, 34)
        Me.pbLeft.Name = "pbLeft"
        Me.pbLeft.Size = New System.Drawing.Size(16, 16)
        Me.pbLeft.TabIndex = 8
        Me.pbLeft.TabStop = False
        Me.ToolTip.SetToolTip(Me.pbLeft, "Hide the contents")
        Me.pbLeft.Visible = False
        '
        'pbRight
        '
        Me.pbRight.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbRight.Location = New System.Drawing.Point(34, 34)
        Me.pbRight.Name = "pbRight"
        Me.pbRight.Size = New System.Drawing.Size(16, 16)
        Me.pbRight.TabIndex = 9
        Me.pbRight.TabStop = False
        Me.ToolTip.SetToolTip(Me.pbRight, "Show the contents")
        '
        'FileSystemWatcher
        '
        Me.FileSystemWatcher.EnableRaisingEvents = True
        Me.FileSystemWatcher.SynchronizingObject = Me
        '
        'lblQuickStart
        '
        Me.lblQuickStart.Location = New System.Drawing.Point(40, 183)
        Me.lblQuickStart.Name = "lblQuickStart"
        Me.lblQuickStart.Size = New System.Drawing.Size(140, 16)
        Me.lblQuickStart.TabIndex = 2
        Me.lblQuickStart.TabStop = True
        Me.lblQuickStart.Text = "Quick Start Guide"
        '
        'pnlBrowser
        '
        Me.pnlBrowser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlBrowser.Controls.Add(Me.AxWebBrowser)
        Me.pnlBrowser.Location = New System.Drawing.Point(3, 420)
        Me.pnlBrowser.Name = "pnlBrowser"
        Me.pnlBrowser.Size = New System.Drawing.Size(394, 150)
        Me.pnlBrowser.TabIndex = 4
        Me.pnlBrowser.Visible = False
        '
        'frmBCMHelp
        '
        Me.ClientSize = New System.Drawing.Size(200, 600)
        Me.Controls.Add(Me.pnlBrowser)
        Me.Controls.Add(Me.lblQuickStart)
        Me.Controls.Add(Me.pbRight)
        Me.Controls.Add(Me.pbLeft)
        Me.Controls.Add(Me.lblBCMTours)
        Me.Controls.Add(Me.lblTableofContents)
        Me.Controls.Add(Me.pbHelpBook)
        Me.Controls.Add(Me.pbOffRight)
        Me.Controls.Add(Me.pbOffLeft)
        Me.Controls.Add(Me.pnlTOC)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.HelpProvider.SetShowHelp(Me, True)
        Me.Name = "frmBCMHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Help"
        CType(Me.AxWebBrowser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTOC.ResumeLayout(False)
        CType(Me.FileSystemWatcher, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBrowser.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
