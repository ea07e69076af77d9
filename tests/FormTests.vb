''' <summary>
''' Drives the forms as the program joins them (My.Forms), on a desktop folder and a working folder
''' made for each test.
''' </summary>
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own random folder under the temp path, so files from one test never reach
    ''' another.
    ''' </summary>
    ReadOnly root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ReadOnly desk As String = Path.Combine(root, "Desktop")
    ReadOnly hidden As String = Path.Combine(root, "IHicons")

    ''' <summary>
    ''' Seeds three desktop files; the tests expect "Icon Hider.exe" never to be listed, leaving
    ''' a.txt and data.bin (2500 bytes) as the visible items.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(desk)
        Directory.CreateDirectory(hidden)
        File.WriteAllText(Path.Combine(desk, "a.txt"), "a")
        File.WriteAllBytes(Path.Combine(desk, "data.bin"), New Byte(2499) {})
        File.WriteAllText(Path.Combine(desk, "Icon Hider.exe"), "x")
        File.WriteAllText(Path.Combine(hidden, "c.txt"), "c")
        ' Points the forms' desktop lookup at desk; this is process-wide, like the working
        ' directory set next.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", desk)
        Directory.SetCurrentDirectory(root)
    End Sub

    ''' <summary>
    ''' Disposing every open form makes My.Forms build fresh default instances in the next test, and
    ''' the working directory leaves root before root is deleted.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the collection first, because disposing a form removes it from OpenForms
        ' during the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(root, True)
    End Sub

    ''' <summary>
    ''' After a form is disposed, MyProject.Forms hands back a new instance, so this always shows a
    ''' live main window.
    ''' </summary>
    Private Function Shown() As Icon_Hider.frmMain
        MyProject.Forms.frmMain.Show()
        Return MyProject.Forms.frmMain
    End Function

    ''' <summary>
    ''' Sorting makes the checks independent of the list box's own order.
    ''' </summary>
    Private Function Listed(ByVal main As Icon_Hider.frmMain) As String()
        Return main.lstIcons.Items.Cast(Of String).OrderBy(Function(s) s).ToArray()
    End Function

    <Fact> Public Sub StartListsDesktopButItselfAndLoadsHiddenIcons()
        ' Removing the folder checks that loading the main window creates it again.
        Directory.Delete(hidden, True)
        Assert.Equal({"a.txt", "data.bin"}, Listed(Shown()))
        Assert.True(Directory.Exists(hidden))
        File.WriteAllText(Path.Combine(hidden, "c.txt"), "c")
        ' Reloading the main window is what loads c.txt into frmIcons.ImageList1, keyed by file
        ' name.
        MyProject.Forms.frmMain.Dispose()
        Shown()
        Assert.True(MyProject.Forms.frmIcons.ImageList1.Images.ContainsKey("c.txt"))
    End Sub

    <Fact> Public Sub ItemInfoShowsAndClearedSelectionEmptiesIt()
        ' big.iso is over 2 GB, and another program holds it open for writing.
        Using held As New FileStream(Path.Combine(desk, "big.iso"), FileMode.Create, FileAccess.Write, FileShare.Read)
            held.SetLength(3000000000L)
            Dim main = Shown()
            main.lstIcons.SelectedItem = "data.bin"
            ' Expected label: name without extension, blank line, size in kb, blank line, last
            ' access time.
            Assert.Equal("data" & vbNewLine & vbNewLine & "2 kb" & vbNewLine & vbNewLine & File.GetLastAccessTime(Path.Combine(desk, "data.bin")), main.lblInfo.Text)
            Assert.NotNull(main.lblInfo.Image)
            main.lstIcons.ClearSelected()
            Assert.Equal("", main.lblInfo.Text)
            ' 3,000,000,000 bytes must read as 3000000 kb, so sizes past the Int32 range are shown
            ' in thousands of bytes.
            main.lstIcons.SelectedItem = "big.iso"
            Assert.Contains(vbNewLine & "3000000 kb" & vbNewLine, main.lblInfo.Text)
        End Using
    End Sub

    <Fact> Public Sub LnkShowsItsTargetsSizeElseItsOwn()
        ' The shortcuts are plain text: filler, then a target path ending in a null character.
        ' gone.lnk is 3600 + 16 + 1 = 3617 bytes long.
        File.WriteAllText(Path.Combine(desk, "tool.lnk"), New String("L"c, 1600) & "C:\Apps\tool.exe" & vbNullChar)
        File.WriteAllText(Path.Combine(desk, "gone.lnk"), New String("L"c, 3600) & "C:\Gone\gone.exe" & vbNullChar)
        Dim main = Shown()
        ' Elsewhere the target, over 2 GB, is held open for writing, and the shortcut for reading.
        Using target As New FileStream(Path.Combine(root, "C:\Apps\tool.exe"), FileMode.Create, FileAccess.Write, FileShare.Read),
              lnk As New FileStream(Path.Combine(desk, "gone.lnk"), FileMode.Open, FileAccess.Read, FileShare.Read)
            target.SetLength(3000000000L)
            main.lstIcons.SelectedItem = "tool.lnk"
            Assert.Contains(vbNewLine & "3000000 kb" & vbNewLine, main.lblInfo.Text)
            main.lstIcons.ClearSelected()
            main.lstIcons.SelectedItem = "gone.lnk"
            ' gone.lnk's target does not exist, so its own 3617 bytes show as 4 kb.
            Assert.Contains(vbNewLine & "4 kb" & vbNewLine, main.lblInfo.Text)
        End Using
    End Sub

    <Fact> Public Sub SelectAllSelectsEveryItem()
        Dim main = Shown()
        main.btnSelectAll.PerformClick()
        ' Two items, because the program's own exe is left out of the list.
        Assert.Equal(2, main.lstIcons.SelectedItems.Count)
    End Sub

    <Fact> Public Sub HideMovesSelectedAndSkipsANameAlreadyHidden()
        ' A hidden a.txt already exists, so hiding must leave the desktop a.txt in place and still
        ' listed.
        File.WriteAllText(Path.Combine(hidden, "a.txt"), "older")
        Dim main = Shown()
        main.btnSelectAll.PerformClick()
        main.btnHide.PerformClick()
        Assert.True(File.Exists(Path.Combine(hidden, "data.bin")))
        Assert.Equal("a", File.ReadAllText(Path.Combine(desk, "a.txt")))
        Assert.Equal({"a.txt"}, Listed(main))
    End Sub

    <Fact> Public Sub RestoreAllBringsBackEveryHiddenFileNotOnTheDesktop()
        File.WriteAllText(Path.Combine(hidden, "a.txt"), "older")
        Dim main = Shown()
        main.btnRestore.PerformClick()
        ' c.txt comes back, but a.txt stays hidden because the desktop already has that name.
        Assert.Equal({Path.Combine("IHicons", "a.txt")}, Directory.GetFiles("IHicons"))
        Assert.Equal("a", File.ReadAllText(Path.Combine(desk, "a.txt")))
        Assert.Equal({"a.txt", "c.txt", "data.bin"}, Listed(main))
    End Sub

    <Fact> Public Sub IconViewListsHiddenFilesAndHidesMainWindow()
        Dim main = Shown()
        main.btnHiddenIcons.PerformClick()
        Dim icons = MyProject.Forms.frmIcons
        Assert.False(main.Visible)
        ' The panel sits almost off screen, with its right edge 16 pixels past the primary
        ' screen's left edge.
        Assert.Equal(Screen.PrimaryScreen.Bounds.Left + 16, icons.Right)
        Assert.Equal("c.txt", icons.Explorer.Items.Cast(Of ListViewItem).Single().Text)
    End Sub

    <Fact> Public Sub PanelSlidesOutAndBackIn()
        Shown().btnHiddenIcons.PerformClick()
        Dim icons = MyProject.Forms.frmIcons
        ' btnHide toggles: the first click slides the panel fully in view, and the second pushes
        ' it back.
        icons.btnHide.PerformClick()
        Assert.Equal(Screen.PrimaryScreen.Bounds.Left, icons.Left)
        icons.btnHide.PerformClick()
        Assert.Equal(Screen.PrimaryScreen.Bounds.Left + 16, icons.Right)
    End Sub

    <Fact> Public Sub OpeningAHiddenItemCallsTheOpenerAndSlidesIn()
        ' The fake opener writes its argument to a temp file and then renames it, so the polling
        ' below never reads a half-written file.
        File.WriteAllText(Path.Combine(root, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > opened.tmp && mv opened.tmp opened" & vbLf)
        Process.Start("chmod", "+x xdg-open").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", root & ":" & Environment.GetEnvironmentVariable("PATH"))
        Shown().btnHiddenIcons.PerformClick()
        Dim icons = MyProject.Forms.frmIcons
        icons.btnHide.PerformClick()
        icons.Explorer.Items(0).Selected = True
        ' OnItemActivate is protected, so reflection raises the ItemActivate event as a
        ' double-click would.
        GetType(ListView).GetMethod("OnItemActivate", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(icons.Explorer, {EventArgs.Empty})
        Assert.Equal(Screen.PrimaryScreen.Bounds.Left + 16, icons.Right)
        ' The opener runs as a separate process; this waits up to about 5 seconds (50 × 100 ms)
        ' for its output.
        For i = 1 To 50
            If File.Exists("opened") Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal("IHicons/c.txt" & vbLf, File.ReadAllText("opened"))
    End Sub

    <Fact> Public Sub LeavingIconViewShowsMainWindowAgain()
        Dim main = Shown()
        main.btnHiddenIcons.PerformClick()
        MyProject.Forms.frmIcons.btnClose.PerformClick()
        Assert.True(main.Visible)
        Assert.False(MyProject.Forms.frmIcons.Visible)
    End Sub

    <Fact> Public Sub HelpShowsTheTextOfEachTopic()
        Shown().btnHelp.PerformClick()
        Dim help = MyProject.Forms.frmHelp
        Dim seen As New List(Of String)
        ' Every topic must start with a newline and differ from all earlier topics.
        For Each topic In {"EE", "SR", "FT", "IFS", "Problems", "RI", "AHI", "HI", "SI", "HowTo", "Info", "Purpose"}
            help.MainMenu.SelectedNode = help.MainMenu.Nodes.Find(topic, True).Single()
            Assert.StartsWith(vbNewLine, help.txtInfo.Text)
            Assert.DoesNotContain(help.txtInfo.Text, seen)
            seen.Add(help.txtInfo.Text)
        Next
    End Sub

    <Fact> Public Sub CloseEndsTheMainWindow()
        Dim main = Shown()
        main.btnClose.PerformClick()
        ' Closing the main window disposes it rather than only hiding it.
        Assert.True(main.IsDisposed)
    End Sub
End Class
