''' <summary>
''' Tests the file manager form on a folder made per test instance under the temp path: the
''' constructor fills root with sub, an 11-byte a.txt and a 3000-byte b.dat and shows a new Form1,
''' and Dispose disposes the form and deletes the folder. Reach walks the tree view from the desktop
''' node through My Computer and the drive along each path segment, then selects the folder so that
''' the list view shows its contents. SelectOnly sets which rows are selected before a menu command
''' runs, Listed reads name, size and type back from the list, and WithModal gathers the message
''' boxes a command raises. One test switches the effective user to uid 65534 through libc seteuid
''' so that a chmod 000 folder is unreadable even to a root run, and restores uid 0 in Finally.
''' </summary>
Public Class ResourcesManagerTests
    Implements IDisposable

    ' A folder of my own: a subfolder and two files.
    Private ReadOnly root As String = Path.Combine(Path.GetTempPath(), "rm" & Guid.NewGuid().ToString("N").Substring(0, 8))
    ''' <summary>
    ''' Each test gets its own form, shown in the constructor and disposed in Dispose.
    ''' </summary>
    Private ReadOnly form As New ResourcesManager.Form1

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(root, "sub"))
        File.WriteAllText(Path.Combine(root, "a.txt"), "hello world")
        ' 3000 zero bytes, listed with size 3000 and shown in the status bar as 3K.
        File.WriteAllBytes(Path.Combine(root, "b.dat"), New Byte(2999) {})
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.Delete(root, True)
    End Sub

    ' Expands the tree from My Computer through the drive down to the folder, as a user does, and selects it;
    ' again, each level is expanded, collapsed and expanded once more.
    Private Function Reach(ByVal folder As String, Optional ByVal again As Boolean = False) As TreeNode
        ' Nodes(0) is the desktop, and its first child is My Computer.
        Dim node As TreeNode = form.TvResourcesManager.Nodes(0).Nodes(0)
        Open(node, again)
        ' After the expand, the first child is the drive that the absolute path starts from.
        node = node.Nodes(0)
        ' Each segment of the absolute path, for example tmp and then the rm folder, picks the
        ' child whose Text matches; First throws if no child matches.
        For Each name As String In folder.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
            Open(node, again)
            node = node.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = name)
        Next
        ' Selecting the node is what fills the list view in the tests below.
        form.TvResourcesManager.SelectedNode = node
        Return node
    End Function

    Private Sub Open(ByVal node As TreeNode, ByVal again As Boolean)
        node.Expand()
        ' Collapsing and expanding again checks that a second expand does not add children twice.
        If again Then node.Collapse() : node.Expand()
    End Sub

    Private Function Listed() As String
        ' Rows are joined by ";" and their first three columns by "|", for example "a.txt|11|TXT
        ' 文件".
        Return String.Join(";", form.LvResourcesManager.Items.Cast(Of ListViewItem)().Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Take(3).Select(Function(s) s.Text))))
    End Function

    ' The process's effective user, so that a folder with no rights is closed to the test as to any user.
    <Runtime.InteropServices.DllImport("libc")>
    Private Shared Function seteuid(ByVal uid As Integer) As Integer
    End Function

    Private Sub SelectOnly(ParamArray names As String())
        For Each item As ListViewItem In form.LvResourcesManager.Items
            ' Every row not named is deselected, so a call with no names clears the selection.
            item.Selected = names.Contains(item.Text)
        Next
    End Sub

    <Fact>
    Public Sub SelectingAFolderReachedThroughTheDriveListsItsFoldersThenFiles()
        Reach(root)
        ' Folders come first with a blank size, then files with their byte size and a type taken
        ' from the upper-cased extension.
        Assert.Equal("sub| |文件夹;a.txt|11|TXT 文件;b.dat|3000|DAT 文件", Listed())
        ' Tags use "/" followed by the path segments joined with backslashes: /tmp/x/sub becomes
        ' /\tmp\x\sub.
        Assert.Equal("/\" & String.Join("\", root.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)) & "\sub", form.LvResourcesManager.Items(0).Tag)
    End Sub

    <Fact>
    Public Sub ANodeExpandedAgainListsEachChildFolderOnce()
        Dim folder As TreeNode = Reach(root, True)
        ' After expand, collapse and expand, root appears once under its parent and still has only
        ' sub below it.
        Assert.Equal(1, folder.Parent.Nodes.Cast(Of TreeNode)().Count(Function(n) n.Text = folder.Text))
        Assert.Equal("sub", String.Join(";", folder.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text)))
    End Sub

    <Fact>
    Public Sub TheListAndTreeFitBetweenToolbarAndStatusBar()
        ' The list view must end above the status bar and inside the client width, and the tree
        ' must end at the same height.
        Assert.True(form.LvResourcesManager.Bottom <= form.StbResourcesManager.Top AndAlso form.LvResourcesManager.Right <= form.ClientSize.Width)
        Assert.Equal(form.LvResourcesManager.Bottom, form.TvResourcesManager.Bottom)
    End Sub

    <Fact>
    Public Sub AFolderTheUserMayNotReadIsShownButNotOpened()
        Directory.CreateDirectory(Path.Combine(root, "locked/in"))
        ' chmod 000 removes every permission bit, which root would ignore; hence the switch to uid
        ' 65534 below.
        Diagnostics.Process.Start("chmod", "000 " & Path.Combine(root, "locked")).WaitForExit()
        seteuid(65534)
        Try
            Dim folder As TreeNode = Reach(root)
            folder.Expand()
            Assert.Equal("locked;sub", String.Join(";", folder.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text)))
            ' The locked folder is listed in the tree, but it has no child nodes because it cannot
            ' be read.
            Assert.Empty(folder.Nodes(0).Nodes)
            SelectOnly("locked")
            ' Invoking OnClick raises the list's Click, which updates the status bar from the
            ' selected row.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.LvResourcesManager, {EventArgs.Empty})
            Assert.Equal("类型：文件夹", form.StbResourcesManager.Panels(1).Text)
            ' Selecting the locked node gives one box starting 无法访问locked, and the list keeps
            ' showing root's rows.
            Assert.StartsWith("无法访问locked", WithModal(Sub() form.TvResourcesManager.SelectedNode = folder.Nodes(0)).Single())
            Assert.StartsWith("locked| |文件夹;sub", Listed())
        Finally
            ' Switching back to uid 0 works because the real uid is still 0; the other tests and
            ' the folder deletion need it.
            seteuid(0)
        End Try
    End Sub

    <Fact>
    Public Sub SelectingTheDesktopAfterAFolderListsMyComputerAlone()
        Reach(root)
        form.TvResourcesManager.SelectedNode = form.TvResourcesManager.Nodes(0)
        Assert.Equal("我的电脑", Listed())
    End Sub

    <Fact>
    Public Sub NewFolderAndTextDocumentAreMadeInTheSelectedFolderAndListed()
        Reach(root)
        ' MenuItem6 makes 新建文件夹 and MenuItem21 makes an empty 新建文本文档.txt in the selected folder.
        form.MenuItem6.PerformClick()
        form.MenuItem21.PerformClick()
        Assert.True(Directory.Exists(Path.Combine(root, "新建文件夹")))
        Assert.Equal(0, New FileInfo(Path.Combine(root, "新建文本文档.txt")).Length)
        ' The new text file is listed without its extension and with a blank size.
        Assert.EndsWith(";新建文件夹| |文件夹;新建文本文档| |TXT 文件", Listed())
        ' Made again, both are kept as they are.
        File.WriteAllText(Path.Combine(root, "新建文本文档.txt"), "kept")
        ' With both names taken, each command brings a box starting 请检查对象是否正确.
        Assert.StartsWith("请检查对象是否正确", WithModal(AddressOf form.MenuItem6.PerformClick).Single())
        Assert.StartsWith("请检查对象是否正确", WithModal(AddressOf form.MenuItem21.PerformClick).Single())
        Assert.Equal("kept", File.ReadAllText(Path.Combine(root, "新建文本文档.txt")))
    End Sub

    <Fact>
    Public Sub CopyAndPasteCopiesFilesAndFoldersAndPastingOntoAnExistingNameGivesTheMessage()
        Dim folder As TreeNode = Reach(root)
        Directory.CreateDirectory(Path.Combine(root, "c/d"))
        Directory.CreateDirectory(Path.Combine(root, "v1.0"))
        File.WriteAllText(Path.Combine(root, "README"), "")
        ' Clearing the selection first makes reselecting root a change, so the list is refilled
        ' with the new c, v1.0 and README.
        form.TvResourcesManager.SelectedNode = Nothing
        form.TvResourcesManager.SelectedNode = folder
        ' A folder name with a dot and a file without an extension are included in the copy along
        ' with a normal file and a nested folder.
        SelectOnly("a.txt", "c", "v1.0", "README")
        form.MenuItem9.PerformClick()
        form.TvResourcesManager.SelectedNode = folder.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "sub")
        ' Pasting into sub brings no box; folders are copied with their subfolders and the
        ' originals stay.
        Assert.Empty(WithModal(AddressOf form.MenuItem11.PerformClick))
        Assert.Equal("hello world", File.ReadAllText(Path.Combine(root, "sub/a.txt")))
        Assert.True(File.Exists(Path.Combine(root, "a.txt")))
        Assert.True(Directory.Exists(Path.Combine(root, "sub/c/d")) AndAlso Directory.Exists(Path.Combine(root, "c")))
        Assert.True(Directory.Exists(Path.Combine(root, "sub/v1.0")) AndAlso File.Exists(Path.Combine(root, "sub/README")))
        ' Pasting onto names that now exist brings a box starting with 请检查对象是否正确, a CR and 或者：.
        Assert.StartsWith("请检查对象是否正确" & vbCr & "或者：", WithModal(AddressOf form.MenuItem11.PerformClick).Single())
    End Sub

    <Fact>
    Public Sub CutAndPasteMovesFilesAndFolders()
        Dim folder As TreeNode = Reach(root)
        SelectOnly("sub", "b.dat")
        Directory.CreateDirectory(Path.Combine(root, "to"))
        ' Cut removes sub and b.dat from the list at once, leaving a.txt.
        form.MenuItem10.PerformClick()
        Assert.Equal("a.txt|11|TXT 文件", Listed())
        ' The tree was filled before "to" existed, so its node is added by hand, with the tag
        ' built in the form's own style.
        Dim target As New TreeNode("to") With {.Tag = folder.Tag & "\to"}
        folder.Nodes.Add(target)
        form.TvResourcesManager.SelectedNode = target
        ' The paste moves the items: they appear under to and are gone from root.
        form.MenuItem11.PerformClick()
        Assert.Equal(3000, New FileInfo(Path.Combine(root, "to/b.dat")).Length)
        Assert.True(Directory.Exists(Path.Combine(root, "to/sub")))
        Assert.False(File.Exists(Path.Combine(root, "b.dat")) OrElse Directory.Exists(Path.Combine(root, "sub")))
        ' A copy after the cut copies again.
        form.TvResourcesManager.SelectedNode = folder
        SelectOnly("a.txt")
        form.MenuItem9.PerformClick()
        form.TvResourcesManager.SelectedNode = target
        form.MenuItem11.PerformClick()
        Assert.True(File.Exists(Path.Combine(root, "to/a.txt")) AndAlso File.Exists(Path.Combine(root, "a.txt")))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedFilesAndFoldersAndAsksForASelectionFirst()
        Reach(root)
        ' With no row selected, delete asks for a selection and removes nothing.
        Assert.Equal("请选择要删除的对象", WithModal(AddressOf form.MenuItem12.PerformClick).Single())
        SelectOnly("sub", "a.txt")
        form.MenuItem12.PerformClick()
        Assert.False(Directory.Exists(Path.Combine(root, "sub")) OrElse File.Exists(Path.Combine(root, "a.txt")))
        Assert.Equal("b.dat|3000|DAT 文件", Listed())
        ' The deleted folder also disappears from the selected tree node.
        Assert.Empty(form.TvResourcesManager.SelectedNode.Nodes)
    End Sub

    <Fact>
    Public Sub ClickingAnItemShowsItsSizeAndKindInTheStatusBar()
        Reach(root)
        Dim click As Reflection.MethodInfo = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        SelectOnly("b.dat")
        click.Invoke(form.LvResourcesManager, {EventArgs.Empty})
        ' 3000 bytes are shown as 大小：3K.
        Assert.Equal("大小：3K", form.StbResourcesManager.Panels(0).Text)
        Assert.Equal("类型：文件", form.StbResourcesManager.Panels(1).Text)
        SelectOnly("sub")
        click.Invoke(form.LvResourcesManager, {EventArgs.Empty})
        Assert.Equal("类型：文件夹", form.StbResourcesManager.Panels(1).Text)
        ' A ctrl-click that leaves no row selected changes nothing.
        SelectOnly()
        click.Invoke(form.LvResourcesManager, {EventArgs.Empty})
        Assert.Equal("类型：文件夹", form.StbResourcesManager.Panels(1).Text)
    End Sub

    <Fact>
    Public Sub OpeningRunsProgramsAndTextFilesWithNotepadAndRefusesOtherTypes()
        Reach(root)
        Dim bin As String = Path.Combine(root, "bin")
        Directory.CreateDirectory(bin)
        File.WriteAllText(Path.Combine(bin, "notepad"), "#!/bin/sh" & vbLf & "echo ""$1"" > " & root & "/notepad.out" & vbLf)
        ' run.exe is a shell script; opening it runs the file itself, which writes "ran".
        File.WriteAllText(Path.Combine(root, "run.exe"), "#!/bin/sh" & vbLf & "echo ran > " & root & "/run.out" & vbLf)
        File.WriteAllText(Path.Combine(root, "a.xyz"), "")
        For Each script As String In {Path.Combine(bin, "notepad"), Path.Combine(root, "run.exe")}
            Diagnostics.Process.Start("chmod", "+x " & script).WaitForExit()
        Next
        ' bin goes first on PATH so that this notepad is found before any other.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        ' Reselecting refreshes the list so the new files appear.
        form.TvResourcesManager.SelectedNode = Nothing
        Reach(root)
        SelectOnly("run.exe", "a.txt")
        ' MenuItem2 opens each selected row: run.exe is run, and a.txt is handed to notepad.
        form.MenuItem2.PerformClick()
        SelectOnly("a.xyz")
        ' An .xyz file is refused with 文件类型不对.
        Assert.Equal("文件类型不对", WithModal(AddressOf form.MenuItem2.PerformClick).Single())
        ' The started processes run on their own, so the test waits up to 5 seconds (50 × 100 ms)
        ' for both outputs.
        For wait As Integer = 1 To 50
            If File.Exists(Path.Combine(root, "run.out")) AndAlso File.Exists(Path.Combine(root, "notepad.out")) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal("ran" & vbLf, File.ReadAllText(Path.Combine(root, "run.out")))
        ' Notepad received the real path of a.txt with "/" separators, not the backslash form used
        ' in the tag.
        Assert.Equal("/" & String.Join("/", root.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)) & "/a.txt" & vbLf, File.ReadAllText(Path.Combine(root, "notepad.out")))
    End Sub

End Class
