Partial Class FrmMain

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '窗体重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuExit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuClass As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAddClassno As System.Windows.Forms.MenuItem
    Friend WithEvents MenuModifyClassno As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuModifyResultInfo As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAddResultInfo As System.Windows.Forms.MenuItem
    Friend WithEvents MenuSearchResultInfo As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAddUser As System.Windows.Forms.MenuItem
    Friend WithEvents MenuModifyUserPassword As System.Windows.Forms.MenuItem
    Friend WithEvents MenuWindow As System.Windows.Forms.MenuItem
    Friend WithEvents MenuCascade As System.Windows.Forms.MenuItem
    Friend WithEvents MenuHorizontal As System.Windows.Forms.MenuItem
    Friend WithEvents MenuVertical As System.Windows.Forms.MenuItem
    Friend WithEvents MenuIcon As System.Windows.Forms.MenuItem
    'Windows 窗体设计器所必需的
    '注意:可以使用Windows 窗体设计器修改此过程。
    '不要使用代码编辑器修改。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmMain))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuAddUser = New System.Windows.Forms.MenuItem()
        Me.MenuModifyUserPassword = New System.Windows.Forms.MenuItem()
        Me.MenuExit = New System.Windows.Forms.MenuItem()
        Me.MenuClass = New System.Windows.Forms.MenuItem()
        Me.MenuAddClassno = New System.Windows.Forms.MenuItem()
        Me.MenuModifyClassno = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuAddResultInfo = New System.Windows.Forms.MenuItem()
        Me.MenuModifyResultInfo = New System.Windows.Forms.MenuItem()
        Me.MenuSearchResultInfo = New System.Windows.Forms.MenuItem()
        Me.MenuWindow = New System.Windows.Forms.MenuItem()
        Me.MenuCascade = New System.Windows.Forms.MenuItem()
        Me.MenuHorizontal = New System.Windows.Forms.MenuItem()
        Me.MenuVertical = New System.Windows.Forms.MenuItem()
        Me.MenuIcon = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuClass, Me.MenuItem4, Me.MenuWindow, Me.MenuItem9})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuAddUser, Me.MenuModifyUserPassword, Me.MenuExit})
        Me.MenuItem1.Text = "系统"
        '
        'MenuAddUser
        '
        Me.MenuAddUser.Index = 0
        Me.MenuAddUser.Text = "添加管理员"
        '
        'MenuModifyUserPassword
        '
        Me.MenuModifyUserPassword.Index = 1
        Me.MenuModifyUserPassword.Text = "修改密码"
        '
        'MenuExit
        '
        Me.MenuExit.Index = 2
        Me.MenuExit.Text = "退出"
        '
        'MenuClass
        '
        Me.MenuClass.Index = 1
        Me.MenuClass.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuAddClassno, Me.MenuModifyClassno})
        Me.MenuClass.Text = "班级管理"
        '
        'MenuAddClassno
        '
        Me.MenuAddClassno.Index = 0
        Me.MenuAddClassno.Text = "添加班级信息"
        '
        'MenuModifyClassno
        '
        Me.MenuModifyClassno.Index = 1
        Me.MenuModifyClassno.Text = "修改班级信息"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 2
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuAddResultInfo, Me.MenuModifyResultInfo, Me.MenuSearchResultInfo})
        Me.MenuItem4.Text = "成绩管理"
        '
        'MenuAddResultInfo
        '
        Me.MenuAddResultInfo.Index = 0
        Me.MenuAddResultInfo.Text = "添加成绩信息"
        '
        'MenuModifyResultInfo
        '
        Me.MenuModifyResultInfo.Index = 1
        Me.MenuModifyResultInfo.Text = "修改成绩信息"
        '
        'MenuSearchResultInfo
        '
        Me.MenuSearchResultInfo.Index = 2
        Me.MenuSearchResultInfo.Text = "查询成绩信息"
        '
        'MenuWindow
        '
        Me.MenuWindow.Index = 3
        Me.MenuWindow.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuCascade, Me.MenuHorizontal, Me.MenuVertical, Me.MenuIcon})
        Me.MenuWindow.Text = "窗口"
        '
        'MenuCascade
        '
        Me.MenuCascade.Index = 0
        Me.MenuCascade.Text = "层叠"
        '
        'MenuHorizontal
        '
        Me.MenuHorizontal.Index = 1
        Me.MenuHorizontal.Text = "水平平铺"
        '
        'MenuVertical
        '
        Me.MenuVertical.Index = 2
        Me.MenuVertical.Text = "垂直平铺"
        '
        'MenuIcon
        '
        Me.MenuIcon.Index = 3
        Me.MenuIcon.Text = "显示图标"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 4
        Me.MenuItem9.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem10})
        Me.MenuItem9.Text = "帮助"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 0
        Me.MenuItem10.Text = "关于"
        '
        'FrmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ClientSize = New System.Drawing.Size(522, 273)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Menu = Me.MainMenu1
        Me.Name = "FrmMain"
        Me.Text = "学生成绩信息管理系统"

    End Sub

End Class
