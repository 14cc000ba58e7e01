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

End Class
