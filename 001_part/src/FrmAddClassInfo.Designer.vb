Partial Public Class FrmAddClassInfo
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    '窗体重写 Dispose，以清理组件列表。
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
    Friend WithEvents TxtClassno As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtOK As System.Windows.Forms.Button
    Friend WithEvents BtCancel As System.Windows.Forms.Button
    Friend WithEvents TxtInspector As System.Windows.Forms.TextBox
    Friend WithEvents TxtClassroom As System.Windows.Forms.TextBox
    Friend WithEvents ComboGrade As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmAddClassInfo))
        Me.TxtClassno = New System.Windows.Forms.TextBox
        Me.TxtInspector = New System.Windows.Forms.TextBox
        Me.TxtClassroom = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.BtOK = New System.Windows.Forms.Button
        Me.BtCancel = New System.Windows.Forms.Button
        Me.ComboGrade = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'TxtClassno
        '
        Me.TxtClassno.Location = New System.Drawing.Point(80, 16)
        Me.TxtClassno.Name = "TxtClassno"
        Me.TxtClassno.Size = New System.Drawing.Size(64, 21)
        Me.TxtClassno.TabIndex = 0
        Me.TxtClassno.Text = ""
        '
        'TxtInspector
        '
        Me.TxtInspector.Location = New System.Drawing.Point(80, 56)
        Me.TxtInspector.Name = "TxtInspector"
        Me.TxtInspector.Size = New System.Drawing.Size(64, 21)
        Me.TxtInspector.TabIndex = 1
        Me.TxtInspector.Text = ""
        '
        'TxtClassroom
        '
        Me.TxtClassroom.Location = New System.Drawing.Point(216, 64)
        Me.TxtClassroom.Name = "TxtClassroom"
        Me.TxtClassroom.Size = New System.Drawing.Size(80, 21)
        Me.TxtClassroom.TabIndex = 2
        Me.TxtClassroom.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 19)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "班号："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(152, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 19)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "年级："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 19)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "班主任："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(152, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 19)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "教室："
        '
        'BtOK
        '
        Me.BtOK.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtOK.Location = New System.Drawing.Point(40, 96)
        Me.BtOK.Name = "BtOK"
        Me.BtOK.Size = New System.Drawing.Size(88, 32)
        Me.BtOK.TabIndex = 7
        Me.BtOK.Text = "确认添加"
        '
        'BtCancel
        '
        Me.BtCancel.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtCancel.Location = New System.Drawing.Point(192, 96)
        Me.BtCancel.Name = "BtCancel"
        Me.BtCancel.Size = New System.Drawing.Size(88, 32)
        Me.BtCancel.TabIndex = 8
        Me.BtCancel.Text = "取消添加"
        '
        'ComboGrade
        '
        Me.ComboGrade.Items.AddRange(New Object() {"初一", "初二", "初三", "高一", "高二", "高三"})
        Me.ComboGrade.Location = New System.Drawing.Point(216, 16)
        Me.ComboGrade.Name = "ComboGrade"
        Me.ComboGrade.Size = New System.Drawing.Size(80, 20)
        Me.ComboGrade.TabIndex = 9
        '
        'FrmAddClassInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(312, 141)
        Me.Controls.Add(Me.ComboGrade)
        Me.Controls.Add(Me.BtCancel)
        Me.Controls.Add(Me.BtOK)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtClassroom)
        Me.Controls.Add(Me.TxtInspector)
        Me.Controls.Add(Me.TxtClassno)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAddClassInfo"
        Me.Text = "添加班级信息"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
