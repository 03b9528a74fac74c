Partial Class FrmInquireResult
    Inherits System.Windows.Forms.Form

    '窗体重写 dispose 以清理组件列表。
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
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents BtExit As System.Windows.Forms.Button
    Friend WithEvents BtInquire As System.Windows.Forms.Button
    Friend WithEvents DgstInfo As System.Windows.Forms.DataGrid
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmInquireResult))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtSearchValue = New System.Windows.Forms.TextBox
        Me.BtExit = New System.Windows.Forms.Button
        Me.BtInquire = New System.Windows.Forms.Button
        Me.DgstInfo = New System.Windows.Forms.DataGrid
        Me.GroupBox2.SuspendLayout()
        CType(Me.DgstInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TxtSearchValue)
        Me.GroupBox2.Controls.Add(Me.BtExit)
        Me.GroupBox2.Controls.Add(Me.BtInquire)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(368, 88)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "查询成绩信息"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(24, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 24)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "请输入学号"
        '
        'TxtSearchValue
        '
        Me.TxtSearchValue.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtSearchValue.Location = New System.Drawing.Point(32, 48)
        Me.TxtSearchValue.Name = "TxtSearchValue"
        Me.TxtSearchValue.Size = New System.Drawing.Size(80, 23)
        Me.TxtSearchValue.TabIndex = 10
        Me.TxtSearchValue.Text = ""
        '
        'BtExit
        '
        Me.BtExit.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtExit.Location = New System.Drawing.Point(256, 39)
        Me.BtExit.Name = "BtExit"
        Me.BtExit.Size = New System.Drawing.Size(80, 32)
        Me.BtExit.TabIndex = 8
        Me.BtExit.Text = "退出查询"
        '
        'BtInquire
        '
        Me.BtInquire.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtInquire.Location = New System.Drawing.Point(144, 39)
        Me.BtInquire.Name = "BtInquire"
        Me.BtInquire.Size = New System.Drawing.Size(80, 32)
        Me.BtInquire.TabIndex = 7
        Me.BtInquire.Text = "查询"
        '
        'DgstInfo
        '
        Me.DgstInfo.DataMember = ""
        Me.DgstInfo.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DgstInfo.Location = New System.Drawing.Point(8, 104)
        Me.DgstInfo.Name = "DgstInfo"
        Me.DgstInfo.Size = New System.Drawing.Size(368, 264)
        Me.DgstInfo.TabIndex = 8
        '
        'FrmInquireResult
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(384, 373)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.DgstInfo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmInquireResult"
        Me.Text = "查询成绩"
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DgstInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
