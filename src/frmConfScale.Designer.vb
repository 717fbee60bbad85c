<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfScale
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdSettei As System.Windows.Forms.Button
	Public WithEvents PointText As System.Windows.Forms.TextBox
    Public WithEvents Cycle As System.Windows.Forms.TextBox
    Public WithEvents Min As System.Windows.Forms.TextBox
    Public WithEvents Max As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfScale))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdSettei = New System.Windows.Forms.Button
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.PointText = New System.Windows.Forms.TextBox
        Me.Cycle = New System.Windows.Forms.TextBox
        Me.Min = New System.Windows.Forms.TextBox
        Me.Max = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Frame4.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(376, 136)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(89, 33)
        Me.cmdCancel.TabIndex = 21
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdSettei
        '
        Me.cmdSettei.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSettei.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSettei.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSettei.Location = New System.Drawing.Point(280, 136)
        Me.cmdSettei.Name = "cmdSettei"
        Me.cmdSettei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSettei.Size = New System.Drawing.Size(89, 33)
        Me.cmdSettei.TabIndex = 20
        Me.cmdSettei.Text = "設定"
        Me.cmdSettei.UseVisualStyleBackColor = True
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.Transparent
        Me.Frame4.Controls.Add(Me.PointText)
        Me.Frame4.Controls.Add(Me.Cycle)
        Me.Frame4.Controls.Add(Me.Min)
        Me.Frame4.Controls.Add(Me.Max)
        Me.Frame4.Controls.Add(Me.Label5)
        Me.Frame4.Controls.Add(Me.Label16)
        Me.Frame4.Controls.Add(Me.Label15)
        Me.Frame4.Controls.Add(Me.Label14)
        Me.Frame4.Controls.Add(Me.Label13)
        Me.Frame4.Controls.Add(Me.Label12)
        Me.Frame4.Controls.Add(Me.Label11)
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(8, 16)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(457, 105)
        Me.Frame4.TabIndex = 0
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "ｽｹｰﾙ"
        '
        'PointText
        '
        Me.PointText.AcceptsReturn = True
        Me.PointText.BackColor = System.Drawing.SystemColors.Window
        Me.PointText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PointText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PointText.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.PointText.Location = New System.Drawing.Point(368, 64)
        Me.PointText.MaxLength = 9
        Me.PointText.Name = "PointText"
        Me.PointText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PointText.Size = New System.Drawing.Size(73, 19)
        Me.PointText.TabIndex = 10
        Me.PointText.Text = "50"
        Me.PointText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Cycle
        '
        Me.Cycle.AcceptsReturn = True
        Me.Cycle.BackColor = System.Drawing.SystemColors.Window
        Me.Cycle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Cycle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cycle.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Cycle.Location = New System.Drawing.Point(160, 64)
        Me.Cycle.MaxLength = 4
        Me.Cycle.Name = "Cycle"
        Me.Cycle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cycle.Size = New System.Drawing.Size(73, 19)
        Me.Cycle.TabIndex = 5
        Me.Cycle.Text = "1"
        Me.Cycle.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Min
        '
        Me.Min.AcceptsReturn = True
        Me.Min.BackColor = System.Drawing.SystemColors.Window
        Me.Min.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Min.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Min.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Min.Location = New System.Drawing.Point(368, 24)
        Me.Min.MaxLength = 11
        Me.Min.Name = "Min"
        Me.Min.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Min.Size = New System.Drawing.Size(73, 19)
        Me.Min.TabIndex = 8
        Me.Min.Text = "-1000"
        Me.Min.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Max
        '
        Me.Max.AcceptsReturn = True
        Me.Max.BackColor = System.Drawing.SystemColors.Window
        Me.Max.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Max.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Max.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Max.Location = New System.Drawing.Point(160, 24)
        Me.Max.MaxLength = 11
        Me.Max.Name = "Max"
        Me.Max.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Max.Size = New System.Drawing.Size(73, 19)
        Me.Max.TabIndex = 2
        Me.Max.Text = "1000"
        Me.Max.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(304, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(57, 17)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "点数"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(240, 72)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(31, 12)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "[sec]"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(96, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(65, 17)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "周期"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(16, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(73, 17)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Xｽｹｰﾙ"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(304, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(57, 17)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "最小"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(96, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(65, 17)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "最大"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(16, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(73, 17)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Yｽｹｰﾙ"
        '
        'frmConfScale
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(481, 177)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSettei)
        Me.Controls.Add(Me.Frame4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfScale"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ｽｹｰﾙ設定"
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
