<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmModifyClassInfo
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BtFirst As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BtNext As System.Windows.Forms.Button
    Friend WithEvents BtLast As System.Windows.Forms.Button
    Friend WithEvents BtPrev As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BtModify As System.Windows.Forms.Button
    Friend WithEvents BtUpdate As System.Windows.Forms.Button
    Friend WithEvents BtDelete As System.Windows.Forms.Button
    Friend WithEvents BtCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboGrade As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtClassroom As System.Windows.Forms.TextBox
    Friend WithEvents TxtInspector As System.Windows.Forms.TextBox
    Friend WithEvents TxtClassno As System.Windows.Forms.TextBox
    '注意：以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmModifyClassInfo))
        Me.BtFirst = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.BtNext = New System.Windows.Forms.Button
        Me.BtLast = New System.Windows.Forms.Button
        Me.BtPrev = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.BtModify = New System.Windows.Forms.Button
        Me.BtUpdate = New System.Windows.Forms.Button
        Me.BtDelete = New System.Windows.Forms.Button
        Me.BtCancel = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ComboGrade = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtClassroom = New System.Windows.Forms.TextBox
        Me.TxtInspector = New System.Windows.Forms.TextBox
        Me.TxtClassno = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtFirst
        '
        Me.BtFirst.Location = New System.Drawing.Point(16, 16)
        Me.BtFirst.Name = "BtFirst"
        Me.BtFirst.Size = New System.Drawing.Size(104, 32)
        Me.BtFirst.TabIndex = 46
        Me.BtFirst.Text = "第一条记录"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(-86, 104)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 17)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "备注"
        '
        'BtNext
        '
        Me.BtNext.Location = New System.Drawing.Point(256, 16)
        Me.BtNext.Name = "BtNext"
        Me.BtNext.Size = New System.Drawing.Size(104, 32)
        Me.BtNext.TabIndex = 44
        Me.BtNext.Text = "下一条记录"
        '
        'BtLast
        '
        Me.BtLast.Location = New System.Drawing.Point(368, 16)
        Me.BtLast.Name = "BtLast"
        Me.BtLast.Size = New System.Drawing.Size(104, 32)
        Me.BtLast.TabIndex = 45
        Me.BtLast.Text = "最后一条记录"
        '
        'BtPrev
        '
        Me.BtPrev.Location = New System.Drawing.Point(136, 16)
        Me.BtPrev.Name = "BtPrev"
        Me.BtPrev.Size = New System.Drawing.Size(104, 32)
        Me.BtPrev.TabIndex = 1
        Me.BtPrev.Text = "上一条记录"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtFirst)
        Me.GroupBox1.Controls.Add(Me.BtPrev)
        Me.GroupBox1.Controls.Add(Me.BtLast)
        Me.GroupBox1.Controls.Add(Me.BtNext)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 72)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(488, 56)
        Me.GroupBox1.TabIndex = 61
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "查看班级信息"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(-94, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 17)
        Me.Label12.TabIndex = 48
        Me.Label12.Text = "班级"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(-94, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 17)
        Me.Label4.TabIndex = 49
        Me.Label4.Text = "入校时间"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(-93, -5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 17)
        Me.Label11.TabIndex = 47
        Me.Label11.Text = "性别"
        '
        'BtModify
        '
        Me.BtModify.Location = New System.Drawing.Point(16, 16)
        Me.BtModify.Name = "BtModify"
        Me.BtModify.Size = New System.Drawing.Size(96, 32)
        Me.BtModify.TabIndex = 46
        Me.BtModify.Text = "修改记录"
        '
        'BtUpdate
        '
        Me.BtUpdate.Location = New System.Drawing.Point(136, 16)
        Me.BtUpdate.Name = "BtUpdate"
        Me.BtUpdate.Size = New System.Drawing.Size(104, 32)
        Me.BtUpdate.TabIndex = 1
        Me.BtUpdate.Text = "更新数据"
        '
        'BtDelete
        '
        Me.BtDelete.Location = New System.Drawing.Point(368, 16)
        Me.BtDelete.Name = "BtDelete"
        Me.BtDelete.Size = New System.Drawing.Size(104, 32)
        Me.BtDelete.TabIndex = 45
        Me.BtDelete.Text = "删除记录"
        '
        'BtCancel
        '
        Me.BtCancel.Location = New System.Drawing.Point(248, 16)
        Me.BtCancel.Name = "BtCancel"
        Me.BtCancel.Size = New System.Drawing.Size(104, 32)
        Me.BtCancel.TabIndex = 44
        Me.BtCancel.Text = "取消修改记录"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BtModify)
        Me.GroupBox2.Controls.Add(Me.BtUpdate)
        Me.GroupBox2.Controls.Add(Me.BtDelete)
        Me.GroupBox2.Controls.Add(Me.BtCancel)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 144)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(488, 56)
        Me.GroupBox2.TabIndex = 62
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "修改班级信息"
        '
        'ComboGrade
        '
        Me.ComboGrade.Items.AddRange(New Object() {"初一", "初二", "初三", "高一", "高二", "高三"})
        Me.ComboGrade.Location = New System.Drawing.Point(328, 16)
        Me.ComboGrade.Name = "ComboGrade"
        Me.ComboGrade.Size = New System.Drawing.Size(168, 20)
        Me.ComboGrade.TabIndex = 70
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(272, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 19)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "教室："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 19)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "班主任："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(264, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 19)
        Me.Label2.TabIndex = 67
        Me.Label2.Text = "年级："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(24, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 19)
        Me.Label5.TabIndex = 66
        Me.Label5.Text = "班号："
        '
        'TxtClassroom
        '
        Me.TxtClassroom.Location = New System.Drawing.Point(328, 48)
        Me.TxtClassroom.Name = "TxtClassroom"
        Me.TxtClassroom.Size = New System.Drawing.Size(168, 21)
        Me.TxtClassroom.TabIndex = 65
        Me.TxtClassroom.Text = ""
        '
        'TxtInspector
        '
        Me.TxtInspector.Location = New System.Drawing.Point(96, 48)
        Me.TxtInspector.Name = "TxtInspector"
        Me.TxtInspector.Size = New System.Drawing.Size(144, 21)
        Me.TxtInspector.TabIndex = 64
        Me.TxtInspector.Text = ""
        '
        'TxtClassno
        '
        Me.TxtClassno.Location = New System.Drawing.Point(96, 16)
        Me.TxtClassno.Name = "TxtClassno"
        Me.TxtClassno.Size = New System.Drawing.Size(144, 21)
        Me.TxtClassno.TabIndex = 63
        Me.TxtClassno.Text = ""
        '
        'FrmModifyClassInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(504, 205)
        Me.Controls.Add(Me.ComboGrade)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TxtClassroom)
        Me.Controls.Add(Me.TxtInspector)
        Me.Controls.Add(Me.TxtClassno)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmModifyClassInfo"
        Me.Text = "修改班级信息"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
