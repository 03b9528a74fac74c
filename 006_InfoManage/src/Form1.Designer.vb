Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents MenuSetting As System.Windows.Forms.ContextMenu
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents MenuFontColor As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuBackColor As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAdd As System.Windows.Forms.MenuItem
    Friend WithEvents MenuEdit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuDelete As System.Windows.Forms.MenuItem
    Friend WithEvents LvInfo As System.Windows.Forms.ListView
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuSetting = New System.Windows.Forms.ContextMenu()
        Me.MenuFontColor = New System.Windows.Forms.MenuItem()
        Me.MenuBackColor = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuAdd = New System.Windows.Forms.MenuItem()
        Me.MenuEdit = New System.Windows.Forms.MenuItem()
        Me.MenuDelete = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuHelp = New System.Windows.Forms.MenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.LvInfo = New System.Windows.Forms.ListView()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.RoyalBlue
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(152, 222)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'MenuSetting
        '
        Me.MenuSetting.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuFontColor, Me.MenuBackColor, Me.MenuItem6, Me.MenuAdd, Me.MenuEdit, Me.MenuDelete, Me.MenuItem1, Me.MenuHelp})
        '
        'MenuFontColor
        '
        Me.MenuFontColor.Index = 0
        Me.MenuFontColor.Text = "字体颜色"
        '
        'MenuBackColor
        '
        Me.MenuBackColor.Index = 1
        Me.MenuBackColor.Text = "背景颜色"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 2
        Me.MenuItem6.Text = "-"
        '
        'MenuAdd
        '
        Me.MenuAdd.Index = 3
        Me.MenuAdd.Text = "添加球员"
        '
        'MenuEdit
        '
        Me.MenuEdit.Index = 4
        Me.MenuEdit.Text = "编辑球员"
        '
        'MenuDelete
        '
        Me.MenuDelete.Index = 5
        Me.MenuDelete.Text = "删除球员"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 6
        Me.MenuItem1.Text = "-"
        '
        'MenuHelp
        '
        Me.MenuHelp.Index = 7
        Me.MenuHelp.Text = "帮助"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'LvInfo
        '
        Me.LvInfo.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.LvInfo.BackColor = System.Drawing.Color.RosyBrown
        Me.LvInfo.ContextMenu = Me.MenuSetting
        Me.LvInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LvInfo.Location = New System.Drawing.Point(0, 0)
        Me.LvInfo.Name = "LvInfo"
        Me.LvInfo.Size = New System.Drawing.Size(152, 222)
        Me.LvInfo.SmallImageList = Me.ImageList1
        Me.LvInfo.TabIndex = 1
        Me.LvInfo.View = System.Windows.Forms.View.SmallIcon
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(152, 222)
        Me.Controls.Add(Me.LvInfo)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "Form1"
        Me.Text = "球员信息管理程序"
        Me.ResumeLayout(False)

    End Sub

End Class
