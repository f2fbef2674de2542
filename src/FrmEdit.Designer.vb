<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEdit))
        Me.G1 = New System.Windows.Forms.GroupBox
        Me.BtnCopy1 = New System.Windows.Forms.Button
        Me.BtnRe1 = New System.Windows.Forms.Button
        Me.BtnDel1 = New System.Windows.Forms.Button
        Me.Txt1 = New System.Windows.Forms.TextBox
        Me.G2 = New System.Windows.Forms.GroupBox
        Me.BtnCopy2 = New System.Windows.Forms.Button
        Me.BtnRe2 = New System.Windows.Forms.Button
        Me.BtnDel2 = New System.Windows.Forms.Button
        Me.Txt2 = New System.Windows.Forms.TextBox
        Me.G3 = New System.Windows.Forms.GroupBox
        Me.BtnCopy3 = New System.Windows.Forms.Button
        Me.BtnRe3 = New System.Windows.Forms.Button
        Me.BtnDel3 = New System.Windows.Forms.Button
        Me.Txt3 = New System.Windows.Forms.TextBox
        Me.G4 = New System.Windows.Forms.GroupBox
        Me.BtnCopy4 = New System.Windows.Forms.Button
        Me.BtnRe4 = New System.Windows.Forms.Button
        Me.BtnDel4 = New System.Windows.Forms.Button
        Me.Txt4 = New System.Windows.Forms.TextBox
        Me.G5 = New System.Windows.Forms.GroupBox
        Me.BtnCopy5 = New System.Windows.Forms.Button
        Me.BtnRe5 = New System.Windows.Forms.Button
        Me.BtnDel5 = New System.Windows.Forms.Button
        Me.Txt5 = New System.Windows.Forms.TextBox
        Me.BtnBack = New System.Windows.Forms.Button
        Me.LinkFYI = New System.Windows.Forms.LinkLabel
        Me.G1.SuspendLayout()
        Me.G2.SuspendLayout()
        Me.G3.SuspendLayout()
        Me.G4.SuspendLayout()
        Me.G5.SuspendLayout()
        Me.SuspendLayout()
        '
        'G1
        '
        Me.G1.Controls.Add(Me.BtnCopy1)
        Me.G1.Controls.Add(Me.BtnRe1)
        Me.G1.Controls.Add(Me.BtnDel1)
        Me.G1.Controls.Add(Me.Txt1)
        Me.G1.Enabled = False
        Me.G1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.G1.Location = New System.Drawing.Point(12, 12)
        Me.G1.Name = "G1"
        Me.G1.Size = New System.Drawing.Size(595, 100)
        Me.G1.TabIndex = 4
        Me.G1.TabStop = False
        Me.G1.Text = "暂无物流信息"
        '
        'BtnCopy1
        '
        Me.BtnCopy1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnCopy1.Location = New System.Drawing.Point(516, 46)
        Me.BtnCopy1.Name = "BtnCopy1"
        Me.BtnCopy1.Size = New System.Drawing.Size(70, 22)
        Me.BtnCopy1.TabIndex = 11
        Me.BtnCopy1.Tag = " "
        Me.BtnCopy1.Text = "复制单号"
        Me.BtnCopy1.UseVisualStyleBackColor = True
        '
        'BtnRe1
        '
        Me.BtnRe1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnRe1.Location = New System.Drawing.Point(516, 20)
        Me.BtnRe1.Name = "BtnRe1"
        Me.BtnRe1.Size = New System.Drawing.Size(70, 22)
        Me.BtnRe1.TabIndex = 0
        Me.BtnRe1.Tag = " "
        Me.BtnRe1.Text = "更 新"
        Me.BtnRe1.UseVisualStyleBackColor = True
        '
        'BtnDel1
        '
        Me.BtnDel1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnDel1.Location = New System.Drawing.Point(516, 72)
        Me.BtnDel1.Name = "BtnDel1"
        Me.BtnDel1.Size = New System.Drawing.Size(70, 22)
        Me.BtnDel1.TabIndex = 1
        Me.BtnDel1.Text = "删 除"
        Me.BtnDel1.UseVisualStyleBackColor = True
        '
        'Txt1
        '
        Me.Txt1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt1.Location = New System.Drawing.Point(6, 20)
        Me.Txt1.Multiline = True
        Me.Txt1.Name = "Txt1"
        Me.Txt1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt1.Size = New System.Drawing.Size(505, 74)
        Me.Txt1.TabIndex = 10
        '
        'G2
        '
        Me.G2.Controls.Add(Me.BtnCopy2)
        Me.G2.Controls.Add(Me.BtnRe2)
        Me.G2.Controls.Add(Me.BtnDel2)
        Me.G2.Controls.Add(Me.Txt2)
        Me.G2.Enabled = False
        Me.G2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.G2.Location = New System.Drawing.Point(12, 118)
        Me.G2.Name = "G2"
        Me.G2.Size = New System.Drawing.Size(595, 100)
        Me.G2.TabIndex = 5
        Me.G2.TabStop = False
        Me.G2.Text = "暂无物流信息"
        '
        'BtnCopy2
        '
        Me.BtnCopy2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnCopy2.Location = New System.Drawing.Point(516, 46)
        Me.BtnCopy2.Name = "BtnCopy2"
        Me.BtnCopy2.Size = New System.Drawing.Size(70, 22)
        Me.BtnCopy2.TabIndex = 12
        Me.BtnCopy2.Tag = " "
        Me.BtnCopy2.Text = "复制单号"
        Me.BtnCopy2.UseVisualStyleBackColor = True
        '
        'BtnRe2
        '
        Me.BtnRe2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnRe2.Location = New System.Drawing.Point(516, 20)
        Me.BtnRe2.Name = "BtnRe2"
        Me.BtnRe2.Size = New System.Drawing.Size(70, 22)
        Me.BtnRe2.TabIndex = 2
        Me.BtnRe2.Tag = " "
        Me.BtnRe2.Text = "更 新"
        Me.BtnRe2.UseVisualStyleBackColor = True
        '
        'BtnDel2
        '
        Me.BtnDel2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnDel2.Location = New System.Drawing.Point(516, 72)
        Me.BtnDel2.Name = "BtnDel2"
        Me.BtnDel2.Size = New System.Drawing.Size(70, 22)
        Me.BtnDel2.TabIndex = 3
        Me.BtnDel2.Text = "删 除"
        Me.BtnDel2.UseVisualStyleBackColor = True
        '
        'Txt2
        '
        Me.Txt2.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt2.Location = New System.Drawing.Point(6, 20)
        Me.Txt2.Multiline = True
        Me.Txt2.Name = "Txt2"
        Me.Txt2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt2.Size = New System.Drawing.Size(505, 74)
        Me.Txt2.TabIndex = 11
        '
        'G3
        '
        Me.G3.Controls.Add(Me.BtnCopy3)
        Me.G3.Controls.Add(Me.BtnRe3)
        Me.G3.Controls.Add(Me.BtnDel3)
        Me.G3.Controls.Add(Me.Txt3)
        Me.G3.Enabled = False
        Me.G3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.G3.Location = New System.Drawing.Point(12, 224)
        Me.G3.Name = "G3"
        Me.G3.Size = New System.Drawing.Size(595, 100)
        Me.G3.TabIndex = 6
        Me.G3.TabStop = False
        Me.G3.Text = "暂无物流信息"
        '
        'BtnCopy3
        '
        Me.BtnCopy3.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnCopy3.Location = New System.Drawing.Point(516, 46)
        Me.BtnCopy3.Name = "BtnCopy3"
        Me.BtnCopy3.Size = New System.Drawing.Size(70, 22)
        Me.BtnCopy3.TabIndex = 13
        Me.BtnCopy3.Tag = " "
        Me.BtnCopy3.Text = "复制单号"
        Me.BtnCopy3.UseVisualStyleBackColor = True
        '
        'BtnRe3
        '
        Me.BtnRe3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnRe3.Location = New System.Drawing.Point(516, 20)
        Me.BtnRe3.Name = "BtnRe3"
        Me.BtnRe3.Size = New System.Drawing.Size(70, 22)
        Me.BtnRe3.TabIndex = 4
        Me.BtnRe3.Tag = " "
        Me.BtnRe3.Text = "更 新"
        Me.BtnRe3.UseVisualStyleBackColor = True
        '
        'BtnDel3
        '
        Me.BtnDel3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnDel3.Location = New System.Drawing.Point(516, 72)
        Me.BtnDel3.Name = "BtnDel3"
        Me.BtnDel3.Size = New System.Drawing.Size(70, 22)
        Me.BtnDel3.TabIndex = 5
        Me.BtnDel3.Text = "删 除"
        Me.BtnDel3.UseVisualStyleBackColor = True
        '
        'Txt3
        '
        Me.Txt3.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt3.Location = New System.Drawing.Point(6, 20)
        Me.Txt3.Multiline = True
        Me.Txt3.Name = "Txt3"
        Me.Txt3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt3.Size = New System.Drawing.Size(505, 74)
        Me.Txt3.TabIndex = 12
        '
        'G4
        '
        Me.G4.Controls.Add(Me.BtnCopy4)
        Me.G4.Controls.Add(Me.BtnRe4)
        Me.G4.Controls.Add(Me.BtnDel4)
        Me.G4.Controls.Add(Me.Txt4)
        Me.G4.Enabled = False
        Me.G4.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.G4.Location = New System.Drawing.Point(12, 330)
        Me.G4.Name = "G4"
        Me.G4.Size = New System.Drawing.Size(595, 100)
        Me.G4.TabIndex = 7
        Me.G4.TabStop = False
        Me.G4.Text = "暂无物流信息"
        '
        'BtnCopy4
        '
        Me.BtnCopy4.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnCopy4.Location = New System.Drawing.Point(516, 46)
        Me.BtnCopy4.Name = "BtnCopy4"
        Me.BtnCopy4.Size = New System.Drawing.Size(70, 22)
        Me.BtnCopy4.TabIndex = 14
        Me.BtnCopy4.Tag = " "
        Me.BtnCopy4.Text = "复制单号"
        Me.BtnCopy4.UseVisualStyleBackColor = True
        '
        'BtnRe4
        '
        Me.BtnRe4.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnRe4.Location = New System.Drawing.Point(516, 20)
        Me.BtnRe4.Name = "BtnRe4"
        Me.BtnRe4.Size = New System.Drawing.Size(70, 22)
        Me.BtnRe4.TabIndex = 6
        Me.BtnRe4.Tag = " "
        Me.BtnRe4.Text = "更 新"
        Me.BtnRe4.UseVisualStyleBackColor = True
        '
        'BtnDel4
        '
        Me.BtnDel4.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnDel4.Location = New System.Drawing.Point(516, 72)
        Me.BtnDel4.Name = "BtnDel4"
        Me.BtnDel4.Size = New System.Drawing.Size(70, 22)
        Me.BtnDel4.TabIndex = 7
        Me.BtnDel4.Text = "删 除"
        Me.BtnDel4.UseVisualStyleBackColor = True
        '
        'Txt4
        '
        Me.Txt4.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt4.Location = New System.Drawing.Point(6, 20)
        Me.Txt4.Multiline = True
        Me.Txt4.Name = "Txt4"
        Me.Txt4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt4.Size = New System.Drawing.Size(505, 74)
        Me.Txt4.TabIndex = 13
        '
        'G5
        '
        Me.G5.Controls.Add(Me.BtnCopy5)
        Me.G5.Controls.Add(Me.BtnRe5)
        Me.G5.Controls.Add(Me.BtnDel5)
        Me.G5.Controls.Add(Me.Txt5)
        Me.G5.Enabled = False
        Me.G5.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.G5.Location = New System.Drawing.Point(12, 436)
        Me.G5.Name = "G5"
        Me.G5.Size = New System.Drawing.Size(595, 100)
        Me.G5.TabIndex = 8
        Me.G5.TabStop = False
        Me.G5.Text = "暂无物流信息"
        '
        'BtnCopy5
        '
        Me.BtnCopy5.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnCopy5.Location = New System.Drawing.Point(516, 46)
        Me.BtnCopy5.Name = "BtnCopy5"
        Me.BtnCopy5.Size = New System.Drawing.Size(70, 22)
        Me.BtnCopy5.TabIndex = 15
        Me.BtnCopy5.Tag = " "
        Me.BtnCopy5.Text = "复制单号"
        Me.BtnCopy5.UseVisualStyleBackColor = True
        '
        'BtnRe5
        '
        Me.BtnRe5.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnRe5.Location = New System.Drawing.Point(516, 20)
        Me.BtnRe5.Name = "BtnRe5"
        Me.BtnRe5.Size = New System.Drawing.Size(70, 22)
        Me.BtnRe5.TabIndex = 8
        Me.BtnRe5.Tag = " "
        Me.BtnRe5.Text = "更 新"
        Me.BtnRe5.UseVisualStyleBackColor = True
        '
        'BtnDel5
        '
        Me.BtnDel5.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnDel5.Location = New System.Drawing.Point(516, 72)
        Me.BtnDel5.Name = "BtnDel5"
        Me.BtnDel5.Size = New System.Drawing.Size(70, 22)
        Me.BtnDel5.TabIndex = 9
        Me.BtnDel5.Text = "删 除"
        Me.BtnDel5.UseVisualStyleBackColor = True
        '
        'Txt5
        '
        Me.Txt5.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt5.Location = New System.Drawing.Point(6, 20)
        Me.Txt5.Multiline = True
        Me.Txt5.Name = "Txt5"
        Me.Txt5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Txt5.Size = New System.Drawing.Size(505, 74)
        Me.Txt5.TabIndex = 14
        '
        'BtnBack
        '
        Me.BtnBack.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.BtnBack.Location = New System.Drawing.Point(13, 546)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(595, 36)
        Me.BtnBack.TabIndex = 9
        Me.BtnBack.Text = "返回"
        Me.BtnBack.UseVisualStyleBackColor = True
        '
        'LinkFYI
        '
        Me.LinkFYI.AutoSize = True
        Me.LinkFYI.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkFYI.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkFYI.Location = New System.Drawing.Point(20, 120)
        Me.LinkFYI.Name = "LinkFYI"
        Me.LinkFYI.Size = New System.Drawing.Size(404, 12)
        Me.LinkFYI.TabIndex = 11
        Me.LinkFYI.TabStop = True
        Me.LinkFYI.Text = "作为新用户, 您同时仅能追踪一个快递单号. 点我免费解锁全部功能!"
        '
        'FrmEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 590)
        Me.Controls.Add(Me.LinkFYI)
        Me.Controls.Add(Me.BtnBack)
        Me.Controls.Add(Me.G5)
        Me.Controls.Add(Me.G4)
        Me.Controls.Add(Me.G3)
        Me.Controls.Add(Me.G2)
        Me.Controls.Add(Me.G1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "快递单号管理"
        Me.G1.ResumeLayout(False)
        Me.G1.PerformLayout()
        Me.G2.ResumeLayout(False)
        Me.G2.PerformLayout()
        Me.G3.ResumeLayout(False)
        Me.G3.PerformLayout()
        Me.G4.ResumeLayout(False)
        Me.G4.PerformLayout()
        Me.G5.ResumeLayout(False)
        Me.G5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents G1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnDel1 As System.Windows.Forms.Button
    Friend WithEvents Txt1 As System.Windows.Forms.TextBox
    Friend WithEvents G2 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt2 As System.Windows.Forms.TextBox
    Friend WithEvents G3 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt3 As System.Windows.Forms.TextBox
    Friend WithEvents G4 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt4 As System.Windows.Forms.TextBox
    Friend WithEvents G5 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt5 As System.Windows.Forms.TextBox
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents BtnRe1 As System.Windows.Forms.Button
    Friend WithEvents BtnRe2 As System.Windows.Forms.Button
    Friend WithEvents BtnDel2 As System.Windows.Forms.Button
    Friend WithEvents BtnRe3 As System.Windows.Forms.Button
    Friend WithEvents BtnDel3 As System.Windows.Forms.Button
    Friend WithEvents BtnRe4 As System.Windows.Forms.Button
    Friend WithEvents BtnDel4 As System.Windows.Forms.Button
    Friend WithEvents BtnRe5 As System.Windows.Forms.Button
    Friend WithEvents BtnDel5 As System.Windows.Forms.Button
    Friend WithEvents LinkFYI As System.Windows.Forms.LinkLabel
    Friend WithEvents BtnCopy1 As System.Windows.Forms.Button
    Friend WithEvents BtnCopy2 As System.Windows.Forms.Button
    Friend WithEvents BtnCopy3 As System.Windows.Forms.Button
    Friend WithEvents BtnCopy4 As System.Windows.Forms.Button
    Friend WithEvents BtnCopy5 As System.Windows.Forms.Button
End Class
