Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports BCMHelp
Imports Xunit

' Each test starts the panel as the program does, with its contents file beside the program, from
' another folder, and with TEMP pointing there, so that the request file is written in that folder.
Public Class frmBCMHelpTests
    Implements IDisposable

    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private Panel As frmBCMHelp

    Public Sub New()
        Directory.CreateDirectory(Folder)
        ' The contents file nests First > Second > Deep, followed by a top-level "Third, Last"
        ' whose title holds a comma; Split turns each "|" into a separate line.
        File.WriteAllLines(Path.Combine(Application.StartupPath, "BCMHelp.hhc"), Split(
            "<HTML>|<BODY>|<UL>|" & Entry("First", "first.htm") & "<UL>|" & Entry("Second", "second.htm") &
            "<UL>|" & Entry("Deep", "deep.htm") & "</UL>|</UL>|" & Entry("Third, Last", "third.htm") & "</UL>|</BODY>|</HTML>", "|"))
        ' With the current directory set to the test folder, the panel can find its contents only
        ' through Application.StartupPath, not through a relative path.
        Environment.CurrentDirectory = Folder
        Environment.SetEnvironmentVariable("TEMP", Folder)
    End Sub

    Private Shared Function Entry(ByVal Title As String, ByVal Page As String) As String
        ' The "|" marks end lines, so Split in the constructor breaks each entry into one line per
        ' tag.
        Return "<LI> <OBJECT type=""text/sitemap"">|<param name=""Name"" value=""" & Title & """>|<param name=""Local"" value=""" & Page & """>|</OBJECT>|"
    End Function

    Private Sub Request(ByVal Text As String)
        ' The text is a topic title, optionally followed by a tab and a scheme name, as in
        ' "Second" & vbTab & "Olive".
        File.WriteAllText(Path.Combine(Folder, "bcmtopic"), Text)
    End Sub

    Private Sub Start()
        Panel = New frmBCMHelp()
        Panel.Show()
        ' Pumping messages once lets the panel finish showing before any assertion reads its
        ' state.
        Application.DoEvents()
    End Sub

    Private Shared Function PageUrl(ByVal Page As String) As String
        ' Expected LocationURL for a page inside BCMHelp.chm beside the program.
        Return "mk:@MSITStore:" & Application.StartupPath & "\BCMHelp.chm::/" & Page
    End Function

    Private Sub WaitForPage(ByVal Page As String)
        Dim Waited As Stopwatch = Stopwatch.StartNew()
        ' This polls for up to ten seconds, pumping messages so the panel can react to the file
        ' change; on timeout the loop just ends and the caller's assertion reports the failure.
        Do While Panel.AxWebBrowser.LocationURL <> PageUrl(Page) And Waited.ElapsedMilliseconds < 10000
            Application.DoEvents()
        Loop
    End Sub

    ' The colour that Paint gives the tab under the header in the panel's scheme.
    Private Function TabColor() As Integer
        Using Picture As New Bitmap(Panel.Width, Panel.Height)
            Panel.DrawToBitmap(Picture, New Rectangle(0, 0, Panel.Width, Panel.Height))
            ' The pixel comes from a rendering of the whole panel and is compared as an ARGB
            ' integer.
            Return Picture.GetPixel(1, 33).ToArgb()
        End Using
    End Function

    Private Shared Sub Raise(ByVal Control As Control, ByVal Name As String, ByVal Args As EventArgs)
        ' Reflection finds the protected On... method on the control's own type and calls it,
        ' raising the event as a user action would.
        Control.GetType().GetMethod(Name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Control, New Object() {Args})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Every test calls Start, so Panel is set here; the panel is disposed before its folder is
        ' deleted.
        Panel.Dispose()
        Directory.Delete(Folder, True)
    End Sub

    <Fact>
    Public Sub TheStartBuildsTheTreeFromLevelsOneAndTwoAndStandsNarrowWithoutARequest()
        Start()
        Assert.Equal({"First", "Third, Last"}, Panel.tvwTOC.Nodes.Cast(Of TreeNode).Select(Function(Node) Node.Text))
        Assert.Equal("Second", Panel.tvwTOC.Nodes(0).Nodes.Cast(Of TreeNode).Single().Text)
        Assert.Empty(Panel.tvwTOC.Nodes(0).Nodes(0).Nodes)
        Assert.Equal(200, Panel.Width)
        ' The narrow panel is 200 wide and pinned to the right edge of the primary screen.
        Assert.Equal(Screen.PrimaryScreen.Bounds.Width - 200, Panel.Left)
        Assert.False(Panel.tvwTOC.Visible)
    End Sub

    <Fact>
    Public Sub ARequestShowsItsTopicsPageAndScheme()
        Request("Second" & vbTab & "Olive")
        Start()
        Assert.Equal(PageUrl("second.htm"), Panel.AxWebBrowser.LocationURL)
        Assert.Equal("Second", Panel.tvwTOC.SelectedNode.Text)
        Assert.Equal(400, Panel.Width)
        ' A request that names a scheme changes the colour that TabColor reads.
        Assert.Equal(Color.FromArgb(255, 115, 135, 80).ToArgb(), TabColor())
    End Sub

    <Fact>
    Public Sub WritingTheRequestWhileThePanelRunsShowsTheNewTopic()
        Start()
        Request("Third, Last")
        WaitForPage("third.htm")
        Assert.Equal(PageUrl("third.htm"), Panel.AxWebBrowser.LocationURL)
        Assert.True(Panel.tvwTOC.Visible)
    End Sub

    <Fact>
    Public Sub ARequestMovedOntoTheRequestFileWhileThePanelRunsShowsItsTopic()
        Request("First")
        Start()
        ' Replace renames the file onto the request file; Mono's Move links and unlinks instead.
        File.WriteAllText(Path.Combine(Folder, "staging"), "Second")
        File.Replace(Path.Combine(Folder, "staging"), Path.Combine(Folder, "bcmtopic"), Nothing)
        ' The request changes by rename rather than by writing, and the test must still see the
        ' new topic.
        WaitForPage("second.htm")
        Assert.Equal(PageUrl("second.htm"), Panel.AxWebBrowser.LocationURL)
        Assert.Equal("Second", Panel.tvwTOC.SelectedNode.Text)
    End Sub

    <Fact>
    Public Sub ARepaintLetsGoOfTheImagesThatItReplaces()
        Start()
        Dim Shown As Image = Panel.pbLeft.Image
        Panel.Refresh()
        Assert.NotSame(Shown, Panel.pbLeft.Image)
        ' Reading Width on a disposed GDI+ image throws ArgumentException, so this proves the old
        ' image was disposed.
        Assert.Throws(Of ArgumentException)(Function() Shown.Width)
    End Sub

    <Fact>
    Public Sub SelectingANodeShowsItsPage()
        Request("First")
        Start()
        ' Nodes(0).Nodes(0) is "Second"; setting SelectedNode alone must navigate.
        Panel.tvwTOC.SelectedNode = Panel.tvwTOC.Nodes(0).Nodes(0)
        Assert.Equal(PageUrl("second.htm"), Panel.AxWebBrowser.LocationURL)
    End Sub

    <Fact>
    Public Sub TheContentsLinkAndTheArrowsWidenAndNarrowThePanel()
        Start()
        Raise(Panel.lblTableofContents, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Panel.lblTableofContents.Links(0)))
        Assert.Equal({400, Screen.PrimaryScreen.Bounds.Width - 400}, {Panel.Width, Panel.Left})
        Assert.True(Panel.pbLeft.Visible And Panel.pnlBrowser.Visible And Not Panel.pbRight.Visible)
        Raise(Panel.pbLeft, "OnClick", EventArgs.Empty)
        Assert.Equal(200, Panel.Width)
        Assert.True(Panel.pbRight.Visible And Not Panel.pnlBrowser.Visible)
        Raise(Panel.pbRight, "OnClick", EventArgs.Empty)
        Assert.Equal(400, Panel.Width)
    End Sub

    <Fact>
    Public Sub ATitleThatIsNotInTheContentsChangesNothing()
        Request("Second")
        Start()
        Request("Nowhere" & vbTab & "Silver")
        ' Calling the handler directly, with Nothing for both arguments, runs the reread at once
        ' instead of waiting for the watcher.
        Panel.FileSystemWatcher_Changed(Nothing, Nothing)
        Assert.Equal(PageUrl("second.htm"), Panel.AxWebBrowser.LocationURL)
        Assert.Equal(400, Panel.Width)
        ' This is the colour from the first request, which named no scheme, so the unknown title's
        ' "Silver" was ignored.
        Assert.Equal(Color.FromArgb(255, 84, 126, 200).ToArgb(), TabColor())
    End Sub
End Class
