' Shows one list entry per PlayerInfo record, each with a picture loaded from the face folder, in
' a window that unrolls when the cursor comes near and collapses otherwise. Load fills the list
' from the already opened recordset, and the context menu opens add, view and edit forms or
' deletes the selected record. Timer1 does both the resizing and the refresh: anything that sets
' Updateflag to True makes its next tick reread the whole table and rebuild the list and images
' together.
Imports System.Windows.Forms

Public Class Form1

    <STAThread()> Public Shared Sub Main()
        Application.Run(New Form1)
    End Sub

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OpenDatabase()
        ' The form starts collapsed, and Timer1 unrolls it when the cursor comes near. Collapsed keeps one
        ' pixel of client area: under Mono a form set to height 0 paints its list with no room and fails.
        Me.ClientSize = New Size(Me.ClientSize.Width, 1)
        ' i is the image index: each bitmap is added just before its item, so item i always points
        ' at the picture from the same record.
        Dim i As Integer = 0
        While InfoRec.EOF = False
            Dim imagfile As String
            ' Field 3 names the bitmap and field 0 gives the item text. Image.FromFile throws if
            ' the file is missing.
            imagfile = Application.StartupPath & "/face/" & InfoRec.Fields(3).Value.ToString & ".bmp"
            Dim bmp As Bitmap = CType(Image.FromFile(imagfile), Bitmap)
            ImageList1.Images.Add(bmp)
            lvitem = New ListViewItem(InfoRec.Fields(0).Value.ToString, i)

            ' Tag keeps field 0's raw value, apart from its displayed text.
            lvitem.Tag = InfoRec.Fields(0).Value
            LvInfo.Items.Add(lvitem)
            InfoRec.MoveNext()
            i = i + 1
        End While
    End Sub


    ' Mono's ListView activates an item on a right click too, the click that opens the context menu.
    Private rightClick As Boolean

    Private Sub LvInfo_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles LvInfo.MouseDown
        ' Set on every press so the ItemActivate that follows can tell which button caused it.
        rightClick = (e.Button = MouseButtons.Right)
    End Sub

    Private Sub LvInfo_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles LvInfo.ItemActivate
        If rightClick Then Exit Sub
        Dim bas As New FrmBasicInfo
        bas.TxtName.Text = LvInfo.SelectedItems(0).Text
        bas.Show()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim NowPoint As System.Drawing.Point
        NowPoint = System.Windows.Forms.Cursor.Position
        Dim CurrentX As Single
        Dim CurrentY As Single
        CurrentX = NowPoint.X - Me.Left
        CurrentY = NowPoint.Y - Me.Top
        ' Positions are relative to the window's top left corner. A cursor from 50 pixels above
        ' the top to 100 below, within the width, unrolls the form in 5-pixel steps until it
        ' passes 400, all within one tick.
        If CurrentX >= 0 And CurrentX <= Me.Width And CurrentY <= 100 And CurrentY > -50 Then
            While Me.Height <= 400
                Me.Height = Me.Height + 5
            End While
        ElseIf CurrentX >= 0 And CurrentX <= Me.Width And CurrentY <= Me.Height And CurrentY >= 0 Then
            Me.Height = 400
        Else
            Me.ClientSize = New Size(Me.ClientSize.Width, 1)
        End If

        If Updateflag = True Then
            LvInfo.Clear()
            ImageList1.Images.Clear()
            Dim i As Integer = 0
            ' Reopens the full table so deleted or added rows show up.
            InfoSQL = "select * from PlayerInfo"
            InfoRec = InfoDb.OpenRecordset(InfoSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)
            LvInfo.View = View.List
            While InfoRec.EOF = False
                ImagPath = Application.StartupPath & "/face/" & InfoRec.Fields(3).Value.ToString & ".bmp"
                Dim bmp As Bitmap = CType(Image.FromFile(ImagPath), Bitmap)
                ImageList1.Images.Add(bmp)
                lvitem = New ListViewItem(InfoRec.Fields(0).Value.ToString, i)
                lvitem.Tag = InfoRec.Fields(0).Value
                LvInfo.Items.Add(lvitem)
                InfoRec.MoveNext()
                i = i + 1
                Updateflag = False
            End While
        End If
    End Sub

    Private Sub MenuAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAdd.Click
        Dim add As New FrmAdd
        add.Show()
    End Sub

    Private Sub MenuEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuEdit.Click
        ' Without a selection, SelectedItems(0) would throw.
        If LvInfo.SelectedItems.Count = 0 Then Exit Sub
        Dim edit As New FrmBasicInfo
        ' The same detail form opens in edit mode, with its edit button hidden and update enabled.
        edit.BtEdit.Visible = False
        edit.BtUpdate.Enabled = True
        edit.TxtName.Text = LvInfo.SelectedItems(0).Text
        edit.Show()
    End Sub

    Private Sub MenuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuDelete.Click
        If LvInfo.SelectedItems.Count = 0 Then Exit Sub
        Dim delname As Object
        delname = LvInfo.SelectedItems(0).Text
        ' Apostrophes are doubled so a name like O'Neil stays inside the SQL string literal.
        InfoSQL = "select * from PlayerInfo where (球员姓名= '" & Replace(CStr(delname), "'", "''") & "')"
        InfoRec = InfoDb.OpenRecordset(InfoSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)
        If MsgBox("确定删除信息吗?", MsgBoxStyle.OkCancel, "信息框") = MsgBoxResult.Ok Then
            ' The recordset is positioned on the first match, so only that row is deleted, and
            ' only after OK. The flag makes the next timer tick rebuild the list.
            InfoRec.Delete()
            Updateflag = True
        End If
    End Sub

    Private Sub MenuFontColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFontColor.Click
        With ColorDialog1
            If .ShowDialog() = DialogResult.OK Then
                LvInfo.ForeColor = .Color
            End If
        End With
    End Sub

    Private Sub MenuBackColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuBackColor.Click
        With ColorDialog1
            If .ShowDialog() = DialogResult.OK Then
                LvInfo.BackColor = .Color
            End If
        End With
    End Sub

End Class
