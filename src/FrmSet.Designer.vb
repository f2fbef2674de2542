<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSet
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
        Me.GBSet = New System.Windows.Forms.GroupBox()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.CheckSound = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CbTime = New System.Windows.Forms.ComboBox()
        Me.CheckAuto = New System.Windows.Forms.CheckBox()
        Me.GBSet.SuspendLayout()
        Me.SuspendLayout()
        '
        'GBSet
        '
        Me.GBSet.Controls.Add(Me.BtnSave)
        Me.GBSet.Controls.Add(Me.CheckSound)
        Me.GBSet.Controls.Add(Me.Label1)
        Me.GBSet.Controls.Add(Me.CbTime)
        Me.GBSet.Controls.Add(Me.CheckAuto)
        Me.GBSet.Location = New System.Drawing.Point(12, 12)
        Me.GBSet.Name = "GBSet"
        Me.GBSet.Size = New System.Drawing.Size(162, 177)
        Me.GBSet.TabIndex = 0
        Me.GBSet.TabStop = False
        Me.GBSet.Text = "设 置"
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(23, 136)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(109, 31)
        Me.BtnSave.TabIndex = 5
        Me.BtnSave.Text = "保存并关闭"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'CheckSound
        '
        Me.CheckSound.AutoSize = True
        Me.CheckSound.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckSound.Location = New System.Drawing.Point(23, 59)
        Me.CheckSound.Name = "CheckSound"
        Me.CheckSound.Size = New System.Drawing.Size(112, 24)
        Me.CheckSound.TabIndex = 4
        Me.CheckSound.Text = "启用声音提示"
        Me.CheckSound.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 86)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(121, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "自动查询时间间隔"
        '
        'CbTime
        '
        Me.CbTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CbTime.FormattingEnabled = True
        Me.CbTime.Items.AddRange(New Object() {"15 分钟", "30 分钟", "1  小时", "2  小时"})
        Me.CbTime.Location = New System.Drawing.Point(23, 109)
        Me.CbTime.Name = "CbTime"
        Me.CbTime.Size = New System.Drawing.Size(109, 20)
        Me.CbTime.TabIndex = 2
        '
        'CheckAuto
        '
        Me.CheckAuto.AutoSize = True
        Me.CheckAuto.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckAuto.Location = New System.Drawing.Point(23, 29)
        Me.CheckAuto.Name = "CheckAuto"
        Me.CheckAuto.Size = New System.Drawing.Size(112, 24)
        Me.CheckAuto.TabIndex = 0
        Me.CheckAuto.Text = "开机自动运行"
        Me.CheckAuto.UseVisualStyleBackColor = True
        '
        'FrmSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(192, 201)
        Me.Controls.Add(Me.GBSet)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmSet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "软件设置"
        Me.GBSet.ResumeLayout(False)
        Me.GBSet.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GBSet As System.Windows.Forms.GroupBox
    Friend WithEvents CheckAuto As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CbTime As System.Windows.Forms.ComboBox
    Friend WithEvents CheckSound As System.Windows.Forms.CheckBox
    Friend WithEvents BtnSave As System.Windows.Forms.Button
End Class
