<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFlowSetting
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    '注: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents CmdCancel As System.Windows.Forms.Button
    Public WithEvents CmdSet As System.Windows.Forms.Button
    Public WithEvents cmbSource As System.Windows.Forms.ComboBox
    Public WithEvents lblSource As System.Windows.Forms.Label
    Public WithEvents grpMode As System.Windows.Forms.GroupBox
    Public WithEvents VProfileAverageOption As System.Windows.Forms.RadioButton
    Public WithEvents VProfileSpotOption As System.Windows.Forms.RadioButton
    Public WithEvents VProfileSpotCountCombo As System.Windows.Forms.ComboBox
    Public WithEvents VProfileAverageCountText As System.Windows.Forms.TextBox
    Public WithEvents _Label2_1 As System.Windows.Forms.Label
    Public WithEvents _Label2_3 As System.Windows.Forms.Label
    Public WithEvents Frame20 As System.Windows.Forms.GroupBox
    Public WithEvents DispdataSTDOption As System.Windows.Forms.RadioButton
    Public WithEvents DispdataPowerOption As System.Windows.Forms.RadioButton
    Public WithEvents DispdataFlowOption As System.Windows.Forms.RadioButton
    Public WithEvents Frame19 As System.Windows.Forms.GroupBox
    Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFlowSetting))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.CmdSet = New System.Windows.Forms.Button
        Me.grpMode = New System.Windows.Forms.GroupBox
        Me.cmbSource = New System.Windows.Forms.ComboBox
        Me.lblSource = New System.Windows.Forms.Label
        Me.Frame20 = New System.Windows.Forms.GroupBox
        Me.VProfileAverageOption = New System.Windows.Forms.RadioButton
        Me.VProfileSpotOption = New System.Windows.Forms.RadioButton
        Me.VProfileSpotCountCombo = New System.Windows.Forms.ComboBox
        Me.VProfileAverageCountText = New System.Windows.Forms.TextBox
        Me._Label2_1 = New System.Windows.Forms.Label
        Me._Label2_3 = New System.Windows.Forms.Label
        Me.Frame19 = New System.Windows.Forms.GroupBox
        Me.DispdataSTDOption = New System.Windows.Forms.RadioButton
        Me.DispdataPowerOption = New System.Windows.Forms.RadioButton
        Me.DispdataFlowOption = New System.Windows.Forms.RadioButton
        Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.grpMode.SuspendLayout()
        Me.Frame20.SuspendLayout()
        Me.Frame19.SuspendLayout()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdCancel
        '
        Me.CmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdCancel.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdCancel.Location = New System.Drawing.Point(460, 207)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdCancel.Size = New System.Drawing.Size(129, 33)
        Me.CmdCancel.TabIndex = 15
        Me.CmdCancel.Text = "キャンセル"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'CmdSet
        '
        Me.CmdSet.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSet.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdSet.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSet.Location = New System.Drawing.Point(317, 207)
        Me.CmdSet.Name = "CmdSet"
        Me.CmdSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdSet.Size = New System.Drawing.Size(129, 33)
        Me.CmdSet.TabIndex = 14
        Me.CmdSet.Text = "設定"
        Me.CmdSet.UseVisualStyleBackColor = True
        '
        'grpMode
        '
        Me.grpMode.BackColor = System.Drawing.Color.Transparent
        Me.grpMode.Controls.Add(Me.cmbSource)
        Me.grpMode.Controls.Add(Me.lblSource)
        Me.grpMode.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!)
        Me.grpMode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpMode.Location = New System.Drawing.Point(8, 144)
        Me.grpMode.Name = "grpMode"
        Me.grpMode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpMode.Size = New System.Drawing.Size(581, 57)
        Me.grpMode.TabIndex = 2
        Me.grpMode.TabStop = False
        Me.grpMode.Text = "ﾓｰﾄﾞ"
        '
        'cmbSource
        '
        Me.cmbSource.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSource.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSource.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!)
        Me.cmbSource.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSource.Location = New System.Drawing.Point(152, 24)
        Me.cmbSource.Name = "cmbSource"
        Me.cmbSource.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbSource.Size = New System.Drawing.Size(169, 30)
        Me.cmbSource.TabIndex = 1
        '
        'lblSource
        '
        Me.lblSource.AutoSize = True
        Me.lblSource.BackColor = System.Drawing.Color.Transparent
        Me.lblSource.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSource.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!)
        Me.lblSource.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSource.Location = New System.Drawing.Point(48, 24)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSource.Size = New System.Drawing.Size(43, 22)
        Me.lblSource.TabIndex = 0
        Me.lblSource.Text = "ｿｰｽ"
        '
        'Frame20
        '
        Me.Frame20.BackColor = System.Drawing.Color.Transparent
        Me.Frame20.Controls.Add(Me.VProfileAverageOption)
        Me.Frame20.Controls.Add(Me.VProfileSpotOption)
        Me.Frame20.Controls.Add(Me.VProfileSpotCountCombo)
        Me.Frame20.Controls.Add(Me.VProfileAverageCountText)
        Me.Frame20.Controls.Add(Me._Label2_1)
        Me.Frame20.Controls.Add(Me._Label2_3)
        Me.Frame20.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame20.Location = New System.Drawing.Point(8, 72)
        Me.Frame20.Name = "Frame20"
        Me.Frame20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame20.Size = New System.Drawing.Size(581, 65)
        Me.Frame20.TabIndex = 1
        Me.Frame20.TabStop = False
        Me.Frame20.Text = "収集"
        '
        'VProfileAverageOption
        '
        Me.VProfileAverageOption.AutoSize = True
        Me.VProfileAverageOption.BackColor = System.Drawing.Color.Transparent
        Me.VProfileAverageOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.VProfileAverageOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VProfileAverageOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VProfileAverageOption.Location = New System.Drawing.Point(210, 24)
        Me.VProfileAverageOption.Name = "VProfileAverageOption"
        Me.VProfileAverageOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VProfileAverageOption.Size = New System.Drawing.Size(100, 26)
        Me.VProfileAverageOption.TabIndex = 1
        Me.VProfileAverageOption.TabStop = True
        Me.VProfileAverageOption.Text = "移動平均"
        Me.VProfileAverageOption.UseVisualStyleBackColor = False
        '
        'VProfileSpotOption
        '
        Me.VProfileSpotOption.AutoSize = True
        Me.VProfileSpotOption.BackColor = System.Drawing.Color.Transparent
        Me.VProfileSpotOption.Checked = True
        Me.VProfileSpotOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.VProfileSpotOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VProfileSpotOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VProfileSpotOption.Location = New System.Drawing.Point(32, 24)
        Me.VProfileSpotOption.Name = "VProfileSpotOption"
        Me.VProfileSpotOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VProfileSpotOption.Size = New System.Drawing.Size(64, 26)
        Me.VProfileSpotOption.TabIndex = 0
        Me.VProfileSpotOption.TabStop = True
        Me.VProfileSpotOption.Text = "瞬時"
        Me.VProfileSpotOption.UseVisualStyleBackColor = False
        '
        'VProfileSpotCountCombo
        '
        Me.VProfileSpotCountCombo.BackColor = System.Drawing.SystemColors.Window
        Me.VProfileSpotCountCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.VProfileSpotCountCombo.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VProfileSpotCountCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VProfileSpotCountCombo.Location = New System.Drawing.Point(80, 48)
        Me.VProfileSpotCountCombo.Name = "VProfileSpotCountCombo"
        Me.VProfileSpotCountCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VProfileSpotCountCombo.Size = New System.Drawing.Size(65, 30)
        Me.VProfileSpotCountCombo.TabIndex = 6
        Me.VProfileSpotCountCombo.TabStop = False
        Me.VProfileSpotCountCombo.Text = "1"
        Me.VProfileSpotCountCombo.Visible = False
        '
        'VProfileAverageCountText
        '
        Me.VProfileAverageCountText.AcceptsReturn = True
        Me.VProfileAverageCountText.BackColor = System.Drawing.SystemColors.Window
        Me.VProfileAverageCountText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VProfileAverageCountText.Enabled = False
        Me.VProfileAverageCountText.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VProfileAverageCountText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VProfileAverageCountText.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.VProfileAverageCountText.Location = New System.Drawing.Point(393, 23)
        Me.VProfileAverageCountText.MaxLength = 0
        Me.VProfileAverageCountText.Name = "VProfileAverageCountText"
        Me.VProfileAverageCountText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VProfileAverageCountText.Size = New System.Drawing.Size(57, 35)
        Me.VProfileAverageCountText.TabIndex = 2
        Me.VProfileAverageCountText.Text = "1000"
        Me.VProfileAverageCountText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label2_1
        '
        Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_1, CType(1, Short))
        Me._Label2_1.Location = New System.Drawing.Point(124, 48)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(49, 21)
        Me._Label2_1.TabIndex = 10
        Me._Label2_1.Text = "回"
        Me._Label2_1.Visible = False
        '
        '_Label2_3
        '
        Me._Label2_3.BackColor = System.Drawing.Color.Transparent
        Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_3, CType(3, Short))
        Me._Label2_3.Location = New System.Drawing.Point(542, 32)
        Me._Label2_3.Name = "_Label2_3"
        Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3.Size = New System.Drawing.Size(33, 27)
        Me._Label2_3.TabIndex = 3
        Me._Label2_3.Text = "回"
        Me._Label2_3.Visible = False
        '
        'Frame19
        '
        Me.Frame19.BackColor = System.Drawing.Color.Transparent
        Me.Frame19.Controls.Add(Me.DispdataSTDOption)
        Me.Frame19.Controls.Add(Me.DispdataPowerOption)
        Me.Frame19.Controls.Add(Me.DispdataFlowOption)
        Me.Frame19.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame19.Location = New System.Drawing.Point(8, 8)
        Me.Frame19.Name = "Frame19"
        Me.Frame19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame19.Size = New System.Drawing.Size(581, 61)
        Me.Frame19.TabIndex = 0
        Me.Frame19.TabStop = False
        Me.Frame19.Text = "種類"
        '
        'DispdataSTDOption
        '
        Me.DispdataSTDOption.AutoSize = True
        Me.DispdataSTDOption.BackColor = System.Drawing.Color.Transparent
        Me.DispdataSTDOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.DispdataSTDOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DispdataSTDOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DispdataSTDOption.Location = New System.Drawing.Point(210, 24)
        Me.DispdataSTDOption.Name = "DispdataSTDOption"
        Me.DispdataSTDOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DispdataSTDOption.Size = New System.Drawing.Size(100, 26)
        Me.DispdataSTDOption.TabIndex = 1
        Me.DispdataSTDOption.TabStop = True
        Me.DispdataSTDOption.Text = "標準偏差"
        Me.DispdataSTDOption.UseVisualStyleBackColor = False
        '
        'DispdataPowerOption
        '
        Me.DispdataPowerOption.AutoSize = True
        Me.DispdataPowerOption.BackColor = System.Drawing.Color.Transparent
        Me.DispdataPowerOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.DispdataPowerOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DispdataPowerOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DispdataPowerOption.Location = New System.Drawing.Point(452, 24)
        Me.DispdataPowerOption.Name = "DispdataPowerOption"
        Me.DispdataPowerOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DispdataPowerOption.Size = New System.Drawing.Size(72, 26)
        Me.DispdataPowerOption.TabIndex = 2
        Me.DispdataPowerOption.TabStop = True
        Me.DispdataPowerOption.Text = "パワー"
        Me.DispdataPowerOption.UseVisualStyleBackColor = False
        '
        'DispdataFlowOption
        '
        Me.DispdataFlowOption.AutoSize = True
        Me.DispdataFlowOption.BackColor = System.Drawing.Color.Transparent
        Me.DispdataFlowOption.Checked = True
        Me.DispdataFlowOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.DispdataFlowOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DispdataFlowOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DispdataFlowOption.Location = New System.Drawing.Point(32, 24)
        Me.DispdataFlowOption.Name = "DispdataFlowOption"
        Me.DispdataFlowOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DispdataFlowOption.Size = New System.Drawing.Size(100, 26)
        Me.DispdataFlowOption.TabIndex = 0
        Me.DispdataFlowOption.TabStop = True
        Me.DispdataFlowOption.Text = "流速分布"
        Me.DispdataFlowOption.UseVisualStyleBackColor = False
        '
        'frmFlowSetting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CancelButton = Me.CmdCancel
        Me.ClientSize = New System.Drawing.Size(603, 248)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmdSet)
        Me.Controls.Add(Me.grpMode)
        Me.Controls.Add(Me.Frame20)
        Me.Controls.Add(Me.Frame19)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFlowSetting"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "グラフ表示設定"
        Me.grpMode.ResumeLayout(False)
        Me.grpMode.PerformLayout()
        Me.Frame20.ResumeLayout(False)
        Me.Frame20.PerformLayout()
        Me.Frame19.ResumeLayout(False)
        Me.Frame19.PerformLayout()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
