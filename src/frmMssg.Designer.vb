Partial Class frmMssg
	Inherits System.Windows.Forms.Form
	Public ToolTip1 As System.Windows.Forms.ToolTip
	
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォーム は コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
	Public WithEvents cmdDown As System.Windows.Forms.Button
	Public WithEvents cmdLoader As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMssg))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdDown = New System.Windows.Forms.Button
		Me.cmdLoader = New System.Windows.Forms.Button
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
		Me.SuspendLayout()
		'
		'cmdDown
		'
		Me.cmdDown.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDown.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDown.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdDown.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDown.Location = New System.Drawing.Point(0, 56)
		Me.cmdDown.Name = "cmdDown"
		Me.cmdDown.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDown.Size = New System.Drawing.Size(185, 57)
		Me.cmdDown.TabIndex = 1
		Me.cmdDown.Text = "ダウンロード"
		Me.cmdDown.UseVisualStyleBackColor = True
		'
		'cmdLoader
		'
		Me.cmdLoader.BackColor = System.Drawing.SystemColors.Control
		Me.cmdLoader.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdLoader.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdLoader.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdLoader.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.cmdLoader.Location = New System.Drawing.Point(0, 0)
		Me.cmdLoader.Name = "cmdLoader"
		Me.cmdLoader.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdLoader.Size = New System.Drawing.Size(185, 57)
		Me.cmdLoader.TabIndex = 0
		Me.cmdLoader.Text = "ローダー"
		Me.cmdLoader.UseVisualStyleBackColor = True
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'frmMssg
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(185, 113)
		Me.ControlBox = False
		Me.Controls.Add(Me.cmdDown)
		Me.Controls.Add(Me.cmdLoader)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmMssg"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "機能選択"
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
#End Region 
End Class
