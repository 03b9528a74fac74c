''' <summary>
''' A two-pane file browser built on the Scripting FileSystemObject: a tree on the left holds the
''' desktop, My Computer, the drives and their folders, and a list on the right shows the selected
''' folder's subfolders and files. Tree node and list item Tags carry full paths, with "" for the
''' desktop root and "1" for My Computer, and every handler reads them to call fso. Copy and cut
''' store the selected paths in SourcePath along with CutFlag. Paste copies to the selected tree
''' folder and, for a cut, deletes the source and adds the results to both views. Dragging the
''' border between the panes updates m_sngtvWidth, and PlayOut lays both controls out from it.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Sets the tree to one third of the form's width before Load runs, because PlayOut reads
    ''' m_sngtvWidth on load.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
        m_sngtvWidth = Me.Width / 3
    End Sub

#Region "定义局部变量"
    ''' <summary>
    ''' True while the cursor is in the splitter zone. Both MouseMove handlers set it and clear it.
    ''' </summary>
    Dim m_bMove As Boolean = False
    ''' <summary>
    ''' Width of the tree in pixels. MoveSplitter changes it and PlayOut applies it.
    ''' </summary>
    Dim m_sngtvWidth As Single
    ''' <summary>
    ''' A single FileSystemObject that every handler shares.
    ''' </summary>
    Public fso As Scripting.FileSystemObject = New Scripting.FileSystemObjectClass
    ''' <summary>
    ''' These fields and nd are reused as For Each loop variables by many handlers, so after a
    ''' handler runs they hold whatever its last iteration left in them.
    ''' </summary>
    Public drvs As Scripting.Drives
    Public drv As Scripting.Drive
    Public fldr As Scripting.Folder
    Public fldrs As Scripting.Folders
    Public fl As Scripting.File
    Public fls As Scripting.Files
    Public nd As TreeNode
    Dim litem As ListViewItem
    ''' <summary>
    ''' Filled by copy or cut and read by paste. It is Nothing until one of them has run with a
    ''' selection.
    ''' </summary>
    Public SourcePath() As String
    Dim DestinePath As String
    ''' <summary>
    ''' Set by cut and cleared by copy. It tells paste whether to delete each source after copying
    ''' it.
    ''' </summary>
    Public CutFlag As Boolean = False
    Dim MyDriver As String() = Nothing
    Dim i As Integer
    Dim myNode As TreeNode
    ''' <summary>
    ''' WinExec from kernel32, where nCmdShow 1 shows the started window normally. Its return value
    ''' is never checked.
    ''' </summary>
    Private Declare Function WinExec Lib "kernel32" (ByVal lpCmdLine As String, ByVal nCmdShow As Integer) As Integer
#End Region
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        PlayOut()
        ReadDir()
        ' Each column gets a quarter of the list width by integer division. For example, a list
        ' 600 wide gives four columns of 150.
        LvResourcesManager.Columns.Add("名称", LvResourcesManager.Width \ 4, HorizontalAlignment.Left)
        LvResourcesManager.Columns.Add("大小", LvResourcesManager.Width \ 4, HorizontalAlignment.Left)
        LvResourcesManager.Columns.Add("类型", LvResourcesManager.Width \ 4, HorizontalAlignment.Left)
        LvResourcesManager.Columns.Add("最近修改日期", LvResourcesManager.Width \ 4, HorizontalAlignment.Left)
    End Sub
