Imports System.IO
Imports Mono.Data.Sqlite
Imports 学生信息管理系统

Public Class PartTests

    ' Each test starts from /student.mdb made afresh from the schema that ships with the part.
    Public Sub New()
        ' The old file is deleted and the schema script runs on a new empty one, so each test sees
        ' only the seeded rows, never what an earlier test added or deleted. File.Delete does not
        ' throw when the file is missing.
        File.Delete("/student.mdb")
        Using connection As New SqliteConnection("Data Source=/student.mdb")
            connection.Open()
            ' The script is read from the test assembly's base directory, so student.sql has to be
            ' copied there.
            Using command As New SqliteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "student.sql")), connection)
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row as text. Convert.ToString turns a null scalar, as
    ''' from a query with no rows, into an empty string rather than throwing.
    ''' </summary>
    Private Shared Function Query(ByVal sql As String) As String
        Using connection As New SqliteConnection("Data Source=/student.mdb")
            connection.Open()
            Using command As New SqliteCommand(sql, connection)
                Return Convert.ToString(command.ExecuteScalar())
            End Using
        End Using
    End Function

    <Fact>
    Public Sub MainWindowMenusOpenTheirScreensAndArrangeWindows()
        Using main As New FrmMain
            main.Show()
            Assert.Equal("学生成绩信息管理系统", main.Text)
            ' Pairs each menu item with the form type it should open. The check below relies on
            ' the form a click creates being the last entry in Application.OpenForms.
            Dim screens As New Dictionary(Of MenuItem, Type) From {
                {main.MenuAddUser, GetType(FrmAddUser)}, {main.MenuModifyUserPassword, GetType(FrmModifyUserPassword)},
                {main.MenuAddClassno, GetType(FrmAddClassInfo)}, {main.MenuModifyClassno, GetType(FrmModifyClassInfo)},
                {main.MenuAddResultInfo, GetType(FrmAddResult)}, {main.MenuModifyResultInfo, GetType(FrmModifyResultInfo)},
                {main.MenuSearchResultInfo, GetType(FrmInquireResult)}}
            Dim opened As New List(Of Form)
            For Each screen In screens
                screen.Key.PerformClick()
                opened.Add(Application.OpenForms(Application.OpenForms.Count - 1))
                Assert.IsType(screen.Value, opened.Last())
                ' Every opened form is moved to the same point first, so the cascade check can
                ' pass only if MenuCascade really moves them apart.
                opened.Last().Location = New System.Drawing.Point()
            Next
            main.MenuCascade.PerformClick()
            ' With all seven forms at the origin there would be one distinct location, so a count
            ' other than 1 shows that the cascade rearranged them.
            Assert.NotEqual(1, opened.Select(Function(f) f.Location).Distinct().Count())
            ' These arrangement menus are only clicked; the test asserts no layout for them, so it
            ' fails here only if a click throws.
            For Each item In {main.MenuHorizontal, main.MenuVertical, main.MenuIcon}
                item.PerformClick()
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AddUserSavesANewAdministratorAndRefusesAnEmptyOrTakenName()
        ' The order matters. The first entry saves u1, the blank name is refused before any
        ' lookup, and the third entry hits the row the first one inserted. A new form is used each
        ' time, because a successful save disposes its form.
        For Each entry In {({"u1", "添加管理员成功！"}), ({"  ", "请输入用户名！"}), ({"u1", "该用户已存在！"})}
            Using form As New FrmAddUser
                form.Show()
                form.TxtUserName.Text = entry(0)
                form.TxtUserPassword.Text = "p1"
                ' Each click is expected to raise exactly one message, with the text given in the
                ' entry.
                Assert.Equal({entry(1)}, WithModal(AddressOf form.BtOK.PerformClick))
            End Using
        Next
        Dim kept As String = Query("SELECT 密码 FROM userID WHERE 用户名 = 'u1'")
        Assert.True(kept <> "p1" AndAlso PasswordMatches(kept, "p1"))
        ' Two rows: the one the schema seeds plus u1. Neither refused attempt added anything.
        Assert.Equal("2", Query("SELECT COUNT(*) FROM userID"))
    End Sub

    <Fact>
    Public Sub ModifyPasswordNeedsAKnownUserAndTheOldPassword()
        ' The entries run in order against one database. An unknown name and a wrong old password
        ' change nothing. admin/admin then sets the password to secret, so the fourth entry
        ' succeeds only because the third did.
        For Each entry In {({"nobody", "admin", "没有该用户"}), ({"admin", "wrong", Nothing}), ({"admin", "admin", "密码修改成功！"}),
                           ({"admin", "secret", "密码修改成功！"})}
            Using form As New FrmModifyUserPassword
                form.Show()
                form.TxtUserName.Text = entry(0)
                form.TxtUserPassword.Text = entry(1)
                form.TxtNewPassword.Text = "secret"
                ' LastOrDefault yields the final message, or Nothing when the click raised none,
                ' which is what a wrong old password is expected to give.
                Assert.Equal(entry(2), WithModal(AddressOf form.Button2.PerformClick).LastOrDefault())
            End Using
        Next
        Dim kept As String = Query("SELECT 密码 FROM userID WHERE 用户名 = 'admin'")
        Assert.True(kept <> "secret" AndAlso PasswordMatches(kept, "secret"))
    End Sub

    <Fact>
    Public Sub AddClassSavesItOnceAndRefusesARepeatedClassNumber()
        ' The second class number has a leading space. It is expected to be refused as a repeat of
        ' 301, so the number is compared after trimming.
        For Each entry In {({"301", "添加班级信息成功！"}), ({" 301", "学号重复，请重新输入！"})}
            Using form As New FrmAddClassInfo
                form.Show()
                form.TxtClassno.Text = entry(0)
                form.ComboGrade.Text = "初三"
                form.TxtInspector.Text = "孙老师"
                form.TxtClassroom.Text = "303"
                Assert.Equal({entry(1)}, WithModal(AddressOf form.BtOK.PerformClick))
            End Using
        Next
        ' SQLite's || joins the three columns into one string, so the first, accepted entry's
        ' values are compared in a single assertion.
        Assert.Equal("初三|孙老师|303", Query("SELECT 年级 || '|' || 班主任 || '|' || 教室 FROM Class_Info WHERE 班号 = '301'"))
    End Sub

    <Fact>
    Public Sub ModifyClassBrowsesUpdatesWithItsChecksAndDeletes()
        Using form As New FrmModifyClassInfo
            form.Show()
            ' Two rows are seeded, 101 and 201. The first Next reaches 201, and the second leaves
            ' 201 shown with Next disabled, which is why one Prev returns to 101.
            Assert.Equal("101", form.TxtClassno.Text)
            form.BtNext.PerformClick()
            form.BtNext.PerformClick()
            Assert.Equal("201", form.TxtClassno.Text)
            Assert.False(form.BtNext.Enabled)
            form.BtPrev.PerformClick()
            Assert.Equal("101", form.TxtClassno.Text)
            form.BtLast.PerformClick()
            Assert.Equal("钱老师", form.TxtInspector.Text)
            form.BtFirst.PerformClick()
            ' Modify unlocks the edit boxes and Cancel locks them again; a second Modify unlocks
            ' them for the edits below.
            form.BtModify.PerformClick()
            Assert.True(form.TxtInspector.Enabled)
            form.BtCancel.PerformClick()
            Assert.False(form.TxtInspector.Enabled)
            form.BtModify.PerformClick()
            form.TxtInspector.Text = " "
            ' Update checks its fields in turn: a blank head teacher gives the first message and a
            ' non-numeric classroom the second. Only when both are valid does it save.
            Assert.Equal({"请选择班号！"}, WithModal(AddressOf form.BtUpdate.PerformClick))
            form.TxtInspector.Text = "周老师"
            form.TxtClassroom.Text = "abc"
            Assert.Equal({"请输入数字！"}, WithModal(AddressOf form.BtUpdate.PerformClick))
            form.TxtClassroom.Text = "305"
            Assert.Equal({"修改班级信息成功！"}, WithModal(AddressOf form.BtUpdate.PerformClick))
            ' The table still holds two rows, so the save changed the existing row for 101 rather
            ' than adding one.
            Assert.Equal(2, form.mytable.Rows.Count)
            Assert.Equal("周老师|305", Query("SELECT 班主任 || '|' || 教室 FROM Class_Info WHERE 班号 = '101'"))
            form.BtNext.PerformClick()
            form.BtNext.PerformClick()
            Assert.Equal("201", form.TxtClassno.Text)
            Assert.Equal({"确定要删除改记录吗？"}, WithModal(AddressOf form.BtDelete.PerformClick))
            Assert.Equal({"修改班级信息成功！"}, WithModal(AddressOf form.BtUpdate.PerformClick))
            ' group_concat joins every remaining row into one value, so this proves that 201 is
            ' gone and that 101 keeps its edited values.
            Assert.Equal("101|初一|周老师|305", Query("SELECT group_concat(班号 || '|' || 年级 || '|' || 班主任 || '|' || 教室) FROM Class_Info"))
        End Using
    End Sub

    <Fact>
    Public Sub AddResultSavesAValidResultAndRefusesABadScoreOrDate()
        ' The entries are ordered so the bad score and then the bad date are refused before the
        ' valid entry saves; only the third adds a row.
        For Each entry In {({"2024-03-01", "abc", "请输入分数"}), ({"not a date", "88", "考试日期！"}), ({"2024-03-01", "88", "添加成绩信息成功！"})}
            Using form As New FrmAddResult
                form.Show()
                form.TxtDate.Text = entry(0)
                form.TxtSID.Text = "1002"
                form.TxtCourseno.Text = "2"
                form.TxtResult.Text = entry(1)
                Assert.Equal({entry(2)}, WithModal(AddressOf form.BtOK.PerformClick))
            End Using
        Next
        ' The saved row is number 5 after the four seeded rows. The expected text shows the score
        ' and the date as the database returns them after conversion, not as they were typed.
        Assert.Equal("1002|2|88.0|2024-03-01 00:00:00", Query("SELECT 学号 || '|' || 课程编号 || '|' || 分数 || '|' || 考试时间 FROM result_Info WHERE 编号 = 5"))
        ' A total of five confirms that both refused entries added nothing.
        Assert.Equal("5", Query("SELECT COUNT(*) FROM result_Info"))
    End Sub

    <Fact>
    Public Sub ModifyResultBrowsesUpdatesWithItsChecksAndDeletes()
        Using form As New FrmModifyResultInfo
            form.Show()
            ' The form opens on the first result row. Next moves to row 2, the row whose stored
            ' values are checked after the edit.
            Assert.Equal("85", form.Txtresult.Text)
            form.BtNext.PerformClick()
            Assert.Equal("92.5", form.Txtresult.Text)
            form.BtModify.PerformClick()
            form.Txtresult.Text = "abc"
            Assert.Equal({"请输入分数"}, WithModal(AddressOf form.BtUpdate.PerformClick))
            form.Txtresult.Text = "95"
            form.Txtdate.Text = "2024-02-30"
            ' The date check refuses a day that does not exist in its month, not only text that is
            ' not a date.
            Assert.Equal({"考试日期！"}, WithModal(AddressOf form.BtUpdate.PerformClick))
            form.Txtdate.Text = "2024-02-01"
            Assert.Equal({"修改课程信息成功！"}, WithModal(AddressOf form.BtUpdate.PerformClick))
            Assert.Equal("95.0|2024-02-01 00:00:00", Query("SELECT 分数 || '|' || 考试时间 FROM result_Info WHERE 编号 = 2"))
            form.BtLast.PerformClick()
            Assert.Equal("1003", form.TxtSID.Text)
            Assert.Equal({"确定要删除改记录吗？"}, WithModal(AddressOf form.BtDelete.PerformClick))
            ' The count is read straight after the confirmation with no Update click, so a
            ' deletion here reaches the database at once.
            Assert.Equal("0", Query("SELECT COUNT(*) FROM result_Info WHERE 学号 = 1003"))
            WithModal(AddressOf form.BtDelete.PerformClick)
            ' After a second deletion the form is expected to show the edited score again, so it
            ' moves to a remaining row rather than going blank.
            Assert.Equal("95", form.Txtresult.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ModifyScreensBearAnEmptyTableAndAMissingDatabase()
        ' An exception in a screen's Load reaches Application.ThreadException.
        Dim failures As New List(Of Exception)
        ' The handler only records exceptions. The final Assert.Empty turns any exception raised
        ' in a Load into a test failure, even though Show returned normally.
        Dim failed As Threading.ThreadExceptionEventHandler = Sub(sender, e) failures.Add(e.Exception)
        AddHandler Application.ThreadException, failed
        ' Only result row 1 remains, so one deletion empties the table.
        Query("DELETE FROM result_Info WHERE 编号 > 1")
        Using results As New FrmModifyResultInfo, empty As New FrmModifyResultInfo, classes As New FrmModifyClassInfo
            results.Show()
            Assert.Equal({"确定要删除改记录吗？"}, WithModal(AddressOf results.BtDelete.PerformClick))
            ' Deleting the only row leaves the score box empty instead of failing.
            Assert.Equal("", results.Txtresult.Text)
            ' A second form, opened on the now empty table, is expected to raise no message and to
            ' show empty boxes.
            Assert.Empty(WithModal(AddressOf empty.Show))
            Assert.Equal("", empty.TxtSID.Text)
            classes.Show()
            ' Deleting the file while the class form is open makes its next save hit a missing
            ' database. Exactly one message is expected instead of an exception, and Last
            ' afterwards shows an empty class number.
            File.Delete("/student.mdb")
            Assert.Single(WithModal(AddressOf classes.BtUpdate.PerformClick))
            classes.BtLast.PerformClick()
            Assert.Equal("", classes.TxtClassno.Text)
        End Using
        Using results As New FrmModifyResultInfo
            ' Opening a result form with no database file at all is expected to report it with one
            ' message.
            Assert.Single(WithModal(AddressOf results.Show))
        End Using
        ' The handler is removed before the assertion, so it does not outlive this test.
        RemoveHandler Application.ThreadException, failed
        Assert.Empty(failures)
    End Sub

    <Fact>
    Public Sub InquireResultJoinsTheStudentsNameForAStudentNumber()
        Using form As New FrmInquireResult
            form.Show()
            ' Focus moves to the grid and back to the search box before the text is set, as a
            ' user's clicks would, so both controls' focus events run.
            form.DgstInfo.Focus()
            form.TxtSearchValue.Focus()
            form.TxtSearchValue.Text = "1001"
            ' A known student number raises no message and binds a DataView of that student's two
            ' results, with the name joined from the student data.
            Assert.Empty(WithModal(AddressOf form.BtInquire.PerformClick))
            Dim results As DataView = form.DgstInfo.DataSource
            Assert.Equal(2, results.Count)
            Assert.Equal("张三", results(0)("姓名"))
            Assert.Equal(92.5, results(1)("分数"))
            form.TxtSearchValue.Text = "9999"
            ' An unknown number gives one message and an empty view; the earlier rows are not left
            ' in place.
            Assert.Single(WithModal(AddressOf form.BtInquire.PerformClick))
            Assert.Equal(0, CType(form.DgstInfo.DataSource, DataView).Count)
        End Using
    End Sub

End Class
