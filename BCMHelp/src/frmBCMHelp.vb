' Runs a narrow help panel, docked at the right of the primary screen, that lists the contents of
' a compiled help file and shows its pages in an embedded browser. On load, BuildTOC reads the
' contents file beside the program into parallel title and page arrays and a two-level tree.
' DisplayHelp then reads a request file in the TEMP folder that names a title and, optionally, a
' colour scheme. A file watcher on that request file calls DisplayHelp again when the file is
' written or renamed, so another program can steer the panel. The Paint handler draws headers,
' backgrounds and button images for the scheme in CurrentColorScheme. WideForm and NarrowForm
' switch between the 400-pixel view with tree and browser and the 200-pixel view that shows only
' the links.
Imports System.IO
Imports SHDocVw
Imports HHCTRLLib
Public Class frmBCMHelp
    Inherits System.Windows.Forms.Form

    Dim I, J As Integer
    ''' <summary>
    ''' Holds titles in the order they are met. TOCFile holds each title's page one index higher, so
    ''' TOCText(0) pairs with TOCFile(1).
    ''' </summary>
    Dim TOCText() As String
    Dim TOCFile() As String
    ''' <summary>
    ''' Holds every line of the contents file, trimmed; BuildTOC fills it completely before parsing.
    ''' </summary>
    Dim FileLine() As String
    ''' <summary>
    ''' Nesting depth while parsing: each list-opening line adds one and each closing line subtracts
    ''' one. Only depths 1 and 2 become tree nodes.
    ''' </summary>
    Dim TreeLevel As Integer

    ''' <summary>
    ''' Kind of the last tag seen. It keeps its value over lines that start with none of the three
    ''' tags, so such lines repeat the earlier action.
    ''' </summary>
    Dim NodeTag As String
    Dim DownRootNode As String
    Dim UpRootNode As String
    Dim ChildNode As String

    ''' <summary>
    ''' BuildTOC uses these offsets to cut the value out of a param line.
    ''' </summary>
    Dim StartPos As Integer
    Dim TopicLen As Integer
    ''' <summary>
    ''' Screen height and a margin of 6 percent of it; both are set on load and reused by Paint for
    ''' the background height.
    ''' </summary>
    Dim ScrHt As Integer
    Dim AppHt As Integer
    Dim AppWidth As Integer
    ''' <summary>
    ''' Blue, Olive or Silver. Any other value leaves the scheme-dependent areas unpainted and the
    ''' button images unchanged.
    ''' </summary>
    Dim CurrentColorScheme As String
    Dim CurrentTopic As String
    Dim CurrentFile As String
    ''' <summary>
    ''' Position of the tab in the request text, or one past its end when there is no tab.
    ''' </summary>
    Dim TabPos As Integer


    ''' <summary>
    ''' Releasing capture and then sending WM_NCLBUTTONDOWN with HTCAPTION makes Windows treat a
    ''' press on the form as a press on a title bar, so the form can be dragged.
    ''' </summary>
    Declare Function ReleaseCapture Lib "user32" () As Long
    Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lparam As Integer) As Integer
    Const WM_NCLBUTTONDOWN As Integer = &HA1
    Const HTCAPTION As Integer = 2

    Const HTLEFT As Integer = 10
    Const HTTOPRIGHT As Integer = 14
    Const HTRIGHT As Integer = 11
    Const HTTOP As Integer = 12
    Const HTTOPLEFT As Integer = 12
    Const HTBOTTOM As Integer = 15
    Const HTBOTTOMLEFT As Integer = 16
    Const HTBOTTOMRIGHT As Integer = 17

    ''' <summary>
    ''' Scheme colours, filled in again at the start of each Paint.
    ''' </summary>
    Dim clrDarkGold As New Color
    Dim clrLightGold As New Color
    Dim clrDarkBlue As New Color
    Dim clrLightBlue As New Color
    Dim clrBlue As New Color
    Dim clrDarkOlive As New Color
    Dim clrLightOlive As New Color
    Dim clrOlive As New Color
    Dim clrDarkSilver As New Color
    Dim clrLightSilver As New Color
    Dim clrSilver As New Color



