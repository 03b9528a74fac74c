''' <summary>
''' Main MDI window of the application: each menu handler creates a new child form, sets this window
''' as its MdiParent and shows it, so class, result, user and query screens all open inside this
''' window. The Cascade, Horizontal, Vertical and Icon handlers rearrange whatever children are
''' open, and Exit shuts the program down. No instance is kept or reused, so clicking the same item
''' again opens another copy of that screen.
''' </summary>
Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
    End Sub

    ''' <summary>
    ''' End stops the process at once, so closing events of this form and of any open child are not
    ''' raised.
    ''' </summary>
    Private Sub MenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuExit.Click
        '应用程序结束。
        End
    End Sub

    Private Sub MenuAddClassno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAddClassno.Click
        Dim frmAddClassInfo As New FrmAddClassInfo()
        ' Assigning MdiParent only works if this form is an MDI container, otherwise it throws. It
        ' must happen before Show so the child opens inside this window rather than as a separate
        ' top-level window.
        frmAddClassInfo.MdiParent = Me
        frmAddClassInfo.Show()
    End Sub

    Private Sub MenuModifyClassno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuModifyClassno.Click
        Dim frmModifyClassInfo As New FrmModifyClassInfo()
        frmModifyClassInfo.MdiParent = Me
        frmModifyClassInfo.Show()
    End Sub

    Private Sub MenuAddResultInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAddResultInfo.Click
        Dim frmAddResult As New FrmAddResult()
        frmAddResult.MdiParent = Me
        frmAddResult.Show()
    End Sub

    Private Sub MenuModifyResultInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuModifyResultInfo.Click
        Dim frmModifyResultInfo As New FrmModifyResultInfo()
        frmModifyResultInfo.MdiParent = Me
        frmModifyResultInfo.Show()
    End Sub

    Private Sub MenuAddUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAddUser.Click
        '-----------------------------------------------------
        'FileName   ：MenuAddUser_Click()
        'Description: 响应单击“添加管理员”，弹出“添加管理员”界面
        '-----------------------------------------------------
        Dim frmAddUser As New FrmAddUser()
        frmAddUser.MdiParent = Me
        frmAddUser.Show()
    End Sub

    Private Sub MenuModifyUserPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuModifyUserPassword.Click
        '-----------------------------------------------------
        'FileName   ：MenuModifyUserPassword_Click()
        'Description: 响应单击“修改密码”，弹出“修改管理员密码”界面
        '-----------------------------------------------------
        Dim frmModifyUserPassword As New FrmModifyUserPassword()
        frmModifyUserPassword.MdiParent = Me
        frmModifyUserPassword.Show()
    End Sub

    Private Sub MenuCascade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCascade.Click
        ' LayoutMdi arranges the forms that the menus open as this form's MDI children.
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub MenuHorizontal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHorizontal.Click
        ' Tiling splits the client area into stacked horizontal strips, one per open child.
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub MenuVertical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuVertical.Click
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub MenuIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuIcon.Click
        ' ArrangeIcons only lines up children that are minimized; normal or maximized children are
        ' left as they are.
        LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub MenuSearchResultInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSearchResultInfo.Click
        ' The query screen follows the same open-as-child pattern, and each click creates an
        ' independent instance with its own state.
        Dim frmResult As New FrmInquireResult()
        frmResult.MdiParent = Me
        frmResult.Show()
    End Sub
End Class
