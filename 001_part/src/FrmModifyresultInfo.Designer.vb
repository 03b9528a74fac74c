Partial Class FrmModifyResultInfo
    Inherits System.Windows.Forms.Form

    '窗体重写 Dispose 以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BtModify As System.Windows.Forms.Button
    Friend WithEvents BtUpdate As System.Windows.Forms.Button
    Friend WithEvents BtDelete As System.Windows.Forms.Button
    Friend WithEvents BtCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtFirst As System.Windows.Forms.Button
    Friend WithEvents BtPrev As System.Windows.Forms.Button
    Friend WithEvents BtLast As System.Windows.Forms.Button
    Friend WithEvents BtNext As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtCourseno As System.Windows.Forms.TextBox
    Friend WithEvents TxtSID As System.Windows.Forms.TextBox
    Friend WithEvents Txtresult As System.Windows.Forms.TextBox
    Friend WithEvents Txtdate As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmModifyResultInfo))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtModify = New System.Windows.Forms.Button
        Me.BtUpdate = New System.Windows.Forms.Button
        Me.BtDelete = New System.Windows.Forms.Button
        Me.BtCancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BtFirst = New System.Windows.Forms.Button
        Me.BtPrev = New System.Windows.Forms.Button
        Me.BtLast = New System.Windows.Forms.Button
        Me.BtNext = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtCourseno = New System.Windows.Forms.TextBox
        Me.TxtSID = New System.Windows.Forms.TextBox
        Me.Txtresult = New System.Windows.Forms.TextBox
        Me.Txtdate = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.BtModify)
        Me.GroupBox2.Controls.Add(Me.BtUpdate)
        Me.GroupBox2.Controls.Add(Me.BtDelete)
        Me.GroupBox2.Controls.Add(Me.BtCancel)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 152)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(480, 56)
        Me.GroupBox2.TabIndex = 74
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "修改成绩信息"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.Location = New System.Drawing.Point(80, -184)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 19)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "课程编号："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(256, -192)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 19)
        Me.Label4.TabIndex = 49
        Me.Label4.Text = "分数"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(264, -240)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 19)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "学号"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(72, -240)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 19)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "考试时间"
        '
        'BtModify
        '
        Me.BtModify.Location = New System.Drawing.Point(16, 16)
        Me.BtModify.Name = "BtModify"
        Me.BtModify.Size = New System.Drawing.Size(104, 32)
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
        Me.BtDelete.Location = New System.Drawing.Point(360, 16)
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtFirst)
        Me.GroupBox1.Controls.Add(Me.BtPrev)
        Me.GroupBox1.Controls.Add(Me.BtLast)
        Me.GroupBox1.Controls.Add(Me.BtNext)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 88)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 56)
        Me.GroupBox1.TabIndex = 73
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "查看班级信息"
        '
        'BtFirst
        '
        Me.BtFirst.Location = New System.Drawing.Point(16, 16)
        Me.BtFirst.Name = "BtFirst"
        Me.BtFirst.Size = New System.Drawing.Size(104, 32)
        Me.BtFirst.TabIndex = 46
        Me.BtFirst.Text = "第一条记录"
        '
        'BtPrev
        '
        Me.BtPrev.Location = New System.Drawing.Point(136, 16)
        Me.BtPrev.Name = "BtPrev"
        Me.BtPrev.Size = New System.Drawing.Size(104, 32)
        Me.BtPrev.TabIndex = 1
        Me.BtPrev.Text = "上一条记录"
        '
        'BtLast
        '
        Me.BtLast.Location = New System.Drawing.Point(368, 16)
        Me.BtLast.Name = "BtLast"
        Me.BtLast.Size = New System.Drawing.Size(104, 32)
        Me.BtLast.TabIndex = 45
        Me.BtLast.Text = "最后一条记录"
        '
        'BtNext
        '
        Me.BtNext.Location = New System.Drawing.Point(256, 16)
        Me.BtNext.Name = "BtNext"
        Me.BtNext.Size = New System.Drawing.Size(104, 32)
        Me.BtNext.TabIndex = 44
        Me.BtNext.Text = "下一条记录"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 19)
        Me.Label3.TabIndex = 82
        Me.Label3.Text = "课程编号："
        '
        'TxtCourseno
        '
        Me.TxtCourseno.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtCourseno.Location = New System.Drawing.Point(112, 48)
        Me.TxtCourseno.Name = "TxtCourseno"
        Me.TxtCourseno.Size = New System.Drawing.Size(144, 21)
        Me.TxtCourseno.TabIndex = 81
        Me.TxtCourseno.Text = ""
        '
        'TxtSID
        '
        Me.TxtSID.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtSID.Location = New System.Drawing.Point(320, 16)
        Me.TxtSID.Name = "TxtSID"
        Me.TxtSID.Size = New System.Drawing.Size(168, 21)
        Me.TxtSID.TabIndex = 80
        Me.TxtSID.Text = ""
        '
        'Txtresult
        '
        Me.Txtresult.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txtresult.Location = New System.Drawing.Point(320, 56)
        Me.Txtresult.Name = "Txtresult"
        Me.Txtresult.Size = New System.Drawing.Size(168, 21)
        Me.Txtresult.TabIndex = 79
        Me.Txtresult.Text = ""
        '
        'Txtdate
        '
        Me.Txtdate.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txtdate.Location = New System.Drawing.Point(112, 16)
        Me.Txtdate.Name = "Txtdate"
        Me.Txtdate.Size = New System.Drawing.Size(144, 21)
        Me.Txtdate.TabIndex = 78
        Me.Txtdate.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Location = New System.Drawing.Point(272, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 19)
        Me.Label6.TabIndex = 77
        Me.Label6.Text = "分数"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.Location = New System.Drawing.Point(272, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 19)
        Me.Label7.TabIndex = 76
        Me.Label7.Text = "学号"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 19)
        Me.Label8.TabIndex = 75
        Me.Label8.Text = "考试时间"
        '
        'FrmModifyResultInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(496, 221)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtCourseno)
        Me.Controls.Add(Me.TxtSID)
        Me.Controls.Add(Me.Txtresult)
        Me.Controls.Add(Me.Txtdate)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmModifyResultInfo"
        Me.Text = "修改成绩信息"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