#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' Capture is released first, so the system move loop started by the sent caption hit receives
    ''' the mouse.
    ''' </summary>
    Private Sub frmBCMHelp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ReleaseCapture()
        SendMessage(Me.Handle, WM_NCLBUTTONDOWN, HTCAPTION, 0&)
    End Sub

    Private Sub frmBCMHelp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' GetProcessesByName includes this process, so if another process of the same name exists,
        ' the new one ends at once.
        If PrevInstance() Then
            End
        End If
        CurrentColorScheme = "Blue"
        ' BuildTOC must run first, because DisplayHelp looks the requested title up in TOCText.
        BuildTOC()
        DisplayHelp()

        ScrHt = Screen.PrimaryScreen.Bounds.Height
        ' Example: on a 1080-pixel screen, 64.8 rounds to 65, so the form starts 65 pixels down
        ' and is 950 pixels high.
        AppHt = (ScrHt * 0.06)
        Me.Top = Screen.PrimaryScreen.Bounds.Top + AppHt
        Me.Height = Screen.PrimaryScreen.Bounds.Height - (AppHt * 2)

        ' Points the HelpProvider at the same compiled help file that ShowTopic browses into.
        Me.HelpProvider.HelpNamespace = Application.StartupPath & "\BCMHelp.chm"

        ' Watches only the file named bcmtopic in TEMP, for name changes and writes; its events
        ' call DisplayHelp.
        FileSystemWatcher.Path = Environment.GetEnvironmentVariable("TEMP")
        FileSystemWatcher.Filter = "bcmtopic"
        FileSystemWatcher.NotifyFilter = NotifyFilters.FileName Or NotifyFilters.LastWrite

    End Sub

    ''' <summary>
    ''' Paints decoration at fixed pixel positions for a 196-pixel-wide strip, then swaps the button
    ''' images for the current scheme.
    ''' </summary>
    Private Sub frmBCMHelp_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        '-- define colors
        clrDarkGold = Color.FromArgb(255, 238, 180, 90)
        clrLightGold = Color.FromArgb(255, 248, 210, 110)
        clrDarkBlue = Color.FromArgb(255, 84, 126, 200)
        clrLightBlue = Color.FromArgb(255, 220, 236, 255)
        clrBlue = Color.FromArgb(255, 144, 172, 222)
        clrDarkOlive = Color.FromArgb(255, 115, 135, 80)
        clrLightOlive = Color.FromArgb(255, 242, 241, 231)
        clrOlive = Color.FromArgb(255, 175, 195, 135)
        clrDarkSilver = Color.FromArgb(255, 145, 145, 175)
        clrLightSilver = Color.FromArgb(255, 237, 237, 244)
        clrSilver = Color.FromArgb(255, 178, 178, 198)

        Dim brgold As Drawing2D.LinearGradientBrush
        Dim brblue As Drawing2D.LinearGradientBrush
        Dim brolive As Drawing2D.LinearGradientBrush
        Dim brsilver As Drawing2D.LinearGradientBrush
        ' Sets the span of the gradient brushes below. On a 1080-pixel screen it is 1080 - 65 - 4
        ' = 1011 high, while the background fills use 4 pixels more.
        Dim recBackground As New Rectangle(0, 32, 196, ScrHt - AppHt - 4)
        Dim recHead As Rectangle
        Dim penhead1 As Pen
        Dim penhead2 As Pen
        Dim br_blue As SolidBrush
        Dim br_olive As SolidBrush
        Dim br_silver As SolidBrush
        Dim br_darkblue As New SolidBrush(clrDarkBlue)
        Dim br_darkolive As New SolidBrush(clrDarkOlive)
        Dim br_darksilver As New SolidBrush(clrDarkSilver)
        Dim BulletEllipse1 As Rectangle
        Dim BulletEllipse2 As Rectangle
        Dim br_goldenrod As SolidBrush
        penhead1 = New Pen(clrLightBlue)
        recHead = New Rectangle(0, 0, 196, 31)
        Dim brgold_outline As Drawing2D.LinearGradientBrush
        Dim brblue_outline As Drawing2D.LinearGradientBrush
        Dim brolive_outline As Drawing2D.LinearGradientBrush
        Dim brsilver_outline As Drawing2D.LinearGradientBrush
        Dim br_white As SolidBrush
        Dim br_black As SolidBrush
        Dim br_dkblue As SolidBrush
        Dim br_background As SolidBrush

        br_white = New SolidBrush(Color.White)
        br_black = New SolidBrush(Color.Black)
        br_dkblue = New SolidBrush(Color.DarkBlue)
        br_background = New SolidBrush(Color.White)
        ' An angle of 90 runs the fill top to bottom from the light colour to the mid colour. The
        ' outline brushes run left to right towards the dark colour.
        brblue = New Drawing2D.LinearGradientBrush(recBackground, clrLightBlue, clrBlue, 90)
        brolive = New Drawing2D.LinearGradientBrush(recBackground, clrLightOlive, clrOlive, 90)
        brsilver = New Drawing2D.LinearGradientBrush(recBackground, clrLightSilver, clrSilver, 90)
        brblue_outline = New Drawing2D.LinearGradientBrush(recBackground, clrLightBlue, clrDarkBlue, Drawing2D.LinearGradientMode.Horizontal)
        brolive_outline = New Drawing2D.LinearGradientBrush(recBackground, clrLightOlive, clrDarkOlive, Drawing2D.LinearGradientMode.Horizontal)
        brsilver_outline = New Drawing2D.LinearGradientBrush(recBackground, clrLightSilver, clrDarkSilver, Drawing2D.LinearGradientMode.Horizontal)
        brgold = New Drawing2D.LinearGradientBrush(recHead, clrLightGold, clrDarkGold, 90)
        br_blue = New SolidBrush(clrLightBlue)
        br_olive = New SolidBrush(clrLightOlive)
        br_silver = New SolidBrush(clrLightSilver)
        '--- See Also
        BulletEllipse1 = New Rectangle(28, 162, 6, 6)
        BulletEllipse2 = New Rectangle(28, 187, 6, 6)
        ' Comes from the shared system Brushes, so it is left out of the disposal list at the end.
        br_goldenrod = CType(Brushes.Goldenrod, SolidBrush)

        Dim ty As Font = New Font("Tahoma", 8, FontStyle.Bold)
        Dim tytl As Font = New Font("Tahoma", 11, FontStyle.Bold)

        '-- draw background
        e.Graphics.FillRectangle(brgold, 0, 0, 196, 31)
        '-- draw logo text
        e.Graphics.DrawString("Outlook® 2003 with", ty, br_black, 11, 3)
        e.Graphics.DrawString("Business Contact Manager", ty, br_black, 11, 15)
        '-- draw logos color bars
        e.Graphics.FillRectangle(br_white, 5, 8, 2, 2)
        e.Graphics.FillRectangle(br_black, 4, 7, 2, 2)
        e.Graphics.FillRectangle(br_white, 5, 12, 2, 2)
        e.Graphics.FillRectangle(br_black, 4, 11, 2, 2)
        e.Graphics.FillRectangle(br_white, 5, 16, 2, 2)
        e.Graphics.FillRectangle(br_black, 4, 15, 2, 2)
        e.Graphics.FillRectangle(br_white, 5, 20, 2, 2)
        e.Graphics.FillRectangle(br_black, 4, 19, 2, 2)
        e.Graphics.FillRectangle(br_white, 5, 24, 2, 2)
        e.Graphics.FillRectangle(br_black, 4, 23, 2, 2)

        ' Each scheme-dependent area picks its brush by matching the scheme name exactly, case
        ' included.
        Select Case CurrentColorScheme
            Case "Blue"
                e.Graphics.FillRectangle(brblue, 0, 32, 196, ScrHt - AppHt)
            Case "Olive"
                e.Graphics.FillRectangle(brolive, 0, 32, 196, ScrHt - AppHt)
            Case "Silver"
                e.Graphics.FillRectangle(brsilver, 0, 32, 196, ScrHt - AppHt)
        End Select

        Select Case CurrentColorScheme
            Case "Blue"
                e.Graphics.FillRectangle(br_darkblue, 0, 31, 57, 21)
            Case "Olive"
                e.Graphics.FillRectangle(br_darkolive, 0, 31, 57, 21)
            Case "Silver"
                e.Graphics.FillRectangle(br_darksilver, 0, 31, 57, 21)
        End Select

        e.Graphics.DrawLine(penhead1, 28, 33, 28, 48)
        e.Graphics.DrawLine(penhead1, 29, 33, 29, 48)
        Select Case CurrentColorScheme
            Case "Blue"
                e.Graphics.FillRectangle(brblue_outline, 8, 67, 178, 20)
            Case "Olive"
                e.Graphics.FillRectangle(brolive_outline, 8, 67, 178, 20)
            Case "Silver"
                e.Graphics.FillRectangle(brsilver_outline, 8, 67, 178, 20)
        End Select
        e.Graphics.DrawString("Assistance", tytl, br_dkblue, 18, 68)
        ' Paints a white block first, then a scheme fill one pixel in, so white shows at the left,
        ' top and bottom edges.
        e.Graphics.FillRectangle(br_background, 8, 86, 178, 34)
        Select Case CurrentColorScheme
            Case "Blue"
                e.Graphics.FillRectangle(br_blue, 9, 87, 177, 31)
            Case "Olive"
                e.Graphics.FillRectangle(br_olive, 9, 87, 177, 31)
            Case "Silver"
                e.Graphics.FillRectangle(br_silver, 9, 87, 177, 31)
        End Select

        '---sets the rectangle at "see also" head paint
        Select Case CurrentColorScheme
            Case "Blue"
                e.Graphics.FillRectangle(brblue_outline, 8, 130, 178, 20)
            Case "Olive"
                e.Graphics.FillRectangle(brolive_outline, 8, 130, 178, 20)
            Case "Silver"
                e.Graphics.FillRectangle(brsilver_outline, 8, 130, 178, 20)
        End Select
        e.Graphics.DrawString("See Also", tytl, br_dkblue, 18, 131)

        '---sets the "see also" rectangle background
        e.Graphics.FillRectangle(br_background, 8, 150, 180, 60)
        Select Case CurrentColorScheme
            Case "Blue"
                e.Graphics.FillRectangle(br_blue, 9, 151, 177, 57)
            Case "Olive"
                e.Graphics.FillRectangle(br_olive, 9, 151, 177, 57)
            Case "Silver"
                e.Graphics.FillRectangle(br_silver, 9, 151, 177, 57)
        End Select
        '--sets bullet ellipse at "see also"
        e.Graphics.FillEllipse(br_goldenrod, BulletEllipse1)
        e.Graphics.FillEllipse(br_goldenrod, BulletEllipse2)

        '- set images
        ' The images shown until now are let go once the scheme's images have replaced them.
        Dim OldImages() As Image = {pbOffLeft.Image, pbLeft.Image, pbOffRight.Image, pbRight.Image, pbHelpBook.Image}
        ' Images are read from files beside the program on every paint, chosen by scheme name, for
        ' example leftsmallolive.bmp for Olive.
        Select Case CurrentColorScheme
            Case "Blue"
                Dim imgleftoff As Image
                imgleftoff = Image.FromFile(Path.Combine(Application.StartupPath, "leftoffsmallblue.bmp"))
                Dim imgleft As Image
                imgleft = Image.FromFile(Path.Combine(Application.StartupPath, "leftsmallblue.bmp"))

                Dim imgrightoff As Image
                imgrightoff = Image.FromFile(Path.Combine(Application.StartupPath, "rightoffsmallblue.bmp"))
                Dim imgright As Image
                imgright = Image.FromFile(Path.Combine(Application.StartupPath, "rightsmallblue.bmp"))

                Dim imghelpbook As Image
                imghelpbook = Image.FromFile(Path.Combine(Application.StartupPath, "bookblue.bmp"))
                pbOffLeft.Image = imgleftoff
                pbLeft.Image = imgleft
                pbOffRight.Image = imgrightoff
                pbRight.Image = imgright
                pbHelpBook.Image = imghelpbook

            Case "Olive"
                Dim imgleftoff As Image
                imgleftoff = Image.FromFile(Path.Combine(Application.StartupPath, "leftoffsmallolive.bmp"))
                Dim imgleft As Image
                imgleft = Image.FromFile(Path.Combine(Application.StartupPath, "leftsmallolive.bmp"))

                Dim imgrightoff As Image
                imgrightoff = Image.FromFile(Path.Combine(Application.StartupPath, "rightoffsmallolive.bmp"))
                Dim imgright As Image
                imgright = Image.FromFile(Path.Combine(Application.StartupPath, "rightsmallolive.bmp"))

                Dim imghelpbook As Image
                imghelpbook = Image.FromFile(Path.Combine(Application.StartupPath, "bookolive.bmp"))
                pbOffLeft.Image = imgleftoff
                pbLeft.Image = imgleft
                pbOffRight.Image = imgrightoff
                pbRight.Image = imgright
                pbHelpBook.Image = imghelpbook


            Case "Silver"
                Dim imgleftoff As Image
                imgleftoff = Image.FromFile(Path.Combine(Application.StartupPath, "leftoffsmallsilver.bmp"))
                Dim imgleft As Image
                imgleft = Image.FromFile(Path.Combine(Application.StartupPath, "leftsmallsilver.bmp"))

                Dim imgrightoff As Image
                imgrightoff = Image.FromFile(Path.Combine(Application.StartupPath, "rightoffsmallsilver.bmp"))
                Dim imgright As Image
                imgright = Image.FromFile(Path.Combine(Application.StartupPath, "rightsmallsilver.bmp"))

                Dim imghelpbook As Image
                imghelpbook = Image.FromFile(Path.Combine(Application.StartupPath, "booksilver.bmp"))
                pbOffLeft.Image = imgleftoff
                pbLeft.Image = imgleft
                pbOffRight.Image = imgrightoff
                pbRight.Image = imgright
                pbHelpBook.Image = imghelpbook

        End Select
        ' Old images are disposed only when a scheme matched and new images were assigned. With an
        ' unknown scheme, pbLeft still holds its old image, and disposing would free images that
        ' are still on show.
        If pbLeft.Image IsNot OldImages(1) Then
            For Each OldImage As Image In OldImages
                If OldImage IsNot Nothing Then OldImage.Dispose()
            Next
        End If

        ' The brushes, pens and fonts made for this paint are let go once it is done.
        For Each PaintTool As IDisposable In New IDisposable() {brblue, brgold, brolive, brsilver, penhead1, br_blue, br_olive, br_silver, br_darkblue, br_darkolive, br_darksilver, brblue_outline, brolive_outline, brsilver_outline, br_white, br_black, br_dkblue, br_background, ty, tytl}
            PaintTool.Dispose()
        Next

    End Sub


    ''' <summary>
    ''' Opens the wide view; the tree stays collapsed and the browser blank until a title is
    ''' selected.
    ''' </summary>
    Private Sub lblTableofcontents_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblTableofContents.LinkClicked
        WideForm()
        pbRight.Visible = False
        pbLeft.Visible = True
    End Sub

    Private Sub lblBCMTours_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblBCMTours.LinkClicked
        ' Two parent steps from the system directory reach the drive root. The page path is
        ' quoted, so it stays one argument when the startup path has spaces.
        Shell(Environment.SystemDirectory & "\..\..\program files\internet explorer\iexplore.exe """ & Application.StartupPath & "\ConceptTours\checker.html""", AppWinStyle.NormalFocus)
    End Sub

    Private Sub lblQuickStart_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblQuickStart.LinkClicked
        ' Uses the same launch as the tours link, opening the quick start page beside the program
        ' instead.
        Shell(Environment.SystemDirectory & "\..\..\program files\internet explorer\iexplore.exe """ & Application.StartupPath & "\QuickStartGuide\QuickStartGuideTemplate.htm""", AppWinStyle.NormalFocus)
    End Sub

    ''---------------WideForm-----------------------

    Private Sub WideForm()

        ' Keeps the right edge at the right of the primary screen: on a 1920-pixel screen the form
        ' spans 1520 to 1920.
        Me.Left = Screen.PrimaryScreen.Bounds.Width - 400
        Me.Width = 400
        pnlTOC.Width = 194
        pnlBrowser.Width = 394
        tvwTOC.Visible = True
        pnlBrowser.Visible = True
        AxWebBrowser.Visible = True
        ' The browser panel reaches to 30 pixels above the bottom of the form, which follows the
        ' height set on load.
        pnlBrowser.Height = Me.Height - pnlBrowser.Top - 30

        pbRight.Visible = False
        pbLeft.Visible = True
        lblTableofContents.Enabled = False

        ' Blanks the browser so no earlier page shows. DisplayHelp navigates to the requested page
        ' right after calling this.
        AxWebBrowser.Navigate("about:blank")

        tvwTOC.CollapseAll()

    End Sub

    ''---------------NarrowForm-----------------------

    Private Sub NarrowForm()
        ' In the link-only view, the tree and browser are hidden and the contents link is enabled
        ' again, so it can reopen the wide view.
        Me.Width = 200
        Me.Left = Screen.PrimaryScreen.Bounds.Width - 200
        tvwTOC.Visible = False
        pnlBrowser.Visible = False
        pbLeft.Visible = False
        pbRight.Visible = True
        lblTableofContents.Enabled = True


        AxWebBrowser.Navigate("about:blank")

        tvwTOC.CollapseAll()

    End Sub

    ''--------------left click------------------------
    Private Sub pbLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbLeft.Click
        NarrowForm()
    End Sub
    ''--------------right click------------------------
    Private Sub pbRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbRight.Click
        WideForm()
    End Sub

    ''--------------DisplayHelp------------------------
    ' Shows the topic that %TEMP%\bcmtopic asks for: a title of the contents, optionally followed
    ' by a tab and a colour scheme (Blue, Olive or Silver). With no request the panel stands narrow.
    Private Sub DisplayHelp()
        ' Builds the path from TEMP on each call, matching the folder and filter of the watcher.
        Dim RequestFile As String = Environment.GetEnvironmentVariable("TEMP") & "\bcmtopic"
        Dim Request, Topic As String

        ' With no request file, the panel goes narrow and the topic and scheme stay as they were.
        If Not File.Exists(RequestFile) Then
            NarrowForm()
            Exit Sub
        End If
        ' Strips a trailing CR and LF, so a request written with a newline still matches a title.
        Request = File.ReadAllText(RequestFile).TrimEnd(ControlChars.Cr, ControlChars.Lf)
        ' Example: "Contacts", a tab, then "Olive" gives TabPos 9 and Topic "Contacts", and since
        ' 9 < 14 the scheme becomes "Olive". For "Contacts" with no tab, TabPos becomes 9, Topic
        ' is the whole text, and 9 < 8 fails, so the scheme is kept.
        TabPos = InStr(Request, vbTab)
        If TabPos = 0 Then TabPos = Len(Request) + 1
        Topic = Mid(Request, 1, TabPos - 1)
        ' Matching is exact and case-sensitive. An unknown title leaves the form, the topic and
        ' the scheme untouched.
        If Array.IndexOf(TOCText, Topic) < 0 Then Exit Sub

        CurrentTopic = Topic
        ' A tab with nothing after it keeps the current scheme. Any text after the tab is taken as
        ' it stands.
        If TabPos < Len(Request) Then CurrentColorScheme = Mid(Request, TabPos + 1)
        WideForm()
        ' Searches only the two tree levels, and the last match wins. Each selection fires
        ' AfterSelect, which also shows the page.
        For Each TopNode As TreeNode In tvwTOC.Nodes
            If TopNode.Text = CurrentTopic Then tvwTOC.SelectedNode = TopNode
            For Each SubNode As TreeNode In TopNode.Nodes
                If SubNode.Text = CurrentTopic Then tvwTOC.SelectedNode = SubNode
            Next
        Next
        ' Shows the page directly as well, which covers titles deeper than level 2 that have no
        ' tree node.
        ShowTopic(CurrentTopic)
        ' Repaints so that a scheme named in the request takes effect.
        Me.Invalidate()
    End Sub

    ''--------------ShowTopic------------------------
    ' The page of a title of the contents is at the next index of TOCFile (see BuildTOC). It is kept
    ' in CurrentFile and shown from the compiled help file beside the executable.
    Private Sub ShowTopic(ByVal Topic As String)
        ' Lookup is by exact text, so duplicate titles all open the page of the first one.
        Dim Index As Integer = Array.IndexOf(TOCText, Topic)
        If Index < 0 Then Exit Sub
        CurrentFile = TOCFile(Index + 1)
        ' The mk:@MSITStore form opens a page stored inside the compiled help file; CurrentFile is
        ' the page path within it.
        AxWebBrowser.Navigate("mk:@MSITStore:" & Application.StartupPath & "\BCMHelp.chm::/" & CurrentFile)
    End Sub

    ''' <summary>
    ''' Fires both for clicks and when DisplayHelp sets SelectedNode.
    ''' </summary>
    Private Sub tvwTOC_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwTOC.AfterSelect
        ShowTopic(e.Node.Text)
    End Sub

    ''--------------Function BuildTOC------------------------
    Function BuildTOC()
        ' Placeholder parent: a level-2 entry met before any level-1 entry is added under this
        ' unattached node and never shown.
        Dim objNode As New TreeNode
        '--------------------------------
        '-- Initialize Variables
        '--------------------------------
        I = 0
        J = 0
        TreeLevel = 0

        '--------------------------------
        '-- Clear treeview
        '--------------------------------
        tvwTOC.Nodes.Clear()



        ' The tree shows image 0 for unselected nodes and image 1 for the selected node.
        tvwTOC.ImageIndex = 0
        tvwTOC.SelectedImageIndex = 1

        '---------------------------------
        '-- Read entire contents of TOC file,
        '-- storing each tag, text, and topic
        '-- line into a string array, and
        '-- counting number of lines
        '---------------------------------
        ' The file beside the program is read whatever folder it was started in. Each line is read
        ' whole, so a title may hold commas, and without the white space at either end.
        FileOpen(1, Application.StartupPath & "\BCMHelp.hhc", OpenMode.Input)
        Do Until EOF(1)
            ' The array grows by one line per read, so afterwards its upper bound is the index of
            ' the last line.
            ReDim Preserve FileLine(I)
            FileLine(I) = LineInput(1).Trim()
            I = I + 1
        Loop
        FileClose(1)

        '-----------------------------
        '-- processing loop starts here
        '-----------------------------
        For I = 0 To UBound(FileLine)

            '----------------------------------------
            '-- Determine tag for current line
            '----------------------------------------

            If InStr(FileLine(I), "<UL>") = 1 Then NodeTag = "DownRootNode"
            If InStr(FileLine(I), "</UL>") = 1 Then NodeTag = "UpRootNode"
            If InStr(FileLine(I), "<LI>") = 1 Then NodeTag = "ChildNode"

            '----------------------------------------
            '-- Based on node type and current level
            '-- either load level-1, or level-2 node
            '----------------------------------------
            Select Case NodeTag
                Case "DownRootNode"
                    TreeLevel = TreeLevel + 1
                Case "UpRootNode"
                    TreeLevel = TreeLevel - 1
                Case "ChildNode"

                    '----------------------------------------
                    '-- Using substrings
                    '----------------------------------------
                    If InStr(FileLine(I + 1), "<param") = 1 Then


                        ' InStr returns 1 here, so StartPos is 26 and the value starts at
                        ' character 27.
                        StartPos = InStr(FileLine(I + 1), "<param") + 25

                        '-------------------------------------
                        '-- Determine number of chactars in
                        '-- substring and read them
                        '-- TopicLen includes " in name="
                        '-------------------------------------
                        TopicLen = Len(FileLine(I + 1)) - StartPos - 2

                        ReDim Preserve TOCText(J)
                        TOCText(J) = Mid(FileLine(I + 1), StartPos + 1, TopicLen)

                        '----------------------------------------
                        '-- Add node to treeview only if node is
                        '-- level 1 or level 2
                        '----------------------------------------
                        If TreeLevel = 1 Then
                            objNode = tvwTOC.Nodes.Add(TOCText(J))

                        End If

                        If TreeLevel = 2 Then

                            objNode.Nodes.Add(New TreeNode(TOCText(J)))
                        End If

                        '----------------------------------------
                        '-- Increment line counter and node counter
                        '----------------------------------------
                        I = I + 1
                        ' J moves on before the page is stored, which is why each title's page
                        ' sits one index higher in TOCFile.
                        J = J + 1
                    End If

                    '----------------------------------------
                    '-- Now check for file name
                    '----------------------------------------
                    If InStr(FileLine(I + 1), "<param") = 1 Then

                        ' StartPos is 27, so the value starts at character 28. Example: a
                        ' 35-character line gives TopicLen 6, which is characters 28 to 33.
                        StartPos = InStr(FileLine(I + 1), "<param") + 26

                        '-------------------------------------
                        '-- Determine number of chactars in
                        '-- substring and read them
                        '-- TopicLen includes " in name="
                        '-------------------------------------
                        TopicLen = Len(FileLine(I + 1)) - StartPos - 2

                        ReDim Preserve TOCFile(J)
                        TOCFile(J) = Mid(FileLine(I + 1), StartPos + 1, TopicLen)

                        '----------------------------------------
                        '-- Increment line counter
                        '----------------------------------------
                        I = I + 1

                    End If

            End Select

            '----------------------------------------
            '-- Increment counter after each loop,
            '-- whether level 1,2, param,
            '-- or UP or DOWN directives are processed
            '----------------------------------------

        Next

        ' Always returns Nothing; BuildTOC is used only for what it fills in: the arrays and the
        ' tree.
        Return Nothing

    End Function

    Public Function PrevInstance() As Boolean
        ' The list includes the current process, so an upper bound above 0 means at least two
        ' processes. With only this one, the bound is 0 and the result is False.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Handles writes to the request file and renames involving it. Each event re-reads the whole
    ''' request, so several events for one write repeat the same display.
    ''' </summary>
    Public Sub FileSystemWatcher_Changed(ByVal sender As Object, ByVal e As System.IO.FileSystemEventArgs) Handles FileSystemWatcher.Changed, FileSystemWatcher.Renamed
        DisplayHelp()

    End Sub

End Class
