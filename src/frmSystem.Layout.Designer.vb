Partial Class frmSystem
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSystem))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.SSTab1 = New System.Windows.Forms.TabControl
		Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage
		Me.CmdSystemSave = New System.Windows.Forms.Button
		Me.CmdSystemRead = New System.Windows.Forms.Button
		Me.CmdSystemSet = New System.Windows.Forms.Button
		Me.grpBaseSet = New System.Windows.Forms.GroupBox
		Me.grpOffLight = New System.Windows.Forms.GroupBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.txtOffLight = New System.Windows.Forms.TextBox
		Me.chkOffLight = New System.Windows.Forms.CheckBox
		Me.CmdMemClear = New System.Windows.Forms.Button
		Me.grpPrint = New System.Windows.Forms.GroupBox
		Me.cmbPrint = New System.Windows.Forms.ComboBox
		Me.chkPrint = New System.Windows.Forms.CheckBox
		Me.grpMeasMethod = New System.Windows.Forms.GroupBox
		Me.cmbMeasMethod = New System.Windows.Forms.ComboBox
		Me.chkMeasMethod = New System.Windows.Forms.CheckBox
		Me._Frame8_1 = New System.Windows.Forms.GroupBox
		Me.UNIT_SYSTEMCombo = New System.Windows.Forms.ComboBox
		Me.UNIT_SYSTEM = New System.Windows.Forms.CheckBox
		Me.grpTime = New System.Windows.Forms.GroupBox
		Me.CmdTimeSet = New System.Windows.Forms.Button
		Me.cmbTimeSet = New System.Windows.Forms.ComboBox
		Me.chkTime = New System.Windows.Forms.CheckBox
		Me.lbTimeSet = New System.Windows.Forms.Label
		Me.chkSystemONOFF = New System.Windows.Forms.CheckBox
		Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage
		Me.CmdTestMode = New System.Windows.Forms.Button
		Me.CmdSystemSave2 = New System.Windows.Forms.Button
		Me.CmdSystemRead2 = New System.Windows.Forms.Button
		Me.CmdSystemSet2 = New System.Windows.Forms.Button
		Me.chkSystemONOFF2 = New System.Windows.Forms.CheckBox
		Me.grpOutProof = New System.Windows.Forms.GroupBox
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.txtAdjust = New System.Windows.Forms.NumericUpDown
		Me.chkAdjust = New System.Windows.Forms.CheckBox
		Me.Rdo4mA = New System.Windows.Forms.RadioButton
		Me.Rdo20mA = New System.Windows.Forms.RadioButton
		Me.CH1AI_DEFINITIONFrame = New System.Windows.Forms.GroupBox
		Me.CH2AI_DEFINITIONFrame = New System.Windows.Forms.GroupBox
		Me.Frame6 = New System.Windows.Forms.GroupBox
		Me.CmdCH24mA20 = New System.Windows.Forms.Button
		Me.ChkCH2AI = New System.Windows.Forms.CheckBox
		Me.grpInCH1 = New System.Windows.Forms.GroupBox
		Me.Frame4 = New System.Windows.Forms.GroupBox
		Me.ChkCH1AI = New System.Windows.Forms.CheckBox
		Me.CmdCH14mA20 = New System.Windows.Forms.Button
		Me.Frame5 = New System.Windows.Forms.GroupBox
		Me.CmdCH11V5 = New System.Windows.Forms.Button
		Me.ChkCH1DI = New System.Windows.Forms.CheckBox
		Me.grpIOSet = New System.Windows.Forms.GroupBox
		Me._Frame8_9 = New System.Windows.Forms.GroupBox
		Me.chkAI2 = New System.Windows.Forms.CheckBox
		Me.cmbAI2 = New System.Windows.Forms.ComboBox
		Me._Frame8_8 = New System.Windows.Forms.GroupBox
		Me.chkAI1 = New System.Windows.Forms.CheckBox
		Me.cmbAI1 = New System.Windows.Forms.ComboBox
		Me.grpAnalogIO = New System.Windows.Forms.GroupBox
		Me.cmbAnalogIO = New System.Windows.Forms.ComboBox
		Me.chkAnalogIO = New System.Windows.Forms.CheckBox
		Me._SSTab1_TabPage2 = New System.Windows.Forms.TabPage
		Me.CmdSystemSave3 = New System.Windows.Forms.Button
		Me.CmdSystemRead3 = New System.Windows.Forms.Button
		Me.CmdSystemSet3 = New System.Windows.Forms.Button
		Me.chkSystemONOFF3 = New System.Windows.Forms.CheckBox
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.chkMode = New System.Windows.Forms.CheckBox
		Me.cmbMode = New System.Windows.Forms.ComboBox
		Me.chkOperate = New System.Windows.Forms.CheckBox
		Me.cmbOperate = New System.Windows.Forms.ComboBox
		Me.chkNetsuKeisuu = New System.Windows.Forms.CheckBox
		Me.chkMeasRyuryo = New System.Windows.Forms.CheckBox
		Me.cmbMeasRyuryo = New System.Windows.Forms.ComboBox
		Me.chkSendTemp = New System.Windows.Forms.CheckBox
		Me.cmbSendTemp = New System.Windows.Forms.ComboBox
		Me.chkConfTemp1 = New System.Windows.Forms.CheckBox
		Me.chkReturnTemp = New System.Windows.Forms.CheckBox
		Me.cmbReturnTemp = New System.Windows.Forms.ComboBox
		Me.chkConfTemp2 = New System.Windows.Forms.CheckBox
		Me.txtNetsuKeisuu = New System.Windows.Forms.TextBox
		Me.txtConfTemp1 = New System.Windows.Forms.TextBox
		Me.txtConfTemp2 = New System.Windows.Forms.TextBox
		Me.StatusBar2 = New System.Windows.Forms.StatusStrip
		Me._StatusBar2_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
		Me._StatusBar2_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
		Me._StatusBar2_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
		Me._StatusBar2_Panel4 = New System.Windows.Forms.ToolStripStatusLabel
		Me._StatusBar2_Panel5 = New System.Windows.Forms.ToolStripStatusLabel
		Me.Frame8 = New Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray(Me.components)
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.SSTab1.SuspendLayout()
		Me._SSTab1_TabPage0.SuspendLayout()
		Me.grpBaseSet.SuspendLayout()
		Me.grpOffLight.SuspendLayout()
		Me.grpPrint.SuspendLayout()
		Me.grpMeasMethod.SuspendLayout()
		Me._Frame8_1.SuspendLayout()
		Me.grpTime.SuspendLayout()
		Me._SSTab1_TabPage1.SuspendLayout()
		Me.grpOutProof.SuspendLayout()
		Me.Frame2.SuspendLayout()
		CType(Me.txtAdjust, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.CH1AI_DEFINITIONFrame.SuspendLayout()
		Me.CH2AI_DEFINITIONFrame.SuspendLayout()
		Me.Frame6.SuspendLayout()
		Me.grpInCH1.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.Frame5.SuspendLayout()
		Me.grpIOSet.SuspendLayout()
		Me._Frame8_9.SuspendLayout()
		Me._Frame8_8.SuspendLayout()
		Me.grpAnalogIO.SuspendLayout()
		Me._SSTab1_TabPage2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.StatusBar2.SuspendLayout()
		CType(Me.Frame8, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'SSTab1
		'
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
		Me.SSTab1.Controls.Add(Me._SSTab1_TabPage2)
		Me.SSTab1.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1.ItemSize = New System.Drawing.Size(42, 25)
		Me.SSTab1.Location = New System.Drawing.Point(-5, 0)
		Me.SSTab1.Name = "SSTab1"
		Me.SSTab1.Padding = New System.Drawing.Point(50, 3)
		Me.SSTab1.SelectedIndex = 2
		Me.SSTab1.Size = New System.Drawing.Size(1020, 675)
		Me.SSTab1.TabIndex = 0
		'
		'_SSTab1_TabPage0
		'
		Me._SSTab1_TabPage0.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._SSTab1_TabPage0.Controls.Add(Me.CmdSystemSave)
		Me._SSTab1_TabPage0.Controls.Add(Me.CmdSystemRead)
		Me._SSTab1_TabPage0.Controls.Add(Me.CmdSystemSet)
		Me._SSTab1_TabPage0.Controls.Add(Me.grpBaseSet)
		Me._SSTab1_TabPage0.Controls.Add(Me.chkSystemONOFF)
		Me._SSTab1_TabPage0.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._SSTab1_TabPage0.Location = New System.Drawing.Point(4, 29)
		Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
		Me._SSTab1_TabPage0.Size = New System.Drawing.Size(1012, 642)
		Me._SSTab1_TabPage0.TabIndex = 0
		Me._SSTab1_TabPage0.Text = "基本設定"
		'
		'CmdSystemSave
		'
		Me.CmdSystemSave.BackColor = System.Drawing.SystemColors.Control
		Me.CmdSystemSave.Image = CType(resources.GetObject("CmdSystemSave.Image"), System.Drawing.Image)
		Me.CmdSystemSave.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdSystemSave.Location = New System.Drawing.Point(13, 212)
		Me.CmdSystemSave.Name = "CmdSystemSave"
		Me.CmdSystemSave.Size = New System.Drawing.Size(90, 85)
		Me.CmdSystemSave.TabIndex = 82
		Me.CmdSystemSave.Tag = "E"
		Me.CmdSystemSave.Text = "保存"
		Me.CmdSystemSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdSystemSave.UseVisualStyleBackColor = True
		'
		'CmdSystemRead
		'
		Me.CmdSystemRead.BackColor = System.Drawing.SystemColors.Control
		Me.CmdSystemRead.Image = CType(resources.GetObject("CmdSystemRead.Image"), System.Drawing.Image)
		Me.CmdSystemRead.Location = New System.Drawing.Point(13, 121)
		Me.CmdSystemRead.Name = "CmdSystemRead"
		Me.CmdSystemRead.Size = New System.Drawing.Size(90, 85)
		Me.CmdSystemRead.TabIndex = 81
		Me.CmdSystemRead.Tag = "E"
		Me.CmdSystemRead.Text = "読込み"
		Me.CmdSystemRead.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdSystemRead.UseVisualStyleBackColor = True
		'
		'CmdSystemSet
		'
		Me.CmdSystemSet.BackColor = System.Drawing.SystemColors.Control
		Me.CmdSystemSet.Image = CType(resources.GetObject("CmdSystemSet.Image"), System.Drawing.Image)
		Me.CmdSystemSet.Location = New System.Drawing.Point(13, 30)
		Me.CmdSystemSet.Name = "CmdSystemSet"
		Me.CmdSystemSet.Size = New System.Drawing.Size(90, 85)
		Me.CmdSystemSet.TabIndex = 80
		Me.CmdSystemSet.Tag = "E"
		Me.CmdSystemSet.Text = "設定"
		Me.CmdSystemSet.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdSystemSet.UseVisualStyleBackColor = True
		'
		'grpBaseSet
		'
		Me.grpBaseSet.BackColor = System.Drawing.Color.Transparent
		Me.grpBaseSet.Controls.Add(Me.grpOffLight)
		Me.grpBaseSet.Controls.Add(Me.CmdMemClear)
		Me.grpBaseSet.Controls.Add(Me.grpPrint)
		Me.grpBaseSet.Controls.Add(Me.grpMeasMethod)
		Me.grpBaseSet.Controls.Add(Me._Frame8_1)
		Me.grpBaseSet.Controls.Add(Me.grpTime)
		Me.grpBaseSet.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grpBaseSet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grpBaseSet.Location = New System.Drawing.Point(122, 20)
		Me.grpBaseSet.Name = "grpBaseSet"
		Me.grpBaseSet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grpBaseSet.Size = New System.Drawing.Size(554, 381)
		Me.grpBaseSet.TabIndex = 1
		Me.grpBaseSet.TabStop = False
		Me.grpBaseSet.Text = "基本設定"
		'
		'grpOffLight
		'
		Me.grpOffLight.BackColor = System.Drawing.Color.Transparent
		Me.grpOffLight.Controls.Add(Me.Label3)
		Me.grpOffLight.Controls.Add(Me.txtOffLight)
		Me.grpOffLight.Controls.Add(Me.chkOffLight)
		Me.grpOffLight.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grpOffLight.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grpOffLight.Location = New System.Drawing.Point(280, 232)
		Me.grpOffLight.Name = "grpOffLight"
		Me.grpOffLight.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grpOffLight.Size = New System.Drawing.Size(254, 73)
		Me.grpOffLight.TabIndex = 4
		Me.grpOffLight.TabStop = False
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(195, 37)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(40, 16)
		Me.Label3.TabIndex = 7
		Me.Label3.Tag = "1"
		Me.Label3.Text = "[min]"
		'
		'txtOffLight
		'
		Me.txtOffLight.AcceptsReturn = True
		Me.txtOffLight.BackColor = System.Drawing.SystemColors.Window
		Me.txtOffLight.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtOffLight.Enabled = False
		Me.txtOffLight.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtOffLight.Location = New System.Drawing.Point(32, 31)
		Me.txtOffLight.MaxLength = 0
		Me.txtOffLight.Name = "txtOffLight"
		Me.txtOffLight.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtOffLight.Size = New System.Drawing.Size(161, 32)
		Me.txtOffLight.TabIndex = 6
		Me.txtOffLight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'chkOffLight
		'
		Me.chkOffLight.AutoSize = True
		Me.chkOffLight.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.chkOffLight.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkOffLight.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkOffLight.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkOffLight.Location = New System.Drawing.Point(16, 0)
		Me.chkOffLight.Name = "chkOffLight"
		Me.chkOffLight.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkOffLight.Size = New System.Drawing.Size(131, 24)
		Me.chkOffLight.TabIndex = 0
		Me.chkOffLight.Text = "LCD消灯時間"
		Me.chkOffLight.UseVisualStyleBackColor = False
		'
		'CmdMemClear
		'
		Me.CmdMemClear.BackColor = System.Drawing.SystemColors.Control
		Me.CmdMemClear.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdMemClear.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmdMemClear.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdMemClear.Location = New System.Drawing.Point(280, 323)
		Me.CmdMemClear.Name = "CmdMemClear"
		Me.CmdMemClear.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdMemClear.Size = New System.Drawing.Size(217, 33)
		Me.CmdMemClear.TabIndex = 5
		Me.CmdMemClear.Text = "メモリ初期化"
		Me.CmdMemClear.UseVisualStyleBackColor = True
		'
		'grpPrint
		'
		Me.grpPrint.BackColor = System.Drawing.Color.Transparent
		Me.grpPrint.Controls.Add(Me.cmbPrint)
		Me.grpPrint.Controls.Add(Me.chkPrint)
		Me.grpPrint.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grpPrint.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grpPrint.Location = New System.Drawing.Point(16, 232)
		Me.grpPrint.Name = "grpPrint"
		Me.grpPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grpPrint.Size = New System.Drawing.Size(258, 73)
		Me.grpPrint.TabIndex = 3
		Me.grpPrint.TabStop = False
		'
		'cmbPrint
		'
		Me.cmbPrint.BackColor = System.Drawing.SystemColors.Window
		Me.cmbPrint.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbPrint.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbPrint.Location = New System.Drawing.Point(32, 32)
		Me.cmbPrint.Name = "cmbPrint"
		Me.cmbPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbPrint.Size = New System.Drawing.Size(161, 28)
		Me.cmbPrint.TabIndex = 1
		'
		'chkPrint
		'
		Me.chkPrint.AutoSize = True
		Me.chkPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.chkPrint.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkPrint.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkPrint.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkPrint.Location = New System.Drawing.Point(16, 0)
		Me.chkPrint.Name = "chkPrint"
		Me.chkPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkPrint.Size = New System.Drawing.Size(149, 24)
		Me.chkPrint.TabIndex = 0
		Me.chkPrint.Text = "PRINTｷｰの定義"
		Me.chkPrint.UseVisualStyleBackColor = False
		'
		'grpMeasMethod
		'
		Me.grpMeasMethod.BackColor = System.Drawing.Color.Transparent
		Me.grpMeasMethod.Controls.Add(Me.cmbMeasMethod)
		Me.grpMeasMethod.Controls.Add(Me.chkMeasMethod)
		Me.grpMeasMethod.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grpMeasMethod.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grpMeasMethod.Location = New System.Drawing.Point(280, 136)
		Me.grpMeasMethod.Name = "grpMeasMethod"
		Me.grpMeasMethod.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grpMeasMethod.Size = New System.Drawing.Size(254, 73)
		Me.grpMeasMethod.TabIndex = 2
		Me.grpMeasMethod.TabStop = False
		'
		'cmbMeasMethod
		'
		Me.cmbMeasMethod.BackColor = System.Drawing.SystemColors.Window
		Me.cmbMeasMethod.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbMeasMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbMeasMethod.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbMeasMethod.Location = New System.Drawing.Point(32, 32)
		Me.cmbMeasMethod.Name = "cmbMeasMethod"
		Me.cmbMeasMethod.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbMeasMethod.Size = New System.Drawing.Size(161, 28)
		Me.cmbMeasMethod.TabIndex = 1
		'
		'chkMeasMethod
		'
		Me.chkMeasMethod.AutoSize = True
		Me.chkMeasMethod.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.chkMeasMethod.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkMeasMethod.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkMeasMethod.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMeasMethod.Location = New System.Drawing.Point(16, 0)
		Me.chkMeasMethod.Name = "chkMeasMethod"
		Me.chkMeasMethod.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkMeasMethod.Size = New System.Drawing.Size(96, 24)
		Me.chkMeasMethod.TabIndex = 0
		Me.chkMeasMethod.Text = "測定方式"
		Me.chkMeasMethod.UseVisualStyleBackColor = False
		'
		'_Frame8_1
		'
		Me._Frame8_1.BackColor = System.Drawing.Color.Transparent
		Me._Frame8_1.Controls.Add(Me.UNIT_SYSTEMCombo)
		Me._Frame8_1.Controls.Add(Me.UNIT_SYSTEM)
		Me._Frame8_1.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Frame8_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame8.SetIndex(Me._Frame8_1, CType(1, Short))
		Me._Frame8_1.Location = New System.Drawing.Point(16, 136)
		Me._Frame8_1.Name = "_Frame8_1"
		Me._Frame8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame8_1.Size = New System.Drawing.Size(258, 73)
		Me._Frame8_1.TabIndex = 1
		Me._Frame8_1.TabStop = False
		'
		'UNIT_SYSTEMCombo
		'
		Me.UNIT_SYSTEMCombo.BackColor = System.Drawing.SystemColors.Window
		Me.UNIT_SYSTEMCombo.Cursor = System.Windows.Forms.Cursors.Default
		Me.UNIT_SYSTEMCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.UNIT_SYSTEMCombo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.UNIT_SYSTEMCombo.Location = New System.Drawing.Point(32, 32)
		Me.UNIT_SYSTEMCombo.Name = "UNIT_SYSTEMCombo"
		Me.UNIT_SYSTEMCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.UNIT_SYSTEMCombo.Size = New System.Drawing.Size(161, 28)
		Me.UNIT_SYSTEMCombo.TabIndex = 1
		'
		'UNIT_SYSTEM
		'
		Me.UNIT_SYSTEM.AutoSize = True
		Me.UNIT_SYSTEM.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.UNIT_SYSTEM.Cursor = System.Windows.Forms.Cursors.Default
		Me.UNIT_SYSTEM.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.UNIT_SYSTEM.ForeColor = System.Drawing.SystemColors.ControlText
		Me.UNIT_SYSTEM.Location = New System.Drawing.Point(16, 0)
		Me.UNIT_SYSTEM.Name = "UNIT_SYSTEM"
		Me.UNIT_SYSTEM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.UNIT_SYSTEM.Size = New System.Drawing.Size(106, 24)
		Me.UNIT_SYSTEM.TabIndex = 0
		Me.UNIT_SYSTEM.Text = "ｼｽﾃﾑ単位"
		Me.UNIT_SYSTEM.UseVisualStyleBackColor = False
		'
		'grpTime
		'
		Me.grpTime.BackColor = System.Drawing.Color.Transparent
		Me.grpTime.Controls.Add(Me.CmdTimeSet)
		Me.grpTime.Controls.Add(Me.cmbTimeSet)
		Me.grpTime.Controls.Add(Me.chkTime)
		Me.grpTime.Controls.Add(Me.lbTimeSet)
		Me.grpTime.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grpTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grpTime.Location = New System.Drawing.Point(16, 32)
		Me.grpTime.Name = "grpTime"
		Me.grpTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grpTime.Size = New System.Drawing.Size(518, 81)
		Me.grpTime.TabIndex = 0
		Me.grpTime.TabStop = False
		'
		'CmdTimeSet
		'
		Me.CmdTimeSet.BackColor = System.Drawing.SystemColors.Control
		Me.CmdTimeSet.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdTimeSet.Enabled = False
		Me.CmdTimeSet.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmdTimeSet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdTimeSet.Location = New System.Drawing.Point(303, 31)
		Me.CmdTimeSet.Name = "CmdTimeSet"
		Me.CmdTimeSet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdTimeSet.Size = New System.Drawing.Size(154, 28)
		Me.CmdTimeSet.TabIndex = 3
		Me.CmdTimeSet.Text = "時刻設定"
		Me.CmdTimeSet.UseVisualStyleBackColor = True
		'
		'cmbTimeSet
		'
		Me.cmbTimeSet.BackColor = System.Drawing.SystemColors.Window
		Me.cmbTimeSet.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbTimeSet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbTimeSet.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmbTimeSet.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbTimeSet.Location = New System.Drawing.Point(144, 32)
		Me.cmbTimeSet.Name = "cmbTimeSet"
		Me.cmbTimeSet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbTimeSet.Size = New System.Drawing.Size(153, 28)
		Me.cmbTimeSet.TabIndex = 2
		'
		'chkTime
		'
		Me.chkTime.AutoSize = True
		Me.chkTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.chkTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkTime.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkTime.Location = New System.Drawing.Point(16, 0)
		Me.chkTime.Name = "chkTime"
		Me.chkTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkTime.Size = New System.Drawing.Size(62, 24)
		Me.chkTime.TabIndex = 0
		Me.chkTime.Text = "時計"
		Me.chkTime.UseVisualStyleBackColor = False
		'
		'lbTimeSet
		'
		Me.lbTimeSet.AutoSize = True
		Me.lbTimeSet.BackColor = System.Drawing.Color.Transparent
		Me.lbTimeSet.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbTimeSet.Enabled = False
		Me.lbTimeSet.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbTimeSet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbTimeSet.Location = New System.Drawing.Point(15, 37)
		Me.lbTimeSet.Name = "lbTimeSet"
		Me.lbTimeSet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbTimeSet.Size = New System.Drawing.Size(77, 20)
		Me.lbTimeSet.TabIndex = 1
		Me.lbTimeSet.Tag = ""
		Me.lbTimeSet.Text = "日付設定"
		Me.lbTimeSet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'chkSystemONOFF
		'
		Me.chkSystemONOFF.BackColor = System.Drawing.Color.Transparent
		Me.chkSystemONOFF.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkSystemONOFF.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkSystemONOFF.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSystemONOFF.Location = New System.Drawing.Point(13, 303)
		Me.chkSystemONOFF.Name = "chkSystemONOFF"
		Me.chkSystemONOFF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkSystemONOFF.Size = New System.Drawing.Size(90, 45)
		Me.chkSystemONOFF.TabIndex = 83
		Me.chkSystemONOFF.Tag = "1"
		Me.chkSystemONOFF.Text = "Check ON/OFF"
		Me.chkSystemONOFF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.chkSystemONOFF.UseVisualStyleBackColor = False
		'
		'_SSTab1_TabPage1
		'
		Me._SSTab1_TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._SSTab1_TabPage1.Controls.Add(Me.CmdTestMode)
		Me._SSTab1_TabPage1.Controls.Add(Me.CmdSystemSave2)
		Me._SSTab1_TabPage1.Controls.Add(Me.CmdSystemRead2)
		Me._SSTab1_TabPage1.Controls.Add(Me.CmdSystemSet2)
		Me._SSTab1_TabPage1.Controls.Add(Me.chkSystemONOFF2)
		Me._SSTab1_TabPage1.Controls.Add(Me.grpOutProof)
		Me._SSTab1_TabPage1.Controls.Add(Me.CH1AI_DEFINITIONFrame)
		Me._SSTab1_TabPage1.Controls.Add(Me.grpIOSet)
		Me._SSTab1_TabPage1.Location = New System.Drawing.Point(4, 29)
		Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
		Me._SSTab1_TabPage1.Size = New System.Drawing.Size(1012, 642)
		Me._SSTab1_TabPage1.TabIndex = 1
		Me._SSTab1_TabPage1.Text = "ｱﾅﾛｸﾞ入力 / 出力"
		'
		'CmdTestMode
		'
		Me.CmdTestMode.BackColor = System.Drawing.SystemColors.Control
		Me.CmdTestMode.Location = New System.Drawing.Point(13, 303)
		Me.CmdTestMode.Name = "CmdTestMode"
		Me.CmdTestMode.Size = New System.Drawing.Size(90, 85)
		Me.CmdTestMode.TabIndex = 53
		Me.CmdTestMode.Tag = "E"
		Me.CmdTestMode.Text = "ﾃｽﾄﾓｰﾄﾞ解除"
		Me.CmdTestMode.UseVisualStyleBackColor = True
		'
		'CmdSystemSave2
		'
		Me.CmdSystemSave2.BackColor = System.Drawing.SystemColors.Control
		Me.CmdSystemSave2.Image = CType(resources.GetObject("CmdSystemSave2.Image"), System.Drawing.Image)
		Me.CmdSystemSave2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdSystemSave2.Location = New System.Drawing.Point(13, 212)
		Me.CmdSystemSave2.Name = "CmdSystemSave2"
		Me.CmdSystemSave2.Size = New System.Drawing.Size(90, 85)
		Me.CmdSystemSave2.TabIndex = 52
		Me.CmdSystemSave2.Tag = "E"
		Me.CmdSystemSave2.Text = "保存"
		Me.CmdSystemSave2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdSystemSave2.UseVisualStyleBackColor = True
		'
		'CmdSystemRead2
		'
		Me.CmdSystemRead2.BackColor = System.Drawing.SystemColors.Control
		Me.CmdSystemRead2.Image = CType(resources.GetObject("CmdSystemRead2.Image"), System.Drawing.Image)
		Me.CmdSystemRead2.Location = New System.Drawing.Point(13, 121)
		Me.CmdSystemRead2.Name = "CmdSystemRead2"
		Me.CmdSystemRead2.Size = New System.Drawing.Size(90, 85)
		Me.CmdSystemRead2.TabIndex = 51
		Me.CmdSystemRead2.Tag = "E"
		Me.CmdSystemRead2.Text = "読込み"
		Me.CmdSystemRead2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdSystemRead2.UseVisualStyleBackColor = True
		'
		'CmdSystemSet2
		'
		Me.CmdSystemSet2.BackColor = System.Drawing.SystemColors.Control
		Me.CmdSystemSet2.Image = CType(resources.GetObject("CmdSystemSet2.Image"), System.Drawing.Image)
		Me.CmdSystemSet2.Location = New System.Drawing.Point(13, 30)
		Me.CmdSystemSet2.Name = "CmdSystemSet2"
		Me.CmdSystemSet2.Size = New System.Drawing.Size(90, 85)
		Me.CmdSystemSet2.TabIndex = 50
		Me.CmdSystemSet2.Tag = "E"
		Me.CmdSystemSet2.Text = "設定"
		Me.CmdSystemSet2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdSystemSet2.UseVisualStyleBackColor = True
		'
		'chkSystemONOFF2
		'
		Me.chkSystemONOFF2.BackColor = System.Drawing.Color.Transparent
		Me.chkSystemONOFF2.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkSystemONOFF2.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkSystemONOFF2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSystemONOFF2.Location = New System.Drawing.Point(13, 394)
		Me.chkSystemONOFF2.Name = "chkSystemONOFF2"
		Me.chkSystemONOFF2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkSystemONOFF2.Size = New System.Drawing.Size(90, 45)
		Me.chkSystemONOFF2.TabIndex = 54
		Me.chkSystemONOFF2.Tag = "1"
		Me.chkSystemONOFF2.Text = "Check ON/OFF"
		Me.chkSystemONOFF2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.chkSystemONOFF2.UseVisualStyleBackColor = False
		Me.chkSystemONOFF2.Visible = False
		'
		'grpOutProof
		'
		Me.grpOutProof.BackColor = System.Drawing.Color.Transparent
		Me.grpOutProof.Controls.Add(Me.Frame2)
		Me.grpOutProof.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grpOutProof.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grpOutProof.Location = New System.Drawing.Point(512, 129)
		Me.grpOutProof.Name = "grpOutProof"
		Me.grpOutProof.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grpOutProof.Size = New System.Drawing.Size(482, 118)
		Me.grpOutProof.TabIndex = 2
		Me.grpOutProof.TabStop = False
		Me.grpOutProof.Text = "出力校正"
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.Color.Transparent
		Me.Frame2.Controls.Add(Me.txtAdjust)
		Me.Frame2.Controls.Add(Me.chkAdjust)
		Me.Frame2.Controls.Add(Me.Rdo4mA)
		Me.Frame2.Controls.Add(Me.Rdo20mA)
		Me.Frame2.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(17, 31)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(441, 72)
		Me.Frame2.TabIndex = 0
		Me.Frame2.TabStop = False
		'
		'txtAdjust
		'
		Me.txtAdjust.Enabled = False
		Me.txtAdjust.Location = New System.Drawing.Point(272, 30)
		Me.txtAdjust.Name = "txtAdjust"
		Me.txtAdjust.Size = New System.Drawing.Size(135, 26)
		Me.txtAdjust.TabIndex = 3
		Me.txtAdjust.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'chkAdjust
		'
		Me.chkAdjust.AutoSize = True
		Me.chkAdjust.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.chkAdjust.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkAdjust.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkAdjust.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkAdjust.Location = New System.Drawing.Point(24, 0)
		Me.chkAdjust.Name = "chkAdjust"
		Me.chkAdjust.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkAdjust.Size = New System.Drawing.Size(51, 20)
		Me.chkAdjust.TabIndex = 0
		Me.chkAdjust.Tag = ""
		Me.chkAdjust.Text = "調整"
		Me.chkAdjust.UseVisualStyleBackColor = False
		'
		'Rdo4mA
		'
		Me.Rdo4mA.BackColor = System.Drawing.Color.Transparent
		Me.Rdo4mA.Checked = True
		Me.Rdo4mA.Cursor = System.Windows.Forms.Cursors.Default
		Me.Rdo4mA.Enabled = False
		Me.Rdo4mA.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Rdo4mA.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Rdo4mA.Location = New System.Drawing.Point(32, 24)
		Me.Rdo4mA.Name = "Rdo4mA"
		Me.Rdo4mA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Rdo4mA.Size = New System.Drawing.Size(73, 33)
		Me.Rdo4mA.TabIndex = 1
		Me.Rdo4mA.TabStop = True
		Me.Rdo4mA.Tag = ""
		Me.Rdo4mA.Text = "4mA"
		Me.Rdo4mA.UseVisualStyleBackColor = False
		'
		'Rdo20mA
		'
		Me.Rdo20mA.BackColor = System.Drawing.Color.Transparent
		Me.Rdo20mA.Cursor = System.Windows.Forms.Cursors.Default
		Me.Rdo20mA.Enabled = False
		Me.Rdo20mA.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Rdo20mA.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Rdo20mA.Location = New System.Drawing.Point(128, 24)
		Me.Rdo20mA.Name = "Rdo20mA"
		Me.Rdo20mA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Rdo20mA.Size = New System.Drawing.Size(81, 33)
		Me.Rdo20mA.TabIndex = 2
		Me.Rdo20mA.TabStop = True
		Me.Rdo20mA.Tag = ""
		Me.Rdo20mA.Text = "20mA"
		Me.Rdo20mA.UseVisualStyleBackColor = False
		'
		'CH1AI_DEFINITIONFrame
		'
		Me.CH1AI_DEFINITIONFrame.BackColor = System.Drawing.Color.Transparent
		Me.CH1AI_DEFINITIONFrame.Controls.Add(Me.CH2AI_DEFINITIONFrame)
		Me.CH1AI_DEFINITIONFrame.Controls.Add(Me.grpInCH1)
		Me.CH1AI_DEFINITIONFrame.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CH1AI_DEFINITIONFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CH1AI_DEFINITIONFrame.Location = New System.Drawing.Point(120, 129)
		Me.CH1AI_DEFINITIONFrame.Name = "CH1AI_DEFINITIONFrame"
		Me.CH1AI_DEFINITIONFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CH1AI_DEFINITIONFrame.Size = New System.Drawing.Size(377, 351)
		Me.CH1AI_DEFINITIONFrame.TabIndex = 1
		Me.CH1AI_DEFINITIONFrame.TabStop = False
		Me.CH1AI_DEFINITIONFrame.Text = "入力校正"
		'
		'CH2AI_DEFINITIONFrame
		'
		Me.CH2AI_DEFINITIONFrame.BackColor = System.Drawing.Color.Transparent
		Me.CH2AI_DEFINITIONFrame.Controls.Add(Me.Frame6)
		Me.CH2AI_DEFINITIONFrame.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CH2AI_DEFINITIONFrame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CH2AI_DEFINITIONFrame.Location = New System.Drawing.Point(16, 228)
		Me.CH2AI_DEFINITIONFrame.Name = "CH2AI_DEFINITIONFrame"
		Me.CH2AI_DEFINITIONFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CH2AI_DEFINITIONFrame.Size = New System.Drawing.Size(344, 113)
		Me.CH2AI_DEFINITIONFrame.TabIndex = 1
		Me.CH2AI_DEFINITIONFrame.TabStop = False
		Me.CH2AI_DEFINITIONFrame.Text = "入力 CH2"
		'
		'Frame6
		'
		Me.Frame6.BackColor = System.Drawing.Color.Transparent
		Me.Frame6.Controls.Add(Me.CmdCH24mA20)
		Me.Frame6.Controls.Add(Me.ChkCH2AI)
		Me.Frame6.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame6.Location = New System.Drawing.Point(13, 31)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame6.Size = New System.Drawing.Size(314, 73)
		Me.Frame6.TabIndex = 0
		Me.Frame6.TabStop = False
		'
		'CmdCH24mA20
		'
		Me.CmdCH24mA20.BackColor = System.Drawing.SystemColors.Control
		Me.CmdCH24mA20.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdCH24mA20.Enabled = False
		Me.CmdCH24mA20.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmdCH24mA20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdCH24mA20.Location = New System.Drawing.Point(15, 26)
		Me.CmdCH24mA20.Name = "CmdCH24mA20"
		Me.CmdCH24mA20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdCH24mA20.Size = New System.Drawing.Size(265, 33)
		Me.CmdCH24mA20.TabIndex = 1
		Me.CmdCH24mA20.Text = "4mA - 20mA校正"
		Me.CmdCH24mA20.UseVisualStyleBackColor = True
		'
		'ChkCH2AI
		'
		Me.ChkCH2AI.AutoSize = True
		Me.ChkCH2AI.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ChkCH2AI.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkCH2AI.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ChkCH2AI.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkCH2AI.Location = New System.Drawing.Point(16, 0)
		Me.ChkCH2AI.Name = "ChkCH2AI"
		Me.ChkCH2AI.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChkCH2AI.Size = New System.Drawing.Size(75, 20)
		Me.ChkCH2AI.TabIndex = 0
		Me.ChkCH2AI.Tag = ""
		Me.ChkCH2AI.Text = "電流入力"
		Me.ChkCH2AI.UseVisualStyleBackColor = False
		'
		'grpInCH1
		'
		Me.grpInCH1.BackColor = System.Drawing.Color.Transparent
		Me.grpInCH1.Controls.Add(Me.Frame4)
		Me.grpInCH1.Controls.Add(Me.Frame5)
		Me.grpInCH1.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grpInCH1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grpInCH1.Location = New System.Drawing.Point(16, 29)
		Me.grpInCH1.Name = "grpInCH1"
		Me.grpInCH1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grpInCH1.Size = New System.Drawing.Size(344, 193)
		Me.grpInCH1.TabIndex = 0
		Me.grpInCH1.TabStop = False
		Me.grpInCH1.Text = "入力 CH1"
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.Color.Transparent
		Me.Frame4.Controls.Add(Me.ChkCH1AI)
		Me.Frame4.Controls.Add(Me.CmdCH14mA20)
		Me.Frame4.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(15, 31)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame4.Size = New System.Drawing.Size(312, 73)
		Me.Frame4.TabIndex = 0
		Me.Frame4.TabStop = False
		'
		'ChkCH1AI
		'
		Me.ChkCH1AI.AutoSize = True
		Me.ChkCH1AI.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ChkCH1AI.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkCH1AI.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ChkCH1AI.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkCH1AI.Location = New System.Drawing.Point(16, 0)
		Me.ChkCH1AI.Name = "ChkCH1AI"
		Me.ChkCH1AI.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChkCH1AI.Size = New System.Drawing.Size(75, 20)
		Me.ChkCH1AI.TabIndex = 0
		Me.ChkCH1AI.Tag = ""
		Me.ChkCH1AI.Text = "電流入力"
		Me.ChkCH1AI.UseVisualStyleBackColor = False
		'
		'CmdCH14mA20
		'
		Me.CmdCH14mA20.BackColor = System.Drawing.SystemColors.Control
		Me.CmdCH14mA20.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdCH14mA20.Enabled = False
		Me.CmdCH14mA20.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmdCH14mA20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdCH14mA20.Location = New System.Drawing.Point(15, 26)
		Me.CmdCH14mA20.Name = "CmdCH14mA20"
		Me.CmdCH14mA20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdCH14mA20.Size = New System.Drawing.Size(265, 33)
		Me.CmdCH14mA20.TabIndex = 1
		Me.CmdCH14mA20.Text = "4mA - 20mA校正"
		Me.CmdCH14mA20.UseVisualStyleBackColor = True
		'
		'Frame5
		'
		Me.Frame5.BackColor = System.Drawing.Color.Transparent
		Me.Frame5.Controls.Add(Me.CmdCH11V5)
		Me.Frame5.Controls.Add(Me.ChkCH1DI)
		Me.Frame5.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame5.Location = New System.Drawing.Point(15, 114)
		Me.Frame5.Name = "Frame5"
		Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame5.Size = New System.Drawing.Size(312, 73)
		Me.Frame5.TabIndex = 1
		Me.Frame5.TabStop = False
		'
		'CmdCH11V5
		'
		Me.CmdCH11V5.BackColor = System.Drawing.SystemColors.Control
		Me.CmdCH11V5.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdCH11V5.Enabled = False
		Me.CmdCH11V5.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmdCH11V5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdCH11V5.Location = New System.Drawing.Point(15, 26)
		Me.CmdCH11V5.Name = "CmdCH11V5"
		Me.CmdCH11V5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CmdCH11V5.Size = New System.Drawing.Size(265, 33)
		Me.CmdCH11V5.TabIndex = 1
		Me.CmdCH11V5.Text = "1V - 5V校正"
		Me.CmdCH11V5.UseVisualStyleBackColor = True
		'
		'ChkCH1DI
		'
		Me.ChkCH1DI.AutoSize = True
		Me.ChkCH1DI.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ChkCH1DI.Cursor = System.Windows.Forms.Cursors.Default
		Me.ChkCH1DI.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ChkCH1DI.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ChkCH1DI.Location = New System.Drawing.Point(16, 0)
		Me.ChkCH1DI.Name = "ChkCH1DI"
		Me.ChkCH1DI.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ChkCH1DI.Size = New System.Drawing.Size(75, 20)
		Me.ChkCH1DI.TabIndex = 0
		Me.ChkCH1DI.Tag = ""
		Me.ChkCH1DI.Text = "電圧入力"
		Me.ChkCH1DI.UseVisualStyleBackColor = False
		'
		'grpIOSet
		'
		Me.grpIOSet.BackColor = System.Drawing.Color.Transparent
		Me.grpIOSet.Controls.Add(Me._Frame8_9)
		Me.grpIOSet.Controls.Add(Me._Frame8_8)
		Me.grpIOSet.Controls.Add(Me.grpAnalogIO)
		Me.grpIOSet.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grpIOSet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grpIOSet.Location = New System.Drawing.Point(122, 20)
		Me.grpIOSet.Name = "grpIOSet"
		Me.grpIOSet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grpIOSet.Size = New System.Drawing.Size(872, 105)
		Me.grpIOSet.TabIndex = 0
		Me.grpIOSet.TabStop = False
		Me.grpIOSet.Text = "設定"
		'
		'_Frame8_9
		'
		Me._Frame8_9.BackColor = System.Drawing.Color.Transparent
		Me._Frame8_9.Controls.Add(Me.chkAI2)
		Me._Frame8_9.Controls.Add(Me.cmbAI2)
		Me._Frame8_9.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Frame8_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame8.SetIndex(Me._Frame8_9, CType(9, Short))
		Me._Frame8_9.Location = New System.Drawing.Point(568, 24)
		Me._Frame8_9.Name = "_Frame8_9"
		Me._Frame8_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame8_9.Size = New System.Drawing.Size(241, 65)
		Me._Frame8_9.TabIndex = 2
		Me._Frame8_9.TabStop = False
		'
		'chkAI2
		'
		Me.chkAI2.AutoSize = True
		Me.chkAI2.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.chkAI2.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkAI2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkAI2.Location = New System.Drawing.Point(16, 0)
		Me.chkAI2.Name = "chkAI2"
		Me.chkAI2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkAI2.Size = New System.Drawing.Size(193, 24)
		Me.chkAI2.TabIndex = 0
		Me.chkAI2.Tag = "2"
		Me.chkAI2.Text = "ｱﾅﾛｸﾞ入力CH2の定義"
		Me.chkAI2.UseVisualStyleBackColor = False
		'
		'cmbAI2
		'
		Me.cmbAI2.BackColor = System.Drawing.SystemColors.Window
		Me.cmbAI2.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbAI2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbAI2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbAI2.Location = New System.Drawing.Point(32, 32)
		Me.cmbAI2.Name = "cmbAI2"
		Me.cmbAI2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbAI2.Size = New System.Drawing.Size(161, 28)
		Me.cmbAI2.TabIndex = 1
		'
		'_Frame8_8
		'
		Me._Frame8_8.BackColor = System.Drawing.Color.Transparent
		Me._Frame8_8.Controls.Add(Me.chkAI1)
		Me._Frame8_8.Controls.Add(Me.cmbAI1)
		Me._Frame8_8.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Frame8_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame8.SetIndex(Me._Frame8_8, CType(8, Short))
		Me._Frame8_8.Location = New System.Drawing.Point(296, 24)
		Me._Frame8_8.Name = "_Frame8_8"
		Me._Frame8_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Frame8_8.Size = New System.Drawing.Size(241, 65)
		Me._Frame8_8.TabIndex = 1
		Me._Frame8_8.TabStop = False
		'
		'chkAI1
		'
		Me.chkAI1.AutoSize = True
		Me.chkAI1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.chkAI1.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkAI1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkAI1.Location = New System.Drawing.Point(16, 0)
		Me.chkAI1.Name = "chkAI1"
		Me.chkAI1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkAI1.Size = New System.Drawing.Size(193, 24)
		Me.chkAI1.TabIndex = 0
		Me.chkAI1.Tag = "2"
		Me.chkAI1.Text = "ｱﾅﾛｸﾞ入力CH1の定義"
		Me.chkAI1.UseVisualStyleBackColor = False
		'
		'cmbAI1
		'
		Me.cmbAI1.BackColor = System.Drawing.SystemColors.Window
		Me.cmbAI1.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbAI1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbAI1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbAI1.Location = New System.Drawing.Point(32, 32)
		Me.cmbAI1.Name = "cmbAI1"
		Me.cmbAI1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbAI1.Size = New System.Drawing.Size(161, 28)
		Me.cmbAI1.TabIndex = 1
		'
		'grpAnalogIO
		'
		Me.grpAnalogIO.BackColor = System.Drawing.Color.Transparent
		Me.grpAnalogIO.Controls.Add(Me.cmbAnalogIO)
		Me.grpAnalogIO.Controls.Add(Me.chkAnalogIO)
		Me.grpAnalogIO.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grpAnalogIO.ForeColor = System.Drawing.SystemColors.ControlText
		Me.grpAnalogIO.Location = New System.Drawing.Point(24, 24)
		Me.grpAnalogIO.Name = "grpAnalogIO"
		Me.grpAnalogIO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grpAnalogIO.Size = New System.Drawing.Size(241, 65)
		Me.grpAnalogIO.TabIndex = 0
		Me.grpAnalogIO.TabStop = False
		'
		'cmbAnalogIO
		'
		Me.cmbAnalogIO.BackColor = System.Drawing.SystemColors.Window
		Me.cmbAnalogIO.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbAnalogIO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbAnalogIO.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbAnalogIO.Location = New System.Drawing.Point(32, 32)
		Me.cmbAnalogIO.Name = "cmbAnalogIO"
		Me.cmbAnalogIO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbAnalogIO.Size = New System.Drawing.Size(161, 28)
		Me.cmbAnalogIO.TabIndex = 1
		'
		'chkAnalogIO
		'
		Me.chkAnalogIO.AutoSize = True
		Me.chkAnalogIO.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.chkAnalogIO.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkAnalogIO.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkAnalogIO.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkAnalogIO.Location = New System.Drawing.Point(15, 0)
		Me.chkAnalogIO.Name = "chkAnalogIO"
		Me.chkAnalogIO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkAnalogIO.Size = New System.Drawing.Size(142, 24)
		Me.chkAnalogIO.TabIndex = 0
		Me.chkAnalogIO.Tag = "2"
		Me.chkAnalogIO.Text = "ｱﾅﾛｸﾞ入力/出力"
		Me.chkAnalogIO.UseVisualStyleBackColor = False
		'
		'_SSTab1_TabPage2
		'
		Me._SSTab1_TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
		Me._SSTab1_TabPage2.Controls.Add(Me.CmdSystemSave3)
		Me._SSTab1_TabPage2.Controls.Add(Me.CmdSystemRead3)
		Me._SSTab1_TabPage2.Controls.Add(Me.CmdSystemSet3)
		Me._SSTab1_TabPage2.Controls.Add(Me.chkSystemONOFF3)
		Me._SSTab1_TabPage2.Controls.Add(Me.Frame1)
		Me._SSTab1_TabPage2.Location = New System.Drawing.Point(4, 29)
		Me._SSTab1_TabPage2.Name = "_SSTab1_TabPage2"
		Me._SSTab1_TabPage2.Size = New System.Drawing.Size(1012, 642)
		Me._SSTab1_TabPage2.TabIndex = 2
		Me._SSTab1_TabPage2.Text = "熱ｴﾈﾙｷﾞｰﾓｰﾄﾞ"
		'
		'CmdSystemSave3
		'
		Me.CmdSystemSave3.BackColor = System.Drawing.SystemColors.Control
		Me.CmdSystemSave3.Image = CType(resources.GetObject("CmdSystemSave3.Image"), System.Drawing.Image)
		Me.CmdSystemSave3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.CmdSystemSave3.Location = New System.Drawing.Point(13, 212)
		Me.CmdSystemSave3.Name = "CmdSystemSave3"
		Me.CmdSystemSave3.Size = New System.Drawing.Size(90, 85)
		Me.CmdSystemSave3.TabIndex = 32
		Me.CmdSystemSave3.Tag = "E"
		Me.CmdSystemSave3.Text = "保存"
		Me.CmdSystemSave3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdSystemSave3.UseVisualStyleBackColor = True
		'
		'CmdSystemRead3
		'
		Me.CmdSystemRead3.BackColor = System.Drawing.SystemColors.Control
		Me.CmdSystemRead3.Image = CType(resources.GetObject("CmdSystemRead3.Image"), System.Drawing.Image)
		Me.CmdSystemRead3.Location = New System.Drawing.Point(13, 121)
		Me.CmdSystemRead3.Name = "CmdSystemRead3"
		Me.CmdSystemRead3.Size = New System.Drawing.Size(90, 85)
		Me.CmdSystemRead3.TabIndex = 31
		Me.CmdSystemRead3.Tag = "E"
		Me.CmdSystemRead3.Text = "読込み"
		Me.CmdSystemRead3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdSystemRead3.UseVisualStyleBackColor = True
		'
		'CmdSystemSet3
		'
		Me.CmdSystemSet3.BackColor = System.Drawing.SystemColors.Control
		Me.CmdSystemSet3.Image = CType(resources.GetObject("CmdSystemSet3.Image"), System.Drawing.Image)
		Me.CmdSystemSet3.Location = New System.Drawing.Point(13, 30)
		Me.CmdSystemSet3.Name = "CmdSystemSet3"
		Me.CmdSystemSet3.Size = New System.Drawing.Size(90, 85)
		Me.CmdSystemSet3.TabIndex = 30
		Me.CmdSystemSet3.Tag = "E"
		Me.CmdSystemSet3.Text = "設定"
		Me.CmdSystemSet3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdSystemSet3.UseVisualStyleBackColor = True
		'
		'chkSystemONOFF3
		'
		Me.chkSystemONOFF3.BackColor = System.Drawing.Color.Transparent
		Me.chkSystemONOFF3.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkSystemONOFF3.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkSystemONOFF3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSystemONOFF3.Location = New System.Drawing.Point(13, 303)
		Me.chkSystemONOFF3.Name = "chkSystemONOFF3"
		Me.chkSystemONOFF3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkSystemONOFF3.Size = New System.Drawing.Size(90, 45)
		Me.chkSystemONOFF3.TabIndex = 33
		Me.chkSystemONOFF3.Tag = "1"
		Me.chkSystemONOFF3.Text = "Check ON/OFF"
		Me.chkSystemONOFF3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.chkSystemONOFF3.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.Color.Transparent
		Me.Frame1.Controls.Add(Me.Label2)
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.Controls.Add(Me.chkMode)
		Me.Frame1.Controls.Add(Me.cmbMode)
		Me.Frame1.Controls.Add(Me.chkOperate)
		Me.Frame1.Controls.Add(Me.cmbOperate)
		Me.Frame1.Controls.Add(Me.chkNetsuKeisuu)
		Me.Frame1.Controls.Add(Me.chkMeasRyuryo)
		Me.Frame1.Controls.Add(Me.cmbMeasRyuryo)
		Me.Frame1.Controls.Add(Me.chkSendTemp)
		Me.Frame1.Controls.Add(Me.cmbSendTemp)
		Me.Frame1.Controls.Add(Me.chkConfTemp1)
		Me.Frame1.Controls.Add(Me.chkReturnTemp)
		Me.Frame1.Controls.Add(Me.cmbReturnTemp)
		Me.Frame1.Controls.Add(Me.chkConfTemp2)
		Me.Frame1.Controls.Add(Me.txtNetsuKeisuu)
		Me.Frame1.Controls.Add(Me.txtConfTemp1)
		Me.Frame1.Controls.Add(Me.txtConfTemp2)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(122, 20)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(553, 361)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "熱ｴﾈﾙｷﾞｰﾓｰﾄﾞ"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(502, 318)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(21, 20)
		Me.Label2.TabIndex = 17
		Me.Label2.Tag = "1"
		Me.Label2.Text = "C"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(502, 239)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(21, 20)
		Me.Label1.TabIndex = 16
		Me.Label1.Tag = "1"
		Me.Label1.Text = "C"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'chkMode
		'
		Me.chkMode.AutoSize = True
		Me.chkMode.BackColor = System.Drawing.Color.Transparent
		Me.chkMode.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkMode.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMode.Location = New System.Drawing.Point(16, 36)
		Me.chkMode.Name = "chkMode"
		Me.chkMode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkMode.Size = New System.Drawing.Size(63, 24)
		Me.chkMode.TabIndex = 0
		Me.chkMode.Tag = "2"
		Me.chkMode.Text = "ﾓｰﾄﾞ"
		Me.chkMode.UseVisualStyleBackColor = False
		'
		'cmbMode
		'
		Me.cmbMode.BackColor = System.Drawing.SystemColors.Window
		Me.cmbMode.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbMode.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbMode.Location = New System.Drawing.Point(237, 32)
		Me.cmbMode.Name = "cmbMode"
		Me.cmbMode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbMode.Size = New System.Drawing.Size(258, 28)
		Me.cmbMode.TabIndex = 1
		'
		'chkOperate
		'
		Me.chkOperate.AutoSize = True
		Me.chkOperate.BackColor = System.Drawing.Color.Transparent
		Me.chkOperate.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkOperate.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkOperate.Location = New System.Drawing.Point(16, 76)
		Me.chkOperate.Name = "chkOperate"
		Me.chkOperate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkOperate.Size = New System.Drawing.Size(62, 24)
		Me.chkOperate.TabIndex = 2
		Me.chkOperate.Tag = "2"
		Me.chkOperate.Text = "運転"
		Me.chkOperate.UseVisualStyleBackColor = False
		'
		'cmbOperate
		'
		Me.cmbOperate.BackColor = System.Drawing.SystemColors.Window
		Me.cmbOperate.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbOperate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbOperate.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbOperate.Location = New System.Drawing.Point(237, 72)
		Me.cmbOperate.Name = "cmbOperate"
		Me.cmbOperate.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbOperate.Size = New System.Drawing.Size(258, 28)
		Me.cmbOperate.TabIndex = 3
		'
		'chkNetsuKeisuu
		'
		Me.chkNetsuKeisuu.AutoSize = True
		Me.chkNetsuKeisuu.BackColor = System.Drawing.Color.Transparent
		Me.chkNetsuKeisuu.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkNetsuKeisuu.Enabled = False
		Me.chkNetsuKeisuu.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkNetsuKeisuu.Location = New System.Drawing.Point(16, 117)
		Me.chkNetsuKeisuu.Name = "chkNetsuKeisuu"
		Me.chkNetsuKeisuu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkNetsuKeisuu.Size = New System.Drawing.Size(130, 24)
		Me.chkNetsuKeisuu.TabIndex = 4
		Me.chkNetsuKeisuu.Tag = "2"
		Me.chkNetsuKeisuu.Text = "熱量換算係数"
		Me.chkNetsuKeisuu.UseVisualStyleBackColor = False
		'
		'chkMeasRyuryo
		'
		Me.chkMeasRyuryo.AutoSize = True
		Me.chkMeasRyuryo.BackColor = System.Drawing.Color.Transparent
		Me.chkMeasRyuryo.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkMeasRyuryo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMeasRyuryo.Location = New System.Drawing.Point(16, 156)
		Me.chkMeasRyuryo.Name = "chkMeasRyuryo"
		Me.chkMeasRyuryo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkMeasRyuryo.Size = New System.Drawing.Size(96, 24)
		Me.chkMeasRyuryo.TabIndex = 6
		Me.chkMeasRyuryo.Tag = "2"
		Me.chkMeasRyuryo.Text = "流量計測"
		Me.chkMeasRyuryo.UseVisualStyleBackColor = False
		'
		'cmbMeasRyuryo
		'
		Me.cmbMeasRyuryo.BackColor = System.Drawing.SystemColors.Window
		Me.cmbMeasRyuryo.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbMeasRyuryo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbMeasRyuryo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbMeasRyuryo.Location = New System.Drawing.Point(237, 152)
		Me.cmbMeasRyuryo.Name = "cmbMeasRyuryo"
		Me.cmbMeasRyuryo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbMeasRyuryo.Size = New System.Drawing.Size(258, 28)
		Me.cmbMeasRyuryo.TabIndex = 7
		'
		'chkSendTemp
		'
		Me.chkSendTemp.AutoSize = True
		Me.chkSendTemp.BackColor = System.Drawing.Color.Transparent
		Me.chkSendTemp.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkSendTemp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSendTemp.Location = New System.Drawing.Point(16, 196)
		Me.chkSendTemp.Name = "chkSendTemp"
		Me.chkSendTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkSendTemp.Size = New System.Drawing.Size(90, 24)
		Me.chkSendTemp.TabIndex = 8
		Me.chkSendTemp.Tag = "2"
		Me.chkSendTemp.Text = "送り温度"
		Me.chkSendTemp.UseVisualStyleBackColor = False
		'
		'cmbSendTemp
		'
		Me.cmbSendTemp.BackColor = System.Drawing.SystemColors.Window
		Me.cmbSendTemp.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbSendTemp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbSendTemp.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbSendTemp.Location = New System.Drawing.Point(237, 192)
		Me.cmbSendTemp.Name = "cmbSendTemp"
		Me.cmbSendTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbSendTemp.Size = New System.Drawing.Size(258, 28)
		Me.cmbSendTemp.TabIndex = 9
		'
		'chkConfTemp1
		'
		Me.chkConfTemp1.AutoSize = True
		Me.chkConfTemp1.BackColor = System.Drawing.Color.Transparent
		Me.chkConfTemp1.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkConfTemp1.Enabled = False
		Me.chkConfTemp1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkConfTemp1.Location = New System.Drawing.Point(16, 237)
		Me.chkConfTemp1.Name = "chkConfTemp1"
		Me.chkConfTemp1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkConfTemp1.Size = New System.Drawing.Size(96, 24)
		Me.chkConfTemp1.TabIndex = 10
		Me.chkConfTemp1.Tag = "2"
		Me.chkConfTemp1.Text = "温度設定"
		Me.chkConfTemp1.UseVisualStyleBackColor = False
		'
		'chkReturnTemp
		'
		Me.chkReturnTemp.AutoSize = True
		Me.chkReturnTemp.BackColor = System.Drawing.Color.Transparent
		Me.chkReturnTemp.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkReturnTemp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkReturnTemp.Location = New System.Drawing.Point(16, 276)
		Me.chkReturnTemp.Name = "chkReturnTemp"
		Me.chkReturnTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkReturnTemp.Size = New System.Drawing.Size(90, 24)
		Me.chkReturnTemp.TabIndex = 12
		Me.chkReturnTemp.Tag = "2"
		Me.chkReturnTemp.Text = "返り温度"
		Me.chkReturnTemp.UseVisualStyleBackColor = False
		'
		'cmbReturnTemp
		'
		Me.cmbReturnTemp.BackColor = System.Drawing.SystemColors.Window
		Me.cmbReturnTemp.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmbReturnTemp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbReturnTemp.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmbReturnTemp.Location = New System.Drawing.Point(237, 272)
		Me.cmbReturnTemp.Name = "cmbReturnTemp"
		Me.cmbReturnTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmbReturnTemp.Size = New System.Drawing.Size(258, 28)
		Me.cmbReturnTemp.TabIndex = 13
		'
		'chkConfTemp2
		'
		Me.chkConfTemp2.AutoSize = True
		Me.chkConfTemp2.BackColor = System.Drawing.Color.Transparent
		Me.chkConfTemp2.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkConfTemp2.Enabled = False
		Me.chkConfTemp2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkConfTemp2.Location = New System.Drawing.Point(16, 317)
		Me.chkConfTemp2.Name = "chkConfTemp2"
		Me.chkConfTemp2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkConfTemp2.Size = New System.Drawing.Size(96, 24)
		Me.chkConfTemp2.TabIndex = 14
		Me.chkConfTemp2.Tag = "2"
		Me.chkConfTemp2.Text = "温度設定"
		Me.chkConfTemp2.UseVisualStyleBackColor = False
		'
		'txtNetsuKeisuu
		'
		Me.txtNetsuKeisuu.AcceptsReturn = True
		Me.txtNetsuKeisuu.BackColor = System.Drawing.SystemColors.Window
		Me.txtNetsuKeisuu.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtNetsuKeisuu.Enabled = False
		Me.txtNetsuKeisuu.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtNetsuKeisuu.Location = New System.Drawing.Point(237, 112)
		Me.txtNetsuKeisuu.MaxLength = 0
		Me.txtNetsuKeisuu.Name = "txtNetsuKeisuu"
		Me.txtNetsuKeisuu.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtNetsuKeisuu.Size = New System.Drawing.Size(258, 32)
		Me.txtNetsuKeisuu.TabIndex = 5
		Me.txtNetsuKeisuu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtConfTemp1
		'
		Me.txtConfTemp1.AcceptsReturn = True
		Me.txtConfTemp1.BackColor = System.Drawing.SystemColors.Window
		Me.txtConfTemp1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtConfTemp1.Enabled = False
		Me.txtConfTemp1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtConfTemp1.Location = New System.Drawing.Point(237, 232)
		Me.txtConfTemp1.MaxLength = 0
		Me.txtConfTemp1.Name = "txtConfTemp1"
		Me.txtConfTemp1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtConfTemp1.Size = New System.Drawing.Size(258, 32)
		Me.txtConfTemp1.TabIndex = 11
		Me.txtConfTemp1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtConfTemp2
		'
		Me.txtConfTemp2.AcceptsReturn = True
		Me.txtConfTemp2.BackColor = System.Drawing.SystemColors.Window
		Me.txtConfTemp2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtConfTemp2.Enabled = False
		Me.txtConfTemp2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtConfTemp2.Location = New System.Drawing.Point(237, 312)
		Me.txtConfTemp2.MaxLength = 0
		Me.txtConfTemp2.Name = "txtConfTemp2"
		Me.txtConfTemp2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtConfTemp2.Size = New System.Drawing.Size(258, 32)
		Me.txtConfTemp2.TabIndex = 15
		Me.txtConfTemp2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'StatusBar2
		'
		Me.StatusBar2.BackColor = System.Drawing.SystemColors.Control
		Me.StatusBar2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.StatusBar2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar2_Panel1, Me._StatusBar2_Panel2, Me._StatusBar2_Panel3, Me._StatusBar2_Panel4, Me._StatusBar2_Panel5})
		Me.StatusBar2.Location = New System.Drawing.Point(0, 675)
		Me.StatusBar2.Name = "StatusBar2"
		Me.StatusBar2.Size = New System.Drawing.Size(986, 25)
		Me.StatusBar2.TabIndex = 5
		Me.StatusBar2.Visible = False
		'
		'_StatusBar2_Panel1
		'
		Me._StatusBar2_Panel1.AutoSize = False
		Me._StatusBar2_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._StatusBar2_Panel1.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar2_Panel1.Name = "_StatusBar2_Panel1"
		Me._StatusBar2_Panel1.Size = New System.Drawing.Size(590, 25)
		Me._StatusBar2_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'_StatusBar2_Panel2
		'
		Me._StatusBar2_Panel2.AutoSize = False
		Me._StatusBar2_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._StatusBar2_Panel2.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar2_Panel2.Name = "_StatusBar2_Panel2"
		Me._StatusBar2_Panel2.Size = New System.Drawing.Size(120, 25)
		'
		'_StatusBar2_Panel3
		'
		Me._StatusBar2_Panel3.AutoSize = False
		Me._StatusBar2_Panel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._StatusBar2_Panel3.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar2_Panel3.Name = "_StatusBar2_Panel3"
		Me._StatusBar2_Panel3.Size = New System.Drawing.Size(84, 25)
		'
		'_StatusBar2_Panel4
		'
		Me._StatusBar2_Panel4.AutoSize = False
		Me._StatusBar2_Panel4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._StatusBar2_Panel4.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar2_Panel4.Name = "_StatusBar2_Panel4"
		Me._StatusBar2_Panel4.Size = New System.Drawing.Size(84, 25)
		Me._StatusBar2_Panel4.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
		'
		'_StatusBar2_Panel5
		'
		Me._StatusBar2_Panel5.AutoSize = False
		Me._StatusBar2_Panel5.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me._StatusBar2_Panel5.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar2_Panel5.Name = "_StatusBar2_Panel5"
		Me._StatusBar2_Panel5.Size = New System.Drawing.Size(70, 25)
		'
		'Timer1
		'
		Me.Timer1.Enabled = True
		Me.Timer1.Interval = 1000
		'
		'frmSystem
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(1016, 700)
		Me.Controls.Add(Me.StatusBar2)
		Me.Controls.Add(Me.SSTab1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 30)
		Me.Name = "frmSystem"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Form14"
		Me.SSTab1.ResumeLayout(False)
		Me._SSTab1_TabPage0.ResumeLayout(False)
		Me.grpBaseSet.ResumeLayout(False)
		Me.grpOffLight.ResumeLayout(False)
		Me.grpOffLight.PerformLayout()
		Me.grpPrint.ResumeLayout(False)
		Me.grpPrint.PerformLayout()
		Me.grpMeasMethod.ResumeLayout(False)
		Me.grpMeasMethod.PerformLayout()
		Me._Frame8_1.ResumeLayout(False)
		Me._Frame8_1.PerformLayout()
		Me.grpTime.ResumeLayout(False)
		Me.grpTime.PerformLayout()
		Me._SSTab1_TabPage1.ResumeLayout(False)
		Me.grpOutProof.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		CType(Me.txtAdjust, System.ComponentModel.ISupportInitialize).EndInit()
		Me.CH1AI_DEFINITIONFrame.ResumeLayout(False)
		Me.CH2AI_DEFINITIONFrame.ResumeLayout(False)
		Me.Frame6.ResumeLayout(False)
		Me.Frame6.PerformLayout()
		Me.grpInCH1.ResumeLayout(False)
		Me.Frame4.ResumeLayout(False)
		Me.Frame4.PerformLayout()
		Me.Frame5.ResumeLayout(False)
		Me.Frame5.PerformLayout()
		Me.grpIOSet.ResumeLayout(False)
		Me._Frame8_9.ResumeLayout(False)
		Me._Frame8_9.PerformLayout()
		Me._Frame8_8.ResumeLayout(False)
		Me._Frame8_8.PerformLayout()
		Me.grpAnalogIO.ResumeLayout(False)
		Me.grpAnalogIO.PerformLayout()
		Me._SSTab1_TabPage2.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.StatusBar2.ResumeLayout(False)
		Me.StatusBar2.PerformLayout()
		CType(Me.Frame8, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
