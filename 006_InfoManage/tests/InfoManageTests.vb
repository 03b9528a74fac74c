Imports System.IO
Imports System.Reflection

' Each test starts from Info.mdb made anew from the part's schema, beside the tests as beside the program.
Public Class InfoManageTests

    Private ReadOnly dbPath As String = Path.Combine(Application.StartupPath, "Info.mdb")

    Public Sub New()
        ' Delete, create and run the schema script, so every test sees the seeded players only.
        File.Delete(dbPath)
        SqliteConnection.CreateFile(dbPath)
        ' The schema script runs through Query; it returns no rows, so the reader loop simply
        ' ends.
        Query(File.ReadAllText(Path.Combine(Application.StartupPath, "Info.sql")))
        ' Updateflag is shared state: a save sets it and Form1's timer clears it after rebuilding
        ' the list. Resetting it keeps a refresh left pending by one test from leaking into the
        ' next.
        Updateflag = False
    End Sub

    Private Function Query(ByVal sql As String, Optional ByVal name As String = Nothing) As List(Of Object())
        Dim rows As New List(Of Object())
        Using connection As New SqliteConnection("Data Source=" & dbPath), command As New SqliteCommand(sql, connection)
            If name IsNot Nothing Then command.Parameters.AddWithValue("@name", name)
            connection.Open()
            Using reader = command.ExecuteReader()
                While reader.Read()
                    ' A VB array bound is the upper index, so FieldCount - 1 gives exactly one
                    ' slot per column.
                    Dim row(reader.FieldCount - 1) As Object
                    reader.GetValues(row)
                    rows.Add(row)
                End While
            End Using
        End Using
        Return rows
    End Function

    Private Function Player(ByVal name As String) As Object()
        ' SingleOrDefault gives Nothing when no player has the name, which the deletion checks
        ' rely on, and throws if the name occurs twice.
        Return Query("select * from PlayerInfo where 球员姓名 = @name", name).SingleOrDefault()
    End Function

    Private Shared Function Listed(ByVal form As Form1) As String()
        Return form.LvInfo.Items.Cast(Of ListViewItem)().Select(Function(item) item.Text).ToArray()
    End Function

    ' Lets the form's timer run.
    Private Shared Sub Pump()
        ' Pumping messages for 600 ms with 20 ms sleeps lets the Windows Forms timer tick on this
        ' thread; a single long Sleep would block its ticks.
        Dim until = DateTime.Now.AddMilliseconds(600)
        While DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Private Shared Function Activate(ByVal form As Form1, ByVal index As Integer) As FrmBasicInfo
        ' Clearing first makes the chosen item the only selection when ItemActivate runs.
        form.LvInfo.SelectedItems.Clear()
        form.LvInfo.Items(index).Selected = True
        ' OnItemActivate is protected, so it is invoked through reflection to raise ItemActivate
        ' as a user's activation would. The details window it opens is the newest FrmBasicInfo.
        GetType(ListView).GetMethod("OnItemActivate", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.LvInfo, {EventArgs.Empty})
        Return Application.OpenForms.OfType(Of FrmBasicInfo)().Last()
    End Function

    <Fact>
    Public Sub StartListsTheSeededPlayersWithTheirFaces()
        Using form As New Form1
            form.Show()
            Assert.Equal({"张伟", "李强", "王芳"}, Listed(form))
            ' There is one image per seeded player, and the third item uses index 2.
            Assert.Equal(3, form.ImageList1.Images.Count)
            Assert.Equal(2, form.LvInfo.Items(2).ImageIndex)
        End Using
    End Sub

    <Fact>
    Public Sub TheWindowUnrollsNearTheMouseAndRollsUpAway()
        Using form As New Form1
            form.Show()
            Cursor.Position = New Point(form.Right + 300, form.Bottom + 300)
            Pump()
            ' With the mouse far from the window it rolls up to a client height of 1. Near its
            ' corner it unrolls past 400 pixels, and moving away rolls it up again.
            Assert.Equal(1, form.ClientSize.Height)
            Cursor.Position = New Point(form.Left + 10, form.Top + 10)
            Pump()
            Assert.True(form.Height > 400)
            Cursor.Position = New Point(form.Right + 300, form.Bottom + 300)
            Pump()
            Assert.Equal(1, form.ClientSize.Height)
        End Using
    End Sub

    <Fact>
    Public Sub ColourMenusColourTheList()
        Using form As New Form1
            form.Show()
            form.ColorDialog1.Color = Color.Red
            WithModal(AddressOf form.MenuFontColor.PerformClick)
            ' Colours are compared through ToArgb, because Color equality also compares names and
            ' a named colour is not Equal to the same ARGB value without a name.
            Assert.Equal(Color.Red.ToArgb(), form.LvInfo.ForeColor.ToArgb())
            form.ColorDialog1.Color = Color.Blue
            WithModal(AddressOf form.MenuBackColor.PerformClick)
            Assert.Equal(Color.Blue.ToArgb(), form.LvInfo.BackColor.ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub AddingAPlayerWithFaceThreeRebuildsTheList()
        Using form As New Form1
            form.Show()
            form.MenuAdd.PerformClick()
            Dim add = Application.OpenForms.OfType(Of FrmAdd)().Last()
            add.TxtName.Text = "赵磊"
            add.RbtMale.Checked = True
            ' Each Up click advances the face number by one. Three clicks save face 3, while a
            ' player saved without any click gets face 1, as the next test but one shows.
            For n = 1 To 3
                add.BtUp.PerformClick()
            Next
            Assert.NotNull(add.PbFace.Image)
            add.TxtTeam.Text = "深圳队"
            add.TxtCell.Text = "13900000009"
            add.TxtPhone.Text = "0755-60000009"
            add.TxtSpecial.Text = "头球好"
            add.BtAdd.PerformClick()
            Assert.True(add.IsDisposed)
            ' The position column is expected to be empty, since no position is entered. SQLite
            ' returns integers as Long, hence 3L.
            Assert.Equal({"赵磊", "男", DBNull.Value, 3L, "深圳队", "13900000009", "0755-60000009", "头球好"}, Player("赵磊"))
            ' The list is rebuilt only when the timer runs, so the new player appears after
            ' pumping, with a fourth image.
            Pump()
            Assert.Equal({"张伟", "李强", "王芳", "赵磊"}, Listed(form))
            Assert.Equal(4, form.ImageList1.Images.Count)
        End Using
    End Sub

    <Fact>
    Public Sub AddRefusesAnEmptyNameAndANameAlreadyThere()
        Using add As New FrmAdd
            add.Show()
            ' An empty name and an existing name are each refused with one message. The form stays
            ' open, no row is added and Updateflag stays False.
            Assert.Equal({"球员姓名不能为空"}, WithModal(AddressOf add.BtAdd.PerformClick))
            add.TxtName.Text = "李强"
            Assert.Equal({"这个球员已存在了，请重新输入球员姓名。"}, WithModal(AddressOf add.BtAdd.PerformClick))
            Assert.False(add.IsDisposed)
        End Using
        Assert.Equal(3, Query("select * from PlayerInfo").Count)
        Assert.False(Updateflag)
    End Sub

    <Fact>
    Public Sub APlayerAddedWithoutAFaceGetsTheDefaultFaceAndIsListed()
        Using form As New Form1, add As New FrmAdd
            form.Show()
            add.Show()
            add.TxtName.Text = "钱多"
            add.BtAdd.PerformClick()
            Assert.Equal(1L, Player("钱多")(3))
            ' With no sex chosen, the player is saved as female.
            Assert.Equal("女", Player("钱多")(1))
            Pump()
            Assert.Equal("钱多", Listed(form).Last())
        End Using
    End Sub

    <Fact>
    Public Sub FacesStopAt85WhenAddingAndInTheDetails()
        Using add As New FrmAdd
            add.Show()
            ' 86 clicks is one past the top: Up disables itself at 85, the extra click does
            ' nothing, and 85 is saved.
            For n = 1 To 86
                add.BtUp.PerformClick()
            Next
            Assert.False(add.BtUp.Enabled)
            add.TxtName.Text = "孙亮"
            add.BtAdd.PerformClick()
        End Using
        Assert.Equal(85L, Player("孙亮")(3))
        Using form As New Form1
            form.Show()
            Dim details = Activate(form, 2)
            details.BtEdit.PerformClick()
            ' 81 Up clicks reach the upper limit of 85 from this player's stored face, and 85 Down
            ' clicks from 85 reach the lower limit of 1. Each button disables at its limit, and
            ' Update saves the limited value.
            For n = 1 To 81
                details.BtUp.PerformClick()
            Next
            Assert.False(details.BtUp.Enabled)
            details.BtUpdate.PerformClick()
            Assert.Equal(85L, Player("王芳")(3))
            details.BtEdit.PerformClick()
            For n = 1 To 85
                details.BtDown.PerformClick()
            Next
            Assert.False(details.BtDown.Enabled)
            details.BtUpdate.PerformClick()
            ' This details window came from Activate rather than a Using block, so it is disposed
            ' here.
            details.Dispose()
        End Using
        Assert.Equal(1L, Player("王芳")(3))
    End Sub

    <Fact>
    Public Sub ActivatingAPlayerShowsTheDetailsLocked()
        Using form As New Form1
            form.Show()
            Using details = Activate(form, 2)
                ' The details open read-only: the fields show the stored values but stay disabled
                ' until Edit is clicked.
                Assert.Equal("这是王芳的信息", details.Text)
                Assert.True(details.RbtFemale.Checked)
                Assert.Equal("广州队", details.TxtTeam.Text)
                Assert.Equal("13800000003", details.TxtCell.Text)
                Assert.Equal("020-60000003", details.TxtPhone.Text)
                Assert.Equal("传球精准", details.TxtSpecial.Text)
                Assert.NotNull(details.PbFace.Image)
                Assert.False(details.TxtTeam.Enabled)
                details.BtClose.PerformClick()
                Assert.True(details.IsDisposed)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub EditedDetailsAreUpdatedAndShownAfterARestart()
        Using form As New Form1
            form.Show()
            Using details = Activate(form, 1)
                details.BtEdit.PerformClick()
                ' Edit unlocks the fields except the name; Update saves them and disables itself
                ' again.
                Assert.True(details.TxtTeam.Enabled)
                Assert.False(details.TxtName.Enabled)
                details.RbtFemale.Checked = True
                ' One Up click takes this player's face from 2 to 3, as the row read back below
                ' shows.
                details.BtUp.PerformClick()
                details.TxtTeam.Text = "广州队"
                details.TxtSpecial.Text = "任意球"
                details.BtUpdate.PerformClick()
                Assert.False(details.BtUpdate.Enabled)
            End Using
            ' Saving sets Updateflag. Pumping lets the timer rebuild the list and clear the flag.
            Assert.True(Updateflag)
            Pump()
            Assert.False(Updateflag)
            Assert.Equal({"张伟", "李强", "王芳"}, Listed(form))
        End Using
        Assert.Equal({"李强", "女", "后卫", 3L, "广州队", "13800000002", "021-60000002", "任意球"}, Player("李强"))
        ' A new Form1 reads the values from the database, so the edit was saved and not just
        ' shown.
        Using form As New Form1
            form.Show()
            Using details = Activate(form, 1)
                Assert.Equal("广州队", details.TxtTeam.Text)
                Assert.True(details.RbtFemale.Checked)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TheEditMenuOpensTheSelectedPlayerReadyToUpdate()
        Using form As New Form1
            form.Show()
            form.LvInfo.Items(0).Selected = True
            form.MenuEdit.PerformClick()
            ' MenuEdit opens the details already unlocked: Edit is hidden and Update is enabled.
            Using details = Application.OpenForms.OfType(Of FrmBasicInfo)().Last()
                Assert.Equal("张伟", details.TxtName.Text)
                Assert.False(details.BtEdit.Visible)
                Assert.True(details.BtUpdate.Enabled)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DeletingFromTheDetailsAsksFirstAndDeletesThatPlayerAfterOthersAreOpened()
        Using form As New Form1
            form.Show()
            Dim details = Activate(form, 0)
            ' Cancelling the confirmation closes the details and deletes nothing.
            WithModal(AddressOf details.BtDelete.PerformClick, DialogResult.Cancel)
            Assert.True(details.IsDisposed)
            Assert.NotNull(Player("张伟"))
            details = Activate(form, 0)
            details.BtEdit.PerformClick()
            details.BtUpdate.PerformClick()
            Pump()
            ' Another player's details are open when the delete runs. The player removed is still
            ' the one shown in the form whose Delete was clicked.
            Using other = Activate(form, 1)
                Assert.Equal({"确定删除信息吗?"}, WithModal(AddressOf details.BtDelete.PerformClick))
            End Using
            Assert.Null(Player("张伟"))
            Assert.NotNull(Player("李强"))
            Pump()
            Assert.Equal({"李强", "王芳"}, Listed(form))
        End Using
    End Sub

    <Fact>
    Public Sub EditAndDeleteWithNoPlayerSelectedDoNothing()
        Using form As New Form1
            form.Show()
            Dim open = Application.OpenForms.Count
            form.MenuEdit.PerformClick()
            form.MenuDelete.PerformClick()
            ' With nothing selected, neither menu opens a window, and the row count shows that
            ' nothing was deleted.
            Assert.Equal(open, Application.OpenForms.Count)
        End Using
        Assert.Equal(3, Query("select * from PlayerInfo").Count)
    End Sub

    <Fact>
    Public Sub DeletingFromTheMenuRemovesTheSelectedPlayer()
        Using form As New Form1
            form.Show()
            form.LvInfo.Items(1).Selected = True
            ' Cancel keeps the row. The confirmed delete then removes it, and the list drops it
            ' after the timer runs.
            WithModal(AddressOf form.MenuDelete.PerformClick, DialogResult.Cancel)
            Assert.NotNull(Player("李强"))
            WithModal(AddressOf form.MenuDelete.PerformClick)
            Assert.Null(Player("李强"))
            Pump()
            Assert.Equal({"张伟", "王芳"}, Listed(form))
        End Using
    End Sub

End Class