#Region "定义过程区域"
#Region "无返回值"
    ''' <summary>
    ''' 初始设置
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PlayOut()
        ' While the form is minimized its client area is empty and the height below would come out
        ' negative, so layout is skipped.
        If Me.WindowState <> FormWindowState.Minimized Then

            TvResourcesManager.Left = 0

            Dim sglTheHeight As Single
            ' Height runs from the toolbar bottom to the client area's bottom, less the status bar
            ' only while it is visible.
            sglTheHeight = Me.ClientSize.Height - TBResourcesManager.Bottom
            If StbResourcesManager.Visible = True Then
                sglTheHeight -= StbResourcesManager.Height
            End If

            ' The tree starts right under the toolbar, and the list copies its Top and Height so
            ' the two panes stay aligned.
            TvResourcesManager.Top = TBResourcesManager.Top + TBResourcesManager.Height
            TvResourcesManager.Height = sglTheHeight
            TvResourcesManager.Width = m_sngtvWidth

            LvResourcesManager.Top = TvResourcesManager.Top
            ' The tree's Left is 0, so the list begins where the tree ends. For example, a client
            ' width of 900 and a tree of 300 give the list Left 300 and Width 600.
            LvResourcesManager.Left = TvResourcesManager.Width
            LvResourcesManager.Height = TvResourcesManager.Height
            LvResourcesManager.Width = Me.ClientSize.Width - TvResourcesManager.Width
        End If
    End Sub
    Private Sub ReadDir()
        Dim intImageIndex As Integer
        ' The empty Tag marks the desktop root. AfterSelect and BeforeExpand test for it, and
        ' paste refuses it as a target.
        nd = New TreeNode("桌面", 1, 1)
        nd.Tag = ""
        TvResourcesManager.Nodes.Add(nd)

        nd = New TreeNode("我的电脑", 5, 5)
        ' Tag "1" marks My Computer. BeforeExpand fills the drive nodes when this node expands.
        nd.Tag = "1"
        TvResourcesManager.Nodes(0).Nodes.Add(nd)
        ''将磁盘信息显示到树形视图
        drvs = fso.Drives
        Dim intCount As Integer = 0
        ' Drive nodes are added in fso.Drives order, and intCount tracks the index of the node
        ' just added so its Tag can be set. BeforeExpand relies on that same order to match drive
        ' i with child i.
        For Each drv In drvs

            ' A drive type not listed here keeps the image index from the previous drive, or 0 for
            ' the first one.
            Select Case drv.DriveType
                Case Scripting.DriveTypeConst.CDRom
                    intImageIndex = 6

                Case Scripting.DriveTypeConst.RamDisk
                    intImageIndex = 3
                Case Scripting.DriveTypeConst.Removable
                    intImageIndex = 9

                Case Scripting.DriveTypeConst.Remote
                    intImageIndex = 7
                Case Scripting.DriveTypeConst.Fixed
                    intImageIndex = 3

            End Select

            ' Fixed drives show their volume name and path, for example "System (C:)". Other drive
            ' types show only the path.
            If drv.DriveType = Scripting.DriveTypeConst.Fixed Then
                nd = New TreeNode(drv.VolumeName & " (" & drv.Path & ")", intImageIndex, intImageIndex)
                TvResourcesManager.Nodes(0).Nodes(0).Nodes.Add(nd)
            Else
                nd = New TreeNode(drv.Path, intImageIndex, intImageIndex)
                TvResourcesManager.Nodes(0).Nodes(0).Nodes.Add(New TreeNode(drv.Path, intImageIndex, intImageIndex))
            End If
            ' Drive.Path has no trailing backslash, such as "C:". That is why child Tags are built
            ' as Tag + "\" + name, giving "C:\Windows".
            TvResourcesManager.Nodes(0).Nodes(0).Nodes(intCount).Tag = drv.Path
            intCount += 1
        Next

    End Sub

    ''' <summary>
    ''' Runs before a node expands. For My Computer it fills empty drive nodes with their root folders;
    ''' for a folder node it adds the subfolders of each empty child so it shows an expand button, once.
    ''' </summary>
    Private Sub TvResourcesManager_BeforeExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TvResourcesManager.BeforeExpand

        ' The drives are enumerated again and intIndex walks them, so this relies on fso.Drives
        ' returning the same drives in the same order as when ReadDir built the nodes.
        drvs = fso.Drives
        Dim intIndex As Integer = 0
        If e.Node.Tag = "1" Then
            For Each drv In drvs
                ' Removable drives are never filled here. The Count = 0 test fills each drive node
                ' only the first time My Computer expands.
                If drv.DriveType <> Scripting.DriveTypeConst.Removable And TvResourcesManager.Nodes(0).Nodes(0).Nodes(intIndex).Nodes.Count = 0 Then
                    ' A drive that is not ready, such as an empty optical drive, gets the message
                    ' instead of folder nodes.
                    If drv.IsReady Then
                        fldrs = drv.RootFolder.SubFolders
                        Dim intSub As Integer = 0
                        For Each fldr In fldrs
                            nd = New TreeNode(fldr.Name, 0, 2)
                            TvResourcesManager.Nodes(0).Nodes(0).Nodes(intIndex).Nodes.Add(nd)
                            ' The child's Tag is the drive Tag plus the folder name, for example
                            ' "C:" + "\" + "Windows". Later expansions and selections pass this
                            ' path to GetFolder.
                            TvResourcesManager.Nodes(0).Nodes(0).Nodes(intIndex).Nodes(intSub).Tag = TvResourcesManager.Nodes(0).Nodes(0).Nodes(intIndex).Tag + "\" + fldr.Name
                            intSub += 1
                        Next
                    Else
                        MsgBox("      无法访问驱动器" & drv.Path & vbLf & "        设备未找到", MsgBoxStyle.OKCancel, "提示")
                    End If

                End If
                intIndex += 1
            Next
        End If
        If e.Node.Tag <> "" And e.Node.Tag <> "1" Then
            Dim intCount As Integer = 0
            ' intCount indexes the same child that nd iterates over, so e.Node.Nodes(intCount) is
            ' the current child.
            For Each nd In e.Node.Nodes
                ' Each child node's Tag must be a full path for GetFolder. A child that cannot be
                ' read, such as a protected system folder, gets no subfolder nodes.
                Try
                    fldrs = fso.GetFolder(e.Node.Nodes(intCount).Tag).SubFolders
                    Dim intIndexs As Integer = 0
                    If fldrs.Count <> 0 And e.Node.Nodes(intCount).Nodes.Count = 0 Then
                        For Each fldr In fldrs
                            nd = New TreeNode(fldr.Name, 0, 2)
                            e.Node.Nodes(intCount).Nodes.Add(nd)
                            e.Node.Nodes(intCount).Nodes(intIndexs).Tag = e.Node.Nodes(intCount).Tag + "\" + fldr.Name
                            intIndexs += 1
                        Next
                    End If
                Catch
                End Try
                intCount += 1

            Next
        End If

    End Sub

    ''' <summary>
    ''' Lists a folder's subfolders first (image 0) and then its files (image 8). Each row's Tag
    ''' holds its full path, which open, copy, cut, delete and the status bar all read. Selecting My
    ''' Computer (Tag "1") changes nothing, so the list keeps its previous contents.
    ''' </summary>
    Private Sub TvResourcesManager_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TvResourcesManager.AfterSelect

        ' The desktop row lists the My Computer text alone, without a Tag.
        If e.Node.Tag = "" Then
            LvResourcesManager.Items.Clear()
            ' The desktop's only child, Nodes(0), is My Computer, shown with image 5.
            LvResourcesManager.Items.Add(e.Node.Nodes(0).Text, 5)
        End If
        If e.Node.Tag <> "" And e.Node.Tag <> "1" Then

            ' GetFolder runs before Clear, so for a folder that cannot be read the message shows
            ' and the current list stays.
            Try
                fldrs = fso.GetFolder(e.Node.Tag).SubFolders
            Catch
                MsgBox("无法访问" & e.Node.Text & vbLf & Err.Description, MsgBoxStyle.Exclamation, "提示")
                Exit Sub
            End Try
            LvResourcesManager.Items.Clear()

            ' Files is read from a second GetFolder call on the same path, made after the list is
            ' cleared.
            fls = fso.GetFolder(e.Node.Tag).Files
            If fldrs.Count <> 0 Then
                For Each fldr In fldrs
                    Dim vDate As Date
                    vDate = fldr.DateLastModified
                    litem = New ListViewItem(fldr.Name, 0)
                    litem.Tag = e.Node.Tag + "\" + fldr.Name
                    LvResourcesManager.Items.Add(litem)
                    ' The size column is a space for folders. A folder's size appears only in the
                    ' status bar when its row is clicked.
                    litem.SubItems.Add(" ")
                    litem.SubItems.Add(fldr.Type)
                    ' CStr formats the date with the current culture's short date and time
                    ' pattern.
                    litem.SubItems.Add(CStr(vDate))
                Next
            End If

            If fls.Count <> 0 Then
                For Each fl In fls
                    Dim vDate As Date
                    vDate = fl.DateLastModified
                    litem = New ListViewItem(fl.Name, 8)
                    litem.Tag = e.Node.Tag + "\" + fl.Name
                    LvResourcesManager.Items.Add(litem)
                    ' fl.Size is the byte count, converted to text for the column.
                    litem.SubItems.Add(fl.Size)
                    litem.SubItems.Add(fl.Type)
                    litem.SubItems.Add(CStr(vDate))
                Next
            End If
        End If

    End Sub
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens each selected row by the extension of its Tag path. A row with any other extension
    ''' shows a message, one per such row.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim afterPath As String
        Dim strName As String
        Dim myCommand As String
        For Each litem In LvResourcesManager.SelectedItems
            strName = CType(litem.Tag, String)
            ' The extension is the text after the last "." in lower case, so "Setup.EXE" gives
            ' "exe". A path with no dot gives LastIndexOf -1, so Substring(0) returns the whole
            ' path and the row falls to Case Else.
            afterPath = strName.Substring(strName.LastIndexOf(".") + 1).ToLower()
            Select Case afterPath
                Case "exe"
                    ' The path is wrapped in quotes so a path with spaces reaches WinExec as a
                    ' single argument. Executables and batch files are run directly.
                    myCommand = """" + CType(litem.Tag, String) + """"
                    WinExec(myCommand, 1)
                Case "bat"
                    myCommand = """" + CType(litem.Tag, String) + """"
                    WinExec(myCommand, 1)
                Case "txt"
                    ' Text files open in notepad, which WinExec finds on the system search path.
                    myCommand = "notepad """ + CType(litem.Tag, String) + """"
                    WinExec(myCommand, 1)
                Case "doc"
                    ' Document files are passed to a program at a fixed path.
                    myCommand = "/Program Files/Microsoft Office/Office/winword """ + CType(litem.Tag, String) + """"
                    WinExec(myCommand, 1)
                Case Else
                    MsgBox("文件类型不对")
            End Select
        Next
    End Sub

    ''' <summary>
    ''' The folder is created first, so the tree and list change only when creation succeeds. With
    ''' no node selected, reading the Tag throws inside the Try and the message shows.
    ''' </summary>
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        ' The name is fixed, so a second call in the same folder makes CreateFolder raise because
        ' the folder exists; the message says so and nothing is added.
        Try
            fldr = fso.CreateFolder(CType(TvResourcesManager.SelectedNode.Tag, String) + "\" + "新建文件夹")
        Catch
            MsgBox("请检查对象是否正确" + vbCr + "或者：" + Err.Description, MsgBoxStyle.OKOnly, Nothing)
            Exit Sub
        End Try

        nd = New TreeNode("新建文件夹", 0, 2)
        TvResourcesManager.SelectedNode.Nodes.Add(nd)
        ' LastNode is the node just added, so its Tag becomes the new folder's full path.
        TvResourcesManager.SelectedNode.LastNode.Tag = CType(TvResourcesManager.SelectedNode.Tag, String) + "\" + "新建文件夹"


        litem = New ListViewItem("新建文件夹", 0)
        LvResourcesManager.Items.Add(litem)
        litem.Tag = CType(TvResourcesManager.SelectedNode.Tag, String) + "\" + "新建文件夹"
        litem.SubItems.Add(" ")
        litem.SubItems.Add(fldr.Type)
        litem.SubItems.Add(CStr(fldr.DateLastModified))

    End Sub

    ''' <summary>
    ''' Creates an empty text file in the selected tree folder and adds a row for it.
    ''' </summary>
    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        ' Overwrite is False, so an existing file of this name keeps its content and the message
        ' says it exists. The new file's stream is closed at once.
        Try
            fso.CreateTextFile(CType(TvResourcesManager.SelectedNode.Tag, String) + "\" + "新建文本文档.txt", False).Close()
        Catch
            MsgBox("请检查对象是否正确" + vbCr + "或者：" + Err.Description, MsgBoxStyle.OKOnly, Nothing)
            Exit Sub
        End Try
        ' The file is read back after creation to fill the type and date columns.
        fl = fso.GetFile(CType(TvResourcesManager.SelectedNode.Tag, String) + "\" + "新建文本文档.txt")
        ' The row text leaves out ".txt", but the Tag keeps the full file name for later
        ' operations.
        litem = New ListViewItem("新建文本文档", 8)
        litem.Tag = CType(TvResourcesManager.SelectedNode.Tag, String) + "\" + "新建文本文档.txt"
        LvResourcesManager.Items.Add(litem)
        litem.SubItems.Add(" ")
        litem.SubItems.Add(fl.Type)
        litem.SubItems.Add(CStr(fl.DateLastModified))

    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        ' CutFlag is cleared before the empty check, so even a copy with nothing selected turns an
        ' earlier cut into a copy.
        CutFlag = False
        Dim i As Integer = 0
        Dim iCount As Integer = LvResourcesManager.SelectedItems.Count

        If iCount = 0 Then
            MsgBox("请选择复制对象", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        Else
            ' SourcePath is replaced with an array sized to the selection, so three selected rows
            ' give indexes 0 to 2.
            ReDim SourcePath(0 To iCount - 1)

            For i = 0 To iCount - 1
                SourcePath(i) = CType(LvResourcesManager.SelectedItems(i).Tag, String)
            Next
        End If

    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        '添加标记
        CutFlag = True
        Dim i As Integer = 0
        Dim iCount As Integer = LvResourcesManager.SelectedItems.Count

        If iCount = 0 Then
            MsgBox("请选择剪切对象", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        Else
            ReDim SourcePath(0 To iCount - 1)

            For i = 0 To iCount - 1
                SourcePath(i) = CType(LvResourcesManager.SelectedItems(i).Tag, String)
            Next

            Dim myi As ListViewItem
            For Each myi In LvResourcesManager.SelectedItems
                LvResourcesManager.SelectedItems(0).Remove()
                '删除Tvmanager中的相应节点
                For Each nd In TvResourcesManager.SelectedNode.Nodes
                    If nd.Tag = myi.Tag Then
                        nd.Remove()
                        TvResourcesManager.Refresh()
                    End If
                Next
            Next
            LvResourcesManager.Refresh()
        End If


    End Sub

    ''' <summary>
    ''' If copy or cut has never run, SourcePath is Nothing, so For Each throws and the Catch shows
    ''' the message.
    ''' </summary>
    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        Try
            Dim i As Integer = 0
            If TvResourcesManager.SelectedNode Is Nothing Then
                MsgBox("请选择目标文件夹", MsgBoxStyle.Exclamation, Nothing)
                Exit Sub
            End If

            ' The desktop root has Tag "", so the Trim test rejects it as a destination.
            If Trim(TvResourcesManager.SelectedNode.Tag.ToString) = "" Then
                MsgBox("请选择目标文件夹", MsgBoxStyle.Exclamation, Nothing)
                Exit Sub
            Else
                DestinePath = CType(TvResourcesManager.SelectedNode.Tag, String)

                ' mypath and SourcePath(i) refer to the same entry. i is advanced alongside the
                ' loop at its end.
                For Each mypath As String In SourcePath
                    Dim AddPath As String
                    ' A path counts as a file unless it names a folder: "C:\Docs\a.txt" and
                    ' "C:\Docs\README" go to CopyFile, "C:\Docs\v1.0" to CopyFolder.
                    If Not fso.FolderExists(mypath) Then
                        ' The trailing backslash makes CopyFile copy into the folder under the
                        ' same name. False means an existing target raises, which ends the loop in
                        ' the Catch. A cut pasted into its own folder is not copied onto itself.
                        If Not CutFlag OrElse Trim(SourcePath(i).Substring(0, SourcePath(i).LastIndexOf("\"))) <> Trim(DestinePath) Then
                            fso.CopyFile(SourcePath(i), DestinePath + "\", False)
                        End If
                        If CutFlag Then

                            ' The source's parent is the text before its last "\", so
                            ' "C:\Docs\a.txt" gives "C:\Docs". When that equals the destination
                            ' the file is already in place, and only the row that cut removed is
                            ' added back.
                            If Trim(SourcePath(i).Substring(0, SourcePath(i).LastIndexOf("\"))) = Trim(DestinePath) Then

                                AddPath = DestinePath + "\" + mypath.Substring(mypath.LastIndexOf("\") + 1)
                                fl = fso.GetFile(AddPath)
                                litem = New ListViewItem(fl.Name, 8)
                                LvResourcesManager.Items.Add(litem)
                                litem.SubItems.Add(fl.Size)
                                litem.SubItems.Add(fl.Type)
                                litem.SubItems.Add(CStr(fl.DateLastModified))
                                litem.Tag = AddPath
                            Else
                                ' Otherwise the copy above has finished and the source is deleted,
                                ' which makes the cut a move. Force False means a read-only source
                                ' raises.
                                fso.DeleteFile(SourcePath(i), False)
                                AddPath = DestinePath + "\" + mypath.Substring(mypath.LastIndexOf("\") + 1)
                                fl = fso.GetFile(AddPath)
                                litem = New ListViewItem(fl.Name, 8)
                                LvResourcesManager.Items.Add(litem)
                                litem.SubItems.Add(fl.Size)
                                litem.SubItems.Add(fl.Type)
                                litem.SubItems.Add(CStr(fl.DateLastModified))
                                litem.Tag = AddPath
                            End If
                        End If

                    Else
                        If Not CutFlag OrElse Trim(SourcePath(i).Substring(0, SourcePath(i).LastIndexOf("\"))) <> Trim(DestinePath) Then
                            fso.CopyFolder(SourcePath(i), DestinePath + "\", False)
                        End If
                        If CutFlag Then
                            ' Folders follow the same same-parent test as files. A folder also
                            ' gets its tree node back under the selected node.
                            If Trim(SourcePath(i).Substring(0, SourcePath(i).LastIndexOf("\"))) = Trim(DestinePath) Then

                                AddPath = DestinePath + "\" + mypath.Substring(mypath.LastIndexOf("\") + 1)
                                fldr = fso.GetFolder(AddPath)
                                litem = New ListViewItem(fldr.Name, 0)
                                LvResourcesManager.Items.Add(litem)
                                litem.SubItems.Add(" ")
                                litem.SubItems.Add(fldr.Type)
                                litem.SubItems.Add(CStr(fldr.DateLastModified))
                                litem.Tag = AddPath

                                nd = New TreeNode(fldr.Name, 0, 2)
                                TvResourcesManager.SelectedNode.Nodes.Add(nd)
                                TvResourcesManager.SelectedNode.LastNode.Tag = AddPath
                            Else

                                ' The source folder is deleted only after CopyFolder has finished.
                                ' With force False a read-only folder raises into the Catch.
                                fso.DeleteFolder(SourcePath(i), False)
                                AddPath = DestinePath + "\" + mypath.Substring(mypath.LastIndexOf("\") + 1)

                                fldr = fso.GetFolder(AddPath)
                                litem = New ListViewItem(fldr.Name, 0)
                                LvResourcesManager.Items.Add(litem)
                                litem.SubItems.Add(" ")
                                litem.SubItems.Add(fldr.Type)
                                litem.SubItems.Add(CStr(fldr.DateLastModified))
                                litem.Tag = AddPath

                                nd = New TreeNode(fldr.Name, 0, 2)
                                TvResourcesManager.SelectedNode.Nodes.Add(nd)
                                TvResourcesManager.SelectedNode.LastNode.Tag = AddPath

                            End If
                        End If

                    End If
                    i += 1

                Next

            End If

        Catch
            ' The first failure stops the remaining paths. Items already copied, deleted or added
            ' to the views stay as they are.
            MsgBox("请检查对象是否正确" + vbCr + "或者：" + Err.Description, MsgBoxStyle.OKOnly, Nothing)

        End Try
    End Sub

    ''' <summary>
    ''' Deletes every selected row's path from disk and removes the row and any tree child of the
    ''' selected node with the same Tag.
    ''' </summary>
    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click

        If LvResourcesManager.SelectedItems.Count = 0 Then
            MsgBox("请选择要删除的对象", MsgBoxStyle.Exclamation, Nothing)
            Exit Sub
        Else
            For Each litem In LvResourcesManager.SelectedItems
                Try
                    ' Each path is tried as a file and then as a folder, with errors ignored. The
                    ' call that does not fit the path's kind fails silently, and so does a delete
                    ' that fails for any other reason.
                    fso.DeleteFile(CType(litem.Tag, String), False)
                Catch
                End Try
                Try
                    fso.DeleteFolder(CType(litem.Tag, String), False)
                Catch
                End Try
                ' The row and its tree node are removed whether or not either delete succeeded.
                LvResourcesManager.SelectedItems(0).Remove()
                For Each nd In TvResourcesManager.SelectedNode.Nodes
                    If nd.Tag = litem.Tag Then
                        nd.Remove()
                        TvResourcesManager.Refresh()
                    End If
                Next
            Next
            LvResourcesManager.Refresh()
        End If

    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        For Each litem In LvResourcesManager.Items
            litem.Selected = True
        Next
        ' Focus makes the new selection visible, because a ListView with the default HideSelection
        ' does not highlight its selection while it is unfocused.
        LvResourcesManager.Focus()

    End Sub

    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        ' PlayOut subtracts the status bar's height only while it is visible, and it runs on load
        ' and when the splitter moves.
        If StbResourcesManager.Visible = True Then
            StbResourcesManager.Visible = False
        Else
            StbResourcesManager.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Together with MenuItem17 and MenuItem18, this switches the list's view. MenuItem22 to
    ''' MenuItem24 forward to these three handlers.
    ''' </summary>
    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        LvResourcesManager.View = View.SmallIcon
    End Sub

    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        LvResourcesManager.View = View.List
    End Sub

    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        LvResourcesManager.View = View.Details
    End Sub
    Private Sub TBResourcesManager_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles TBResourcesManager.ButtonClick

        ' Buttons are matched by their Tag string with case-sensitive comparison, so "copy" must
        ' stay lower case. A button whose Tag matches none of these does nothing.
        Select Case e.Button.Tag
            Case "Open"
                MenuItem2.PerformClick()
            Case "copy"
                MenuItem9.PerformClick()
            Case "Cut"
                MenuItem10.PerformClick()
            Case "Paste"
                MenuItem11.PerformClick()
            Case "Delete"
                MenuItem12.PerformClick()
        End Select

    End Sub

    ''' <summary>
    ''' These forwarding handlers let duplicate menu items share one implementation through
    ''' PerformClick.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        MenuItem6.PerformClick()
    End Sub

    Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click
        MenuItem7.PerformClick()
    End Sub

    Private Sub MenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem22.Click
        MenuItem16.PerformClick()
    End Sub

    Private Sub MenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem23.Click
        MenuItem17.PerformClick()
    End Sub

    Private Sub MenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem24.Click
        MenuItem18.PerformClick()
    End Sub

    Private Sub LvResourcesManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LvResourcesManager.Click
        ' A row without a Tag, like the desktop's My Computer row, has a Tag of Nothing, which VB
        ' compares equal to "", so it is skipped, as is a click that leaves no row selected.
        If LvResourcesManager.SelectedItems.Count <> 1 OrElse LvResourcesManager.SelectedItems(0).Tag = "" Then
        Else
            Try
                ' GetFolder succeeds only for a folder path. A file path raises, and the Catch
                ' then reads the path as a file. Folder sizes are in MB, for example 5,242,880
                ' bytes / 1024 / 1024 = 5, shown as "5M".
                fldr = fso.GetFolder(CType(LvResourcesManager.SelectedItems(0).Tag, String))
                StbResourcesManager.Panels.Item(0).Text = "大小：" & Format(fldr.Size / 1024 / 1024, "#####,##0") & "M"
                StbResourcesManager.Panels.Item(1).Text = "类型：文件夹"
            Catch
                ' A folder whose size cannot be read, e.g. one holding a protected folder, shows no size.
                If fso.FolderExists(CType(LvResourcesManager.SelectedItems(0).Tag, String)) Then
                    StbResourcesManager.Panels.Item(0).Text = "大小："
                    StbResourcesManager.Panels.Item(1).Text = "类型：文件夹"
                    Exit Sub
                End If
                fl = fso.GetFile(CType(LvResourcesManager.SelectedItems(0).Tag, String))
                ' File sizes are in KB rounded by Format, so 1,572,864 bytes shows "1,536K" and
                ' 300 bytes shows "0K".
                StbResourcesManager.Panels.Item(0).Text = "大小：" & Format(fl.Size / 1024, "#####,##0") & "K"
                StbResourcesManager.Panels.Item(1).Text = "类型：文件"
            End Try
        End If
    End Sub
#End Region
#Region "返回类型"
    ''' <summary>
    ''' x is in the sender's coordinates. The tree's Left is 0 (who = 1), and the list adds its Left
    ''' (who = 2) to convert to form coordinates. Values left of the form or past its width are ignored.
    ''' </summary>
    Private Sub MoveSplitter(ByVal x As Single, ByVal who As Integer)

        ' IIf evaluates both of its arms. The lower bound is 0 for the tree and minus the list's
        ' Left for the list, so x may fall left of the list's own edge.
        If x > IIf(who = 2, -LvResourcesManager.Left, 0) And x < Me.Width Then
            If who = 1 Then
                m_sngtvWidth = x
            ElseIf who = 2 Then
                ' x is converted to form coordinates. For example, with the list's Left at 300 and
                ' the mouse at x = -20 inside the list, the tree width becomes 280.
                m_sngtvWidth = x + LvResourcesManager.Left
            End If
            PlayOut()
        End If

    End Sub
#End Region
#End Region

    Private Sub TvResourcesManager_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TvResourcesManager.MouseMove
        ' The splitter zone is within 10 pixels left of the list's Left, in tree coordinates. With
        ' Left 300, e.X 295 gives 5 < 10 and shows the resize cursor. m_bMove is cleared only when
        ' no button is held, so a drag keeps going after the cursor leaves the zone.
        If (LvResourcesManager.Left - e.X) < 10 And e.X >= 0 And Not m_bMove Then
            Me.Cursor = Cursors.SizeWE
            m_bMove = True
        ElseIf e.Button = MouseButtons.None Then
            Me.Cursor = Cursors.Arrow
            m_bMove = False
        End If

        If e.Button = MouseButtons.Left And m_bMove Then
            Call MoveSplitter(e.X, 1)
        End If
    End Sub

    Private Sub LvResourcesManager_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LvResourcesManager.MouseMove

        ' In list coordinates, the zone is the first 10 pixels of the list.
        If e.X < 10 And e.X >= 0 And Not m_bMove Then
            Me.Cursor = Cursors.SizeWE
            m_bMove = True
        ElseIf e.Button = MouseButtons.None Then
            Me.Cursor = Cursors.Arrow
            m_bMove = False
        End If

        If e.Button = MouseButtons.Left And m_bMove Then
            ' The list passes its own x, and MoveSplitter adds the list's Left to get the tree
            ' width.
            Call MoveSplitter(e.X, 2)
        End If
        If e.Button = MouseButtons.Right Then
        End If

    End Sub

End Class
