<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FunctionManagerForm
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.CombFx = New System.Windows.Forms.ComboBox()
        Me.TextBds = New System.Windows.Forms.TextBox()
        Me.Labelx = New System.Windows.Forms.Label()
        Me.Combx = New System.Windows.Forms.ComboBox()
        Me.Labelxd = New System.Windows.Forms.Label()
        Me.LabelJia = New System.Windows.Forms.Label()
        Me.ButtonJia = New System.Windows.Forms.Button()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.TextShuo = New System.Windows.Forms.TextBox()
        Me.LabelShuo = New System.Windows.Forms.Label()
        Me.BreakpointTextBox = New System.Windows.Forms.TextBox()
        Me.Checkxj = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(277, 282)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "关闭"
        '
        'CombFx
        '
        Me.CombFx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CombFx.FormattingEnabled = True
        Me.CombFx.Items.AddRange(New Object() {"fa(x)", "fb(x)", "fc(x)", "fd(x)", "fe(x)", "ff(x)", "fg(x)", "fh(x)"})
        Me.CombFx.Location = New System.Drawing.Point(25, 22)
        Me.CombFx.Name = "CombFx"
        Me.CombFx.Size = New System.Drawing.Size(58, 20)
        Me.CombFx.TabIndex = 1
        '
        'TextBds
        '
        Me.TextBds.Location = New System.Drawing.Point(26, 70)
        Me.TextBds.Multiline = True
        Me.TextBds.Name = "TextBds"
        Me.TextBds.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBds.Size = New System.Drawing.Size(394, 87)
        Me.TextBds.TabIndex = 2
        '
        'Labelx
        '
        Me.Labelx.AutoSize = True
        Me.Labelx.Location = New System.Drawing.Point(89, 25)
        Me.Labelx.Name = "Labelx"
        Me.Labelx.Size = New System.Drawing.Size(53, 12)
        Me.Labelx.TabIndex = 3
        Me.Labelx.Text = "定义域："
        '
        'Combx
        '
        Me.Combx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combx.FormattingEnabled = True
        Me.Combx.Location = New System.Drawing.Point(148, 22)
        Me.Combx.Name = "Combx"
        Me.Combx.Size = New System.Drawing.Size(43, 20)
        Me.Combx.TabIndex = 1
        '
        'Labelxd
        '
        Me.Labelxd.AutoSize = True
        Me.Labelxd.Location = New System.Drawing.Point(198, 25)
        Me.Labelxd.Name = "Labelxd"
        Me.Labelxd.Size = New System.Drawing.Size(47, 12)
        Me.Labelxd.TabIndex = 5
        Me.Labelxd.Text = "       "
        '
        'LabelJia
        '
        Me.LabelJia.AutoSize = True
        Me.LabelJia.Location = New System.Drawing.Point(24, 187)
        Me.LabelJia.Name = "LabelJia"
        Me.LabelJia.Size = New System.Drawing.Size(113, 12)
        Me.LabelJia.TabIndex = 6
        Me.LabelJia.Text = "添加定义域分界点："
        '
        'ButtonJia
        '
        Me.ButtonJia.Location = New System.Drawing.Point(329, 182)
        Me.ButtonJia.Name = "ButtonJia"
        Me.ButtonJia.Size = New System.Drawing.Size(75, 23)
        Me.ButtonJia.TabIndex = 7
        Me.ButtonJia.Text = "添加"
        Me.ButtonJia.UseVisualStyleBackColor = True
        '
        'ButtonClear
        '
        Me.ButtonClear.Location = New System.Drawing.Point(345, 20)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(75, 23)
        Me.ButtonClear.TabIndex = 8
        Me.ButtonClear.Text = "删除"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'ButtonSave
        '
        Me.ButtonSave.Location = New System.Drawing.Point(26, 282)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSave.TabIndex = 9
        Me.ButtonSave.Text = "保存"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'TextShuo
        '
        Me.TextShuo.Location = New System.Drawing.Point(71, 231)
        Me.TextShuo.Name = "TextShuo"
        Me.TextShuo.Size = New System.Drawing.Size(349, 21)
        Me.TextShuo.TabIndex = 10
        '
        'LabelShuo
        '
        Me.LabelShuo.AutoSize = True
        Me.LabelShuo.Location = New System.Drawing.Point(24, 234)
        Me.LabelShuo.Name = "LabelShuo"
        Me.LabelShuo.Size = New System.Drawing.Size(41, 12)
        Me.LabelShuo.TabIndex = 11
        Me.LabelShuo.Text = "说明："
        '
        'BreakpointTextBox
        '
        Me.BreakpointTextBox.Location = New System.Drawing.Point(148, 183)
        Me.BreakpointTextBox.Name = "BreakpointTextBox"
        Me.BreakpointTextBox.Size = New System.Drawing.Size(55, 21)
        Me.BreakpointTextBox.TabIndex = 12
        '
        'Checkxj
        '
        Me.Checkxj.AutoSize = True
        Me.Checkxj.Checked = True
        Me.Checkxj.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Checkxj.Location = New System.Drawing.Point(209, 185)
        Me.Checkxj.Name = "Checkxj"
        Me.Checkxj.Size = New System.Drawing.Size(96, 16)
        Me.Checkxj.TabIndex = 13
        Me.Checkxj.Text = "属于前一区域"
        Me.Checkxj.UseVisualStyleBackColor = True
        '
        'FunctionManagerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(435, 320)
        Me.Controls.Add(Me.Checkxj)
        Me.Controls.Add(Me.BreakpointTextBox)
        Me.Controls.Add(Me.LabelShuo)
        Me.Controls.Add(Me.TextShuo)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.ButtonJia)
        Me.Controls.Add(Me.LabelJia)
        Me.Controls.Add(Me.Labelxd)
        Me.Controls.Add(Me.Labelx)
        Me.Controls.Add(Me.TextBds)
        Me.Controls.Add(Me.Combx)
        Me.Controls.Add(Me.CombFx)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FunctionManagerForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "自定义函数管理"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents CombFx As System.Windows.Forms.ComboBox
    Friend WithEvents TextBds As System.Windows.Forms.TextBox
    Friend WithEvents Labelx As System.Windows.Forms.Label
    Friend WithEvents Combx As System.Windows.Forms.ComboBox
    Friend WithEvents Labelxd As System.Windows.Forms.Label
    Friend WithEvents LabelJia As System.Windows.Forms.Label
    Friend WithEvents ButtonJia As System.Windows.Forms.Button
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents TextShuo As System.Windows.Forms.TextBox
    Friend WithEvents LabelShuo As System.Windows.Forms.Label
    Friend WithEvents BreakpointTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Checkxj As System.Windows.Forms.CheckBox

End Class
