<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIForm1
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		MDIForm_Initialize_Renamed()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents _StatusBar1_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _StatusBar1_Panel3 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _StatusBar1_Panel4 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents StatusBar1 As System.Windows.Forms.StatusStrip
	Public WithEvents Command6 As System.Windows.Forms.Button
	Public WithEvents Command4 As System.Windows.Forms.Button
	Public WithEvents Command5 As System.Windows.Forms.Button
	Public WithEvents tmrTimer As System.Windows.Forms.Timer
	Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
	Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents versionInfo As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents calcSensorSpacing As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIForm1))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.StatusBar1 = New System.Windows.Forms.StatusStrip
		Me._StatusBar1_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
		Me._StatusBar1_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
		Me._StatusBar1_Panel4 = New System.Windows.Forms.ToolStripStatusLabel
		Me._StatusBar1_Panel5 = New System.Windows.Forms.ToolStripStatusLabel
		Me.Picture1 = New System.Windows.Forms.Panel
		Me.CmdEnd = New DORVALIN.CmdMenuButton
		Me.CmdSystemSet = New DORVALIN.CmdMenuButton
		Me.CmdRange = New DORVALIN.CmdMenuButton
		Me.CmdMaintenance = New DORVALIN.CmdMenuButton
		Me.CmdFlowVelocity = New DORVALIN.CmdMenuButton
		Me.CmdSiteSetUp = New DORVALIN.CmdMenuButton
		Me.CmdLogger = New DORVALIN.CmdMenuButton
		Me.CmdMeasure = New DORVALIN.CmdMenuButton
		Me.Command6 = New System.Windows.Forms.Button
		Me.Command4 = New System.Windows.Forms.Button
		Me.Command5 = New System.Windows.Forms.Button
		Me.tmrTimer = New System.Windows.Forms.Timer(Me.components)
		Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog
		Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip
		Me.versionInfo = New System.Windows.Forms.ToolStripMenuItem
		Me.calcSensorSpacing = New System.Windows.Forms.ToolStripMenuItem
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.StatusBar1.SuspendLayout()
		Me.Picture1.SuspendLayout()
		Me.MainMenu1.SuspendLayout()
		Me.SuspendLayout()
		'
		'StatusBar1
		'
		Me.StatusBar1.BackColor = System.Drawing.SystemColors.Control
		Me.StatusBar1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.StatusBar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar1_Panel1, Me._StatusBar1_Panel3, Me._StatusBar1_Panel4, Me._StatusBar1_Panel5})
		Me.StatusBar1.Location = New System.Drawing.Point(0, 677)
		Me.StatusBar1.Name = "StatusBar1"
		Me.StatusBar1.Size = New System.Drawing.Size(1016, 25)
		Me.StatusBar1.SizingGrip = False
		Me.StatusBar1.TabIndex = 12
		'
		'_StatusBar1_Panel1
		'
		Me._StatusBar1_Panel1.AutoSize = False
		Me._StatusBar1_Panel1.BackColor = System.Drawing.SystemColors.Control
		Me._StatusBar1_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._StatusBar1_Panel1.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar1_Panel1.Name = "_StatusBar1_Panel1"
		Me._StatusBar1_Panel1.Size = New System.Drawing.Size(700, 25)
		Me._StatusBar1_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'_StatusBar1_Panel3
		'
		Me._StatusBar1_Panel3.AutoSize = False
		Me._StatusBar1_Panel3.BackColor = System.Drawing.SystemColors.Control
		Me._StatusBar1_Panel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._StatusBar1_Panel3.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar1_Panel3.Name = "_StatusBar1_Panel3"
		Me._StatusBar1_Panel3.Size = New System.Drawing.Size(100, 25)
		Me._StatusBar1_Panel3.Text = "言語"
		'
		'_StatusBar1_Panel4
		'
		Me._StatusBar1_Panel4.AutoSize = False
		Me._StatusBar1_Panel4.BackColor = System.Drawing.SystemColors.Control
		Me._StatusBar1_Panel4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._StatusBar1_Panel4.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar1_Panel4.Name = "_StatusBar1_Panel4"
		Me._StatusBar1_Panel4.Size = New System.Drawing.Size(100, 25)
		Me._StatusBar1_Panel4.Text = "単位"
		'
		'_StatusBar1_Panel5
		'
		Me._StatusBar1_Panel5.AutoSize = False
		Me._StatusBar1_Panel5.BackColor = System.Drawing.SystemColors.Control
		Me._StatusBar1_Panel5.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._StatusBar1_Panel5.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar1_Panel5.Name = "_StatusBar1_Panel5"
		Me._StatusBar1_Panel5.Size = New System.Drawing.Size(80, 25)
		Me._StatusBar1_Panel5.Text = "時刻"
		Me._StatusBar1_Panel5.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Picture1.Controls.Add(Me.CmdEnd)
		Me.Picture1.Controls.Add(Me.CmdSystemSet)
		Me.Picture1.Controls.Add(Me.CmdRange)
		Me.Picture1.Controls.Add(Me.CmdMaintenance)
		Me.Picture1.Controls.Add(Me.CmdFlowVelocity)
		Me.Picture1.Controls.Add(Me.CmdSiteSetUp)
		Me.Picture1.Controls.Add(Me.CmdLogger)
		Me.Picture1.Controls.Add(Me.CmdMeasure)
		Me.Picture1.Controls.Add(Me.Command6)
		Me.Picture1.Controls.Add(Me.Command4)
		Me.Picture1.Controls.Add(Me.Command5)
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.ForeColor = System.Drawing.Color.Yellow
		Me.Picture1.Location = New System.Drawing.Point(0, 24)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(1016, 121)
		Me.Picture1.TabIndex = 0
		Me.Picture1.TabStop = True
		'
		'CmdEnd
		'
		Me.CmdEnd.FlatAppearance.BorderSize = 0
		Me.CmdEnd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CmdEnd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CmdEnd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.CmdEnd.ForeColor = System.Drawing.Color.Black
		Me.CmdEnd.Image = CType(resources.GetObject("CmdEnd.Image"), System.Drawing.Image)
		Me.CmdEnd.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdEnd.Location = New System.Drawing.Point(899, 3)
		Me.CmdEnd.Name = "CmdEnd"
		Me.CmdEnd.Size = New System.Drawing.Size(105, 90)
		Me.CmdEnd.TabIndex = 7
		Me.CmdEnd.Tag = ""
		Me.CmdEnd.Text = "終了"
		Me.CmdEnd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdEnd.UseVisualStyleBackColor = True
		'
		'CmdSystemSet
		'
		Me.CmdSystemSet.FlatAppearance.BorderSize = 0
		Me.CmdSystemSet.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CmdSystemSet.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CmdSystemSet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.CmdSystemSet.ForeColor = System.Drawing.Color.Black
		Me.CmdSystemSet.Image = CType(resources.GetObject("CmdSystemSet.Image"), System.Drawing.Image)
		Me.CmdSystemSet.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdSystemSet.Location = New System.Drawing.Point(678, 3)
		Me.CmdSystemSet.Name = "CmdSystemSet"
		Me.CmdSystemSet.Size = New System.Drawing.Size(105, 90)
		Me.CmdSystemSet.TabIndex = 6
		Me.CmdSystemSet.Tag = ""
		Me.CmdSystemSet.Text = "システム設定"
		Me.CmdSystemSet.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdSystemSet.UseVisualStyleBackColor = True
		'
		'CmdRange
		'
		Me.CmdRange.FlatAppearance.BorderSize = 0
		Me.CmdRange.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CmdRange.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CmdRange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.CmdRange.ForeColor = System.Drawing.Color.Black
		Me.CmdRange.Image = CType(resources.GetObject("CmdRange.Image"), System.Drawing.Image)
		Me.CmdRange.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdRange.Location = New System.Drawing.Point(567, 3)
		Me.CmdRange.Name = "CmdRange"
		Me.CmdRange.Size = New System.Drawing.Size(105, 90)
		Me.CmdRange.TabIndex = 5
		Me.CmdRange.Tag = ""
		Me.CmdRange.Text = "レンジ設定"
		Me.CmdRange.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdRange.UseVisualStyleBackColor = True
		'
		'CmdMaintenance
		'
		Me.CmdMaintenance.FlatAppearance.BorderSize = 0
		Me.CmdMaintenance.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CmdMaintenance.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CmdMaintenance.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.CmdMaintenance.ForeColor = System.Drawing.Color.Black
		Me.CmdMaintenance.Image = CType(resources.GetObject("CmdMaintenance.Image"), System.Drawing.Image)
		Me.CmdMaintenance.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdMaintenance.Location = New System.Drawing.Point(456, 3)
		Me.CmdMaintenance.Name = "CmdMaintenance"
		Me.CmdMaintenance.Size = New System.Drawing.Size(105, 90)
		Me.CmdMaintenance.TabIndex = 4
		Me.CmdMaintenance.Tag = ""
		Me.CmdMaintenance.Text = "メンテナンス"
		Me.CmdMaintenance.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdMaintenance.UseVisualStyleBackColor = True
		'
		'CmdFlowVelocity
		'
		Me.CmdFlowVelocity.FlatAppearance.BorderSize = 0
		Me.CmdFlowVelocity.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CmdFlowVelocity.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CmdFlowVelocity.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.CmdFlowVelocity.ForeColor = System.Drawing.Color.Black
		Me.CmdFlowVelocity.Image = CType(resources.GetObject("CmdFlowVelocity.Image"), System.Drawing.Image)
		Me.CmdFlowVelocity.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdFlowVelocity.Location = New System.Drawing.Point(345, 3)
		Me.CmdFlowVelocity.Name = "CmdFlowVelocity"
		Me.CmdFlowVelocity.Size = New System.Drawing.Size(105, 90)
		Me.CmdFlowVelocity.TabIndex = 3
		Me.CmdFlowVelocity.Tag = ""
		Me.CmdFlowVelocity.Text = "流速分布"
		Me.CmdFlowVelocity.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdFlowVelocity.UseVisualStyleBackColor = True
		'
		'CmdSiteSetUp
		'
		Me.CmdSiteSetUp.FlatAppearance.BorderSize = 0
		Me.CmdSiteSetUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CmdSiteSetUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CmdSiteSetUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.CmdSiteSetUp.ForeColor = System.Drawing.Color.Black
		Me.CmdSiteSetUp.Image = CType(resources.GetObject("CmdSiteSetUp.Image"), System.Drawing.Image)
		Me.CmdSiteSetUp.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdSiteSetUp.Location = New System.Drawing.Point(234, 3)
		Me.CmdSiteSetUp.Name = "CmdSiteSetUp"
		Me.CmdSiteSetUp.Size = New System.Drawing.Size(105, 90)
		Me.CmdSiteSetUp.TabIndex = 2
		Me.CmdSiteSetUp.Tag = ""
		Me.CmdSiteSetUp.Text = "サイト設定"
		Me.CmdSiteSetUp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdSiteSetUp.UseVisualStyleBackColor = True
		'
		'CmdLogger
		'
		Me.CmdLogger.FlatAppearance.BorderSize = 0
		Me.CmdLogger.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CmdLogger.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CmdLogger.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.CmdLogger.ForeColor = System.Drawing.Color.Black
		Me.CmdLogger.Image = CType(resources.GetObject("CmdLogger.Image"), System.Drawing.Image)
		Me.CmdLogger.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdLogger.Location = New System.Drawing.Point(123, 3)
		Me.CmdLogger.Name = "CmdLogger"
		Me.CmdLogger.Size = New System.Drawing.Size(105, 90)
		Me.CmdLogger.TabIndex = 1
		Me.CmdLogger.Tag = ""
		Me.CmdLogger.Text = "ロガデータ"
		Me.CmdLogger.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdLogger.UseVisualStyleBackColor = True
		'
		'CmdMeasure
		'
		Me.CmdMeasure.FlatAppearance.BorderSize = 0
		Me.CmdMeasure.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(139, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CmdMeasure.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.CmdMeasure.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.CmdMeasure.ForeColor = System.Drawing.Color.Black
		Me.CmdMeasure.Image = CType(resources.GetObject("CmdMeasure.Image"), System.Drawing.Image)
		Me.CmdMeasure.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdMeasure.Location = New System.Drawing.Point(12, 3)
		Me.CmdMeasure.Name = "CmdMeasure"
		Me.CmdMeasure.Size = New System.Drawing.Size(105, 90)
		Me.CmdMeasure.TabIndex = 0
		Me.CmdMeasure.Tag = ""
		Me.CmdMeasure.Text = "計測"
		Me.CmdMeasure.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdMeasure.UseVisualStyleBackColor = True
		'
		'Command6
		'
		Me.Command6.BackColor = System.Drawing.SystemColors.Control
		Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command6.Location = New System.Drawing.Point(888, 16)
		Me.Command6.Name = "Command6"
		Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command6.Size = New System.Drawing.Size(105, 18)
		Me.Command6.TabIndex = 4
		Me.Command6.Text = "システム設定"
		Me.Command6.UseVisualStyleBackColor = False
		Me.Command6.Visible = False
		'
		'Command4
		'
		Me.Command4.BackColor = System.Drawing.SystemColors.Control
		Me.Command4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command4.Location = New System.Drawing.Point(888, 0)
		Me.Command4.Name = "Command4"
		Me.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command4.Size = New System.Drawing.Size(89, 18)
		Me.Command4.TabIndex = 8
		Me.Command4.Text = "表示設定"
		Me.Command4.UseVisualStyleBackColor = False
		Me.Command4.Visible = False
		'
		'Command5
		'
		Me.Command5.BackColor = System.Drawing.SystemColors.Control
		Me.Command5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Command5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Command5.Location = New System.Drawing.Point(888, 32)
		Me.Command5.Name = "Command5"
		Me.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Command5.Size = New System.Drawing.Size(89, 18)
		Me.Command5.TabIndex = 3
		Me.Command5.Text = "厚さ計"
		Me.Command5.UseVisualStyleBackColor = False
		Me.Command5.Visible = False
		'
		'tmrTimer
		'
		Me.tmrTimer.Interval = 1
		'
		'MainMenu1
		'
		Me.MainMenu1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.versionInfo, Me.calcSensorSpacing})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(1016, 24)
		Me.MainMenu1.TabIndex = 1
		'
		'versionInfo
		'
		Me.versionInfo.MergeAction = System.Windows.Forms.MergeAction.Remove
		Me.versionInfo.Name = "versionInfo"
		Me.versionInfo.Size = New System.Drawing.Size(62, 20)
		Me.versionInfo.Text = "バージョン"
		'
		'calcSensorSpacing
		'
		Me.calcSensorSpacing.MergeAction = System.Windows.Forms.MergeAction.Remove
		Me.calcSensorSpacing.Name = "calcSensorSpacing"
		Me.calcSensorSpacing.Size = New System.Drawing.Size(120, 20)
		'
		'Timer1
		'
		Me.Timer1.Interval = 1000
		'
		'MDIForm1
		'
		Me.BackColor = System.Drawing.SystemColors.AppWorkspace
		Me.ClientSize = New System.Drawing.Size(1016, 702)
		Me.Controls.Add(Me.StatusBar1)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.MainMenu1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.IsMdiContainer = True
		Me.Location = New System.Drawing.Point(11, 37)
		Me.Name = "MDIForm1"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "設置形超音波流量計　－ローダー－"
		Me.StatusBar1.ResumeLayout(False)
		Me.StatusBar1.PerformLayout()
		Me.Picture1.ResumeLayout(False)
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents _StatusBar1_Panel5 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Friend WithEvents CmdMeasure As DORVALIN.CmdMenuButton
	Friend WithEvents CmdEnd As DORVALIN.CmdMenuButton
	Friend WithEvents CmdSystemSet As DORVALIN.CmdMenuButton
	Friend WithEvents CmdRange As DORVALIN.CmdMenuButton
	Friend WithEvents CmdMaintenance As DORVALIN.CmdMenuButton
	Friend WithEvents CmdFlowVelocity As DORVALIN.CmdMenuButton
	Friend WithEvents CmdSiteSetUp As DORVALIN.CmdMenuButton
	Friend WithEvents CmdLogger As DORVALIN.CmdMenuButton
#End Region
End Class
