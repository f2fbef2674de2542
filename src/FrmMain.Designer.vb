<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.GB1 = New System.Windows.Forms.GroupBox
        Me.LblCom = New System.Windows.Forms.Label
        Me.CbCom = New System.Windows.Forms.ComboBox
        Me.LblNo = New System.Windows.Forms.Label
        Me.TxtNo = New System.Windows.Forms.TextBox
        Me.LblRemark = New System.Windows.Forms.Label
        Me.TxtRemark = New System.Windows.Forms.TextBox
        Me.BtnAdd = New System.Windows.Forms.Button
        Me.GB2 = New System.Windows.Forms.GroupBox
        Me.TxtInfoAll = New System.Windows.Forms.TextBox
        Me.BtnEdit = New System.Windows.Forms.Button
        Me.BtnSet = New System.Windows.Forms.Button
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GB1.SuspendLayout()
        Me.GB2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GB1
        '
        Me.GB1.Controls.Add(Me.LblCom)
        Me.GB1.Controls.Add(Me.CbCom)
        Me.GB1.Controls.Add(Me.LblNo)
        Me.GB1.Controls.Add(Me.TxtNo)
        Me.GB1.Controls.Add(Me.LblRemark)
        Me.GB1.Controls.Add(Me.TxtRemark)
        Me.GB1.Controls.Add(Me.BtnAdd)
        Me.GB1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GB1.Location = New System.Drawing.Point(12, 12)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(420, 110)
        Me.GB1.TabIndex = 0
        Me.GB1.TabStop = False
        Me.GB1.Text = "添加快递单号"
        '
        'LblCom
        '
        Me.LblCom.AutoSize = True
        Me.LblCom.Location = New System.Drawing.Point(10, 24)
        Me.LblCom.Name = "LblCom"
        Me.LblCom.Text = "快递公司"
        '
        'CbCom
        '
        Me.CbCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbCom.FormattingEnabled = True
        Me.CbCom.Items.AddRange(New Object() {"顺丰速运", "中通快递", "圆通速递", "韵达快递", "申通快递", "EMS"})
        Me.CbCom.Location = New System.Drawing.Point(80, 20)
        Me.CbCom.Name = "CbCom"
        Me.CbCom.Size = New System.Drawing.Size(120, 25)
        Me.CbCom.TabIndex = 1
        '
        'LblNo
        '
        Me.LblNo.AutoSize = True
        Me.LblNo.Location = New System.Drawing.Point(10, 52)
        Me.LblNo.Name = "LblNo"
        Me.LblNo.Text = "快递单号"
        '
        'TxtNo
        '
        Me.TxtNo.Location = New System.Drawing.Point(80, 48)
        Me.TxtNo.Name = "TxtNo"
        Me.TxtNo.Size = New System.Drawing.Size(220, 23)
        Me.TxtNo.TabIndex = 2
        '
        'LblRemark
        '
        Me.LblRemark.AutoSize = True
        Me.LblRemark.Location = New System.Drawing.Point(10, 80)
        Me.LblRemark.Name = "LblRemark"
        Me.LblRemark.Text = "备注"
        '
        'TxtRemark
        '
        Me.TxtRemark.Location = New System.Drawing.Point(80, 76)
        Me.TxtRemark.Name = "TxtRemark"
        Me.TxtRemark.Size = New System.Drawing.Size(220, 23)
        Me.TxtRemark.TabIndex = 3
        '
        'BtnAdd
        '
        Me.BtnAdd.Location = New System.Drawing.Point(312, 46)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(96, 54)
        Me.BtnAdd.TabIndex = 4
        Me.BtnAdd.Text = "添加"
        Me.BtnAdd.UseVisualStyleBackColor = True
        '
        'GB2
        '
        Me.GB2.Controls.Add(Me.TxtInfoAll)
        Me.GB2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GB2.Location = New System.Drawing.Point(12, 128)
        Me.GB2.Name = "GB2"
        Me.GB2.Size = New System.Drawing.Size(420, 250)
        Me.GB2.TabIndex = 5
        Me.GB2.TabStop = False
        Me.GB2.Text = "最新物流信息"
        '
        'TxtInfoAll
        '
        Me.TxtInfoAll.Location = New System.Drawing.Point(6, 22)
        Me.TxtInfoAll.Multiline = True
        Me.TxtInfoAll.Name = "TxtInfoAll"
        Me.TxtInfoAll.ReadOnly = True
        Me.TxtInfoAll.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtInfoAll.Size = New System.Drawing.Size(408, 222)
        Me.TxtInfoAll.TabIndex = 6
        Me.TxtInfoAll.Text = "添加快递单号后，快递最新信息将在这里显示" & vbNewLine & "最多可同时追踪5个快递单号信息" & vbNewLine & "在运单管理中可查看运单详情、手动更新运单信息、删除单号" & vbNewLine & "在软件设置中可调整自动查询时间间隔（15分钟-2小时）" & vbNewLine & "快递信息更新后, 系统托盘图标将有信息及声音提示"
        '
        'BtnEdit
        '
        Me.BtnEdit.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnEdit.Location = New System.Drawing.Point(12, 386)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(205, 36)
        Me.BtnEdit.TabIndex = 7
        Me.BtnEdit.Text = "运单管理"
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'BtnSet
        '
        Me.BtnSet.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnSet.Location = New System.Drawing.Point(227, 386)
        Me.BtnSet.Name = "BtnSet"
        Me.BtnSet.Size = New System.Drawing.Size(205, 36)
        Me.BtnSet.TabIndex = 8
        Me.BtnSet.Text = "软件设置"
        Me.BtnSet.UseVisualStyleBackColor = True
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "快递查询"
        Me.NotifyIcon1.Visible = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(444, 432)
        Me.Controls.Add(Me.BtnSet)
        Me.Controls.Add(Me.BtnEdit)
        Me.Controls.Add(Me.GB2)
        Me.Controls.Add(Me.GB1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "快递查询"
        Me.GB1.ResumeLayout(False)
        Me.GB1.PerformLayout()
        Me.GB2.ResumeLayout(False)
        Me.GB2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents LblCom As System.Windows.Forms.Label
    Friend WithEvents CbCom As System.Windows.Forms.ComboBox
    Friend WithEvents LblNo As System.Windows.Forms.Label
    Friend WithEvents TxtNo As System.Windows.Forms.TextBox
    Friend WithEvents LblRemark As System.Windows.Forms.Label
    Friend WithEvents TxtRemark As System.Windows.Forms.TextBox
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents GB2 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtInfoAll As System.Windows.Forms.TextBox
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnSet As System.Windows.Forms.Button
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
