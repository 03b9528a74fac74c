Partial Class FrmBasicInfo
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl

    '必需的设计器变量。
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmBasicInfo))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.BtUpdate = New System.Windows.Forms.Button()
        Me.BtEdit = New System.Windows.Forms.Button()
        Me.BtDelete = New System.Windows.Forms.Button()
        Me.BtClose = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RbtFemale = New System.Windows.Forms.RadioButton()
        Me.RbtMale = New System.Windows.Forms.RadioButton()
        Me.LbSex = New System.Windows.Forms.Label()
        Me.TxtTeam = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TxtCell = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtSpecial = New System.Windows.Forms.TextBox()
        Me.TxtPhone = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LbPhone = New System.Windows.Forms.Label()
        Me.LbCorp = New System.Windows.Forms.Label()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.BtDown = New System.Windows.Forms.Button()
        Me.BtUp = New System.Windows.Forms.Button()
        Me.lbname = New System.Windows.Forms.Label()
        Me.PbFace = New System.Windows.Forms.PictureBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(16, 16)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(440, 248)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.BtUpdate)
        Me.TabPage1.Controls.Add(Me.BtEdit)
        Me.TabPage1.Controls.Add(Me.BtDelete)
        Me.TabPage1.Controls.Add(Me.BtClose)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(432, 223)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "基本资料"
        '
        'BtUpdate
        '
        Me.BtUpdate.Location = New System.Drawing.Point(8, 128)
        Me.BtUpdate.Name = "BtUpdate"
        Me.BtUpdate.Size = New System.Drawing.Size(50, 23)
        Me.BtUpdate.TabIndex = 13
        Me.BtUpdate.Text = "更新"
        '
        'BtEdit
        '
        Me.BtEdit.Location = New System.Drawing.Point(8, 96)
        Me.BtEdit.Name = "BtEdit"
        Me.BtEdit.Size = New System.Drawing.Size(50, 23)
        Me.BtEdit.TabIndex = 12
        Me.BtEdit.Text = "编辑"
        '
        'BtDelete
        '
        Me.BtDelete.Location = New System.Drawing.Point(8, 164)
        Me.BtDelete.Name = "BtDelete"
        Me.BtDelete.Size = New System.Drawing.Size(50, 23)
        Me.BtDelete.TabIndex = 11
        Me.BtDelete.Text = "删除"
        '
        'BtClose
        '
        Me.BtClose.Location = New System.Drawing.Point(8, 193)
        Me.BtClose.Name = "BtClose"
        Me.BtClose.Size = New System.Drawing.Size(50, 23)
        Me.BtClose.TabIndex = 10
        Me.BtClose.Text = "关闭"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.RbtFemale)
        Me.GroupBox1.Controls.Add(Me.RbtMale)
        Me.GroupBox1.Controls.Add(Me.LbSex)
        Me.GroupBox1.Controls.Add(Me.TxtTeam)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.LbCorp)
        Me.GroupBox1.Controls.Add(Me.TxtName)
        Me.GroupBox1.Controls.Add(Me.BtDown)
        Me.GroupBox1.Controls.Add(Me.BtUp)
        Me.GroupBox1.Controls.Add(Me.lbname)
        Me.GroupBox1.Controls.Add(Me.PbFace)
        Me.GroupBox1.Location = New System.Drawing.Point(65, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(359, 212)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(14, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 17)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "头像"
        '
        'RbtFemale
        '
        Me.RbtFemale.Location = New System.Drawing.Point(309, 24)
        Me.RbtFemale.Name = "RbtFemale"
        Me.RbtFemale.Size = New System.Drawing.Size(39, 25)
        Me.RbtFemale.TabIndex = 16
        Me.RbtFemale.Text = "女"
        '
        'RbtMale
        '
        Me.RbtMale.Location = New System.Drawing.Point(271, 24)
        Me.RbtMale.Name = "RbtMale"
        Me.RbtMale.Size = New System.Drawing.Size(39, 25)
        Me.RbtMale.TabIndex = 15
        Me.RbtMale.Text = "男"
        '
        'LbSex
        '
        Me.LbSex.AutoSize = True
        Me.LbSex.Location = New System.Drawing.Point(231, 30)
        Me.LbSex.Name = "LbSex"
        Me.LbSex.Size = New System.Drawing.Size(29, 17)
        Me.LbSex.TabIndex = 14
        Me.LbSex.Text = "性别"
        '
        'TxtTeam
        '
        Me.TxtTeam.Location = New System.Drawing.Point(149, 54)
        Me.TxtTeam.Name = "TxtTeam"
        Me.TxtTeam.Size = New System.Drawing.Size(201, 21)
        Me.TxtTeam.TabIndex = 13
        Me.TxtTeam.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TxtCell)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TxtSpecial)
        Me.GroupBox2.Controls.Add(Me.TxtPhone)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.LbPhone)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 74)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(343, 131)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        '
        'TxtCell
        '
        Me.TxtCell.Location = New System.Drawing.Point(224, 24)
        Me.TxtCell.Name = "TxtCell"
        Me.TxtCell.Size = New System.Drawing.Size(99, 21)
        Me.TxtCell.TabIndex = 21
        Me.TxtCell.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(176, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 17)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "手机："
        '
        'TxtSpecial
        '
        Me.TxtSpecial.Location = New System.Drawing.Point(64, 64)
        Me.TxtSpecial.Multiline = True
        Me.TxtSpecial.Name = "TxtSpecial"
        Me.TxtSpecial.Size = New System.Drawing.Size(252, 56)
        Me.TxtSpecial.TabIndex = 19
        Me.TxtSpecial.Text = ""
        '
        'TxtPhone
        '
        Me.TxtPhone.Location = New System.Drawing.Point(64, 24)
        Me.TxtPhone.Name = "TxtPhone"
        Me.TxtPhone.Size = New System.Drawing.Size(99, 21)
        Me.TxtPhone.TabIndex = 17
        Me.TxtPhone.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(0, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 17)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "个人特点："
        '
        'LbPhone
        '
        Me.LbPhone.AutoSize = True
        Me.LbPhone.Location = New System.Drawing.Point(16, 32)
        Me.LbPhone.Name = "LbPhone"
        Me.LbPhone.Size = New System.Drawing.Size(42, 17)
        Me.LbPhone.TabIndex = 12
        Me.LbPhone.Text = "电话："
        '
        'LbCorp
        '
        Me.LbCorp.AutoSize = True
        Me.LbCorp.Location = New System.Drawing.Point(83, 57)
        Me.LbCorp.Name = "LbCorp"
        Me.LbCorp.Size = New System.Drawing.Size(66, 17)
        Me.LbCorp.TabIndex = 6
        Me.LbCorp.Text = "所属球队："
        '
        'TxtName
        '
        Me.TxtName.Location = New System.Drawing.Point(149, 27)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(73, 21)
        Me.TxtName.TabIndex = 5
        Me.TxtName.Text = ""
        '
        'BtDown
        '
        Me.BtDown.Image = CType(resources.GetObject("BtDown.Image"), System.Drawing.Image)
        Me.BtDown.Location = New System.Drawing.Point(43, 50)
        Me.BtDown.Name = "BtDown"
        Me.BtDown.Size = New System.Drawing.Size(15, 15)
        Me.BtDown.TabIndex = 4
        '
        'BtUp
        '
        Me.BtUp.Image = CType(resources.GetObject("BtUp.Image"), System.Drawing.Image)
        Me.BtUp.Location = New System.Drawing.Point(43, 35)
        Me.BtUp.Name = "BtUp"
        Me.BtUp.Size = New System.Drawing.Size(15, 15)
        Me.BtUp.TabIndex = 3
        '
        'lbname
        '
        Me.lbname.AutoSize = True
        Me.lbname.Location = New System.Drawing.Point(85, 30)
        Me.lbname.Name = "lbname"
        Me.lbname.Size = New System.Drawing.Size(42, 17)
        Me.lbname.TabIndex = 0
        Me.lbname.Text = "姓名："
        '
        'PbFace
        '
        Me.PbFace.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PbFace.Location = New System.Drawing.Point(10, 34)
        Me.PbFace.Name = "PbFace"
        Me.PbFace.Size = New System.Drawing.Size(32, 32)
        Me.PbFace.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbFace.TabIndex = 2
        Me.PbFace.TabStop = False
        '
        'FrmBasicInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(472, 294)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "FrmBasicInfo"
        Me.Text = "基本资料"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtDelete As System.Windows.Forms.Button
    Friend WithEvents BtClose As System.Windows.Forms.Button
    Friend WithEvents BtEdit As System.Windows.Forms.Button
    Friend WithEvents BtUpdate As System.Windows.Forms.Button
    Friend WithEvents PbFace As System.Windows.Forms.PictureBox
    Friend WithEvents lbname As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents BtUp As System.Windows.Forms.Button
    Friend WithEvents BtDown As System.Windows.Forms.Button
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents LbCorp As System.Windows.Forms.Label
    Friend WithEvents LbPhone As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtPhone As System.Windows.Forms.TextBox
    Friend WithEvents LbSex As System.Windows.Forms.Label
    Friend WithEvents TxtSpecial As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtCell As System.Windows.Forms.TextBox
    Friend WithEvents RbtMale As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtTeam As System.Windows.Forms.TextBox
    Friend WithEvents RbtFemale As System.Windows.Forms.RadioButton

End Class
