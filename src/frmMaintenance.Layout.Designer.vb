Partial Class frmMaintenance
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMaintenance))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SSTab1 = New System.Windows.Forms.TabControl
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage
        Me.SaveParameter = New System.Windows.Forms.Button
        Me.ReadParameter = New System.Windows.Forms.Button
        Me.SetParameter = New System.Windows.Forms.Button
        Me.chkCheck = New System.Windows.Forms.CheckBox
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.SaturateLevelInput = New System.Windows.Forms.NumericUpDown
        Me.ReceiveBalanceInput = New System.Windows.Forms.NumericUpDown
        Me.chkTRWaitTim = New System.Windows.Forms.CheckBox
        Me.txtTRWaitTim = New System.Windows.Forms.TextBox
        Me._Frame8_2 = New System.Windows.Forms.GroupBox
        Me.TriggerLevelInput = New System.Windows.Forms.NumericUpDown
        Me.TriggerLevelCtlManualOption = New System.Windows.Forms.RadioButton
        Me.TriggerLevelCtlAutoOption = New System.Windows.Forms.RadioButton
        Me.TriggerLevelCheck = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me._Label1_4 = New System.Windows.Forms.Label
        Me.ReceivePeakCombo = New System.Windows.Forms.ComboBox
        Me._Frame8_0 = New System.Windows.Forms.GroupBox
        Me.WindowTimeCheck = New System.Windows.Forms.CheckBox
        Me.OpenTimeRInput = New System.Windows.Forms.TextBox
        Me.WindowTimeCtlAutoOption = New System.Windows.Forms.RadioButton
        Me.WindowTimeCtlManualOption = New System.Windows.Forms.RadioButton
        Me.OpenTimeFInput = New System.Windows.Forms.TextBox
        Me._Label1_3 = New System.Windows.Forms.Label
        Me._Label1_2 = New System.Windows.Forms.Label
        Me._Label2_0 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.SaturateLevelCheck = New System.Windows.Forms.CheckBox
        Me.MeasureMethodCheck = New System.Windows.Forms.CheckBox
        Me.MeasureMethodCombo = New System.Windows.Forms.ComboBox
        Me.ReceiveBalanceCheck = New System.Windows.Forms.CheckBox
        Me.SendPatternCheck = New System.Windows.Forms.CheckBox
        Me.SendPatternCombo = New System.Windows.Forms.ComboBox
        Me._Frame8_1 = New System.Windows.Forms.GroupBox
        Me.AgcReverseInput = New System.Windows.Forms.TextBox
        Me.AgcCtlManualOption = New System.Windows.Forms.RadioButton
        Me.AgcCtlAutoOption = New System.Windows.Forms.RadioButton
        Me.AgcForwardInput = New System.Windows.Forms.TextBox
        Me.AgcCheck = New System.Windows.Forms.CheckBox
        Me._lblGain_1 = New System.Windows.Forms.Label
        Me._lblGain_0 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ReceivePeakCheck = New System.Windows.Forms.CheckBox
        Me.lblTRWaitTim = New System.Windows.Forms.Label
        Me._Label1_0 = New System.Windows.Forms.Label
        Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage
        Me.C1Chart1 = New C1.Win.C1Chart.C1Chart
        Me.lbRAS = New System.Windows.Forms.Label
        Me.CorrelationChart2D = New System.Windows.Forms.PictureBox
        Me.ProfileStopButton = New System.Windows.Forms.Button
        Me.ProfileStartButton = New System.Windows.Forms.Button
        Me.ProfileSaveButton = New System.Windows.Forms.Button
        Me.Frame19 = New System.Windows.Forms.GroupBox
        Me.ForwardReceiveOption = New System.Windows.Forms.RadioButton
        Me.ReverseReceiveOption = New System.Windows.Forms.RadioButton
        Me.CorrelationCalOption = New System.Windows.Forms.RadioButton
        Me.ReverseFilterOption = New System.Windows.Forms.RadioButton
        Me.ForwardFilterOption = New System.Windows.Forms.RadioButton
        Me.txtRAS = New System.Windows.Forms.TextBox
        Me._SSTab1_TabPage2 = New System.Windows.Forms.TabPage
        Me.SaveInfButton = New System.Windows.Forms.Button
        Me.ReadInfButton = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me._SSTab1_TabPage3 = New System.Windows.Forms.TabPage
        Me.FrameSpec = New System.Windows.Forms.GroupBox
        Me.cmbSpecification = New System.Windows.Forms.ComboBox
        Me.ChkSpecification = New System.Windows.Forms.CheckBox
        Me.grpFlowOpt = New System.Windows.Forms.GroupBox
        Me.cmbFlowOpt = New System.Windows.Forms.ComboBox
        Me.chkFlowOpt = New System.Windows.Forms.CheckBox
        Me.CmdReleaseTestMode = New System.Windows.Forms.Button
        Me.chkCheck2 = New System.Windows.Forms.CheckBox
        Me.SetParameter2 = New System.Windows.Forms.Button
        Me.ReadParameter2 = New System.Windows.Forms.Button
        Me.SaveParameter2 = New System.Windows.Forms.Button
        Me.grpAnalogIn = New System.Windows.Forms.GroupBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.txtDInCheck = New System.Windows.Forms.TextBox
        Me.chkDInCheck = New System.Windows.Forms.CheckBox
        Me.lbDInCheck = New System.Windows.Forms.Label
        Me.lbCH1 = New System.Windows.Forms.Label
        Me.grpIInCheck = New System.Windows.Forms.GroupBox
        Me.txtIInCheck = New System.Windows.Forms.TextBox
        Me.RdoCH2 = New System.Windows.Forms.RadioButton
        Me.RdoCH1 = New System.Windows.Forms.RadioButton
        Me.chkIInCheck = New System.Windows.Forms.CheckBox
        Me.lbIInCheck = New System.Windows.Forms.Label
        Me.grpAnalogOut = New System.Windows.Forms.GroupBox
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.lblTrucUnit = New System.Windows.Forms.Label
        Me.lblInputUnit = New System.Windows.Forms.Label
        Me.txtTrac = New System.Windows.Forms.TextBox
        Me.txtTestData = New System.Windows.Forms.TextBox
        Me.cmbTestMode = New System.Windows.Forms.ComboBox
        Me.chkTestMode = New System.Windows.Forms.CheckBox
        Me.lbTrac = New System.Windows.Forms.Label
        Me.lbTestData = New System.Windows.Forms.Label
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.txtIOutCheck = New System.Windows.Forms.TextBox
        Me.chkIOutCheck = New System.Windows.Forms.CheckBox
        Me.lbIOutCheck = New System.Windows.Forms.Label
        Me.lbAdjust = New System.Windows.Forms.Label
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me.CmdSaveFileSet = New System.Windows.Forms.Button
        Me.CmdReadGo = New System.Windows.Forms.Button
        Me.txtAllReadFile = New System.Windows.Forms.TextBox
        Me.chkAllRead = New System.Windows.Forms.CheckBox
        Me.lbAllReadFile = New System.Windows.Forms.Label
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.txtVersion = New System.Windows.Forms.TextBox
        Me.chkVersion = New System.Windows.Forms.CheckBox
        Me._Combo1_1 = New System.Windows.Forms.ComboBox
        Me._Label1_1 = New System.Windows.Forms.Label
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog
        Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog
        Me.CycleTimer = New System.Windows.Forms.Timer(Me.components)
        Me.StatusBar2 = New System.Windows.Forms.StatusStrip
        Me._StatusBar2_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me._StatusBar2_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me._StatusBar2_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me._StatusBar2_Panel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me._StatusBar2_Panel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Combo1 = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.Frame8 = New Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray(Me.components)
        Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblGain = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.SSTab1.SuspendLayout()
        Me._SSTab1_TabPage0.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.SaturateLevelInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiveBalanceInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Frame8_2.SuspendLayout()
        CType(Me.TriggerLevelInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Frame8_0.SuspendLayout()
        Me._Frame8_1.SuspendLayout()
        Me._SSTab1_TabPage1.SuspendLayout()
        CType(Me.C1Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CorrelationChart2D, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame19.SuspendLayout()
        Me._SSTab1_TabPage2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._SSTab1_TabPage3.SuspendLayout()
        Me.FrameSpec.SuspendLayout()
        Me.grpFlowOpt.SuspendLayout()
        Me.grpAnalogIn.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.grpIInCheck.SuspendLayout()
        Me.grpAnalogOut.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.StatusBar2.SuspendLayout()
        CType(Me.Combo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Frame8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage2)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage3)
        Me.SSTab1.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(42, 25)
        Me.SSTab1.Location = New System.Drawing.Point(-4, 0)
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.Padding = New System.Drawing.Point(50, 3)
        Me.SSTab1.SelectedIndex = 3
        Me.SSTab1.Size = New System.Drawing.Size(931, 675)
        Me.SSTab1.TabIndex = 0
        Me.SSTab1.Tag = "1"
        '
        '_SSTab1_TabPage0
        '
        Me._SSTab1_TabPage0.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._SSTab1_TabPage0.Controls.Add(Me.SaveParameter)
        Me._SSTab1_TabPage0.Controls.Add(Me.ReadParameter)
        Me._SSTab1_TabPage0.Controls.Add(Me.SetParameter)
        Me._SSTab1_TabPage0.Controls.Add(Me.chkCheck)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame2)
        Me._SSTab1_TabPage0.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._SSTab1_TabPage0.Location = New System.Drawing.Point(4, 29)
        Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
        Me._SSTab1_TabPage0.Size = New System.Drawing.Size(923, 642)
        Me._SSTab1_TabPage0.TabIndex = 0
        Me._SSTab1_TabPage0.Text = "詳細設定"
        '
        'SaveParameter
        '
        Me.SaveParameter.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SaveParameter.Image = CType(resources.GetObject("SaveParameter.Image"), System.Drawing.Image)
        Me.SaveParameter.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SaveParameter.Location = New System.Drawing.Point(13, 212)
        Me.SaveParameter.Name = "SaveParameter"
        Me.SaveParameter.Size = New System.Drawing.Size(90, 85)
        Me.SaveParameter.TabIndex = 32
        Me.SaveParameter.Tag = "E"
        Me.SaveParameter.Text = "保存"
        Me.SaveParameter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SaveParameter.UseVisualStyleBackColor = True
        '
        'ReadParameter
        '
        Me.ReadParameter.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ReadParameter.Image = CType(resources.GetObject("ReadParameter.Image"), System.Drawing.Image)
        Me.ReadParameter.Location = New System.Drawing.Point(13, 121)
        Me.ReadParameter.Name = "ReadParameter"
        Me.ReadParameter.Size = New System.Drawing.Size(90, 85)
        Me.ReadParameter.TabIndex = 31
        Me.ReadParameter.Tag = "E"
        Me.ReadParameter.Text = "読込み"
        Me.ReadParameter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ReadParameter.UseVisualStyleBackColor = True
        '
        'SetParameter
        '
        Me.SetParameter.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SetParameter.Image = CType(resources.GetObject("SetParameter.Image"), System.Drawing.Image)
        Me.SetParameter.Location = New System.Drawing.Point(13, 30)
        Me.SetParameter.Name = "SetParameter"
        Me.SetParameter.Size = New System.Drawing.Size(90, 85)
        Me.SetParameter.TabIndex = 30
        Me.SetParameter.Tag = "E"
        Me.SetParameter.Text = "設定"
        Me.SetParameter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SetParameter.UseVisualStyleBackColor = True
        '
        'chkCheck
        '
        Me.chkCheck.BackColor = System.Drawing.Color.Transparent
        Me.chkCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCheck.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCheck.Location = New System.Drawing.Point(13, 305)
        Me.chkCheck.Name = "chkCheck"
        Me.chkCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCheck.Size = New System.Drawing.Size(90, 45)
        Me.chkCheck.TabIndex = 33
        Me.chkCheck.Tag = "1"
        Me.chkCheck.Text = "Check ON/OFF"
        Me.chkCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCheck.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.Transparent
        Me.Frame2.Controls.Add(Me.SaturateLevelInput)
        Me.Frame2.Controls.Add(Me.ReceiveBalanceInput)
        Me.Frame2.Controls.Add(Me.chkTRWaitTim)
        Me.Frame2.Controls.Add(Me.txtTRWaitTim)
        Me.Frame2.Controls.Add(Me._Frame8_2)
        Me.Frame2.Controls.Add(Me.ReceivePeakCombo)
        Me.Frame2.Controls.Add(Me._Frame8_0)
        Me.Frame2.Controls.Add(Me.SaturateLevelCheck)
        Me.Frame2.Controls.Add(Me.MeasureMethodCheck)
        Me.Frame2.Controls.Add(Me.MeasureMethodCombo)
        Me.Frame2.Controls.Add(Me.ReceiveBalanceCheck)
        Me.Frame2.Controls.Add(Me.SendPatternCheck)
        Me.Frame2.Controls.Add(Me.SendPatternCombo)
        Me.Frame2.Controls.Add(Me._Frame8_1)
        Me.Frame2.Controls.Add(Me.ReceivePeakCheck)
        Me.Frame2.Controls.Add(Me.lblTRWaitTim)
        Me.Frame2.Controls.Add(Me._Label1_0)
        Me.Frame2.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(125, 18)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(785, 401)
        Me.Frame2.TabIndex = 0
        Me.Frame2.TabStop = False
        '
        'SaturateLevelInput
        '
        Me.SaturateLevelInput.Enabled = False
        Me.SaturateLevelInput.Location = New System.Drawing.Point(207, 64)
        Me.SaturateLevelInput.Maximum = New Decimal(New Integer() {256, 0, 0, 0})
        Me.SaturateLevelInput.Name = "SaturateLevelInput"
        Me.SaturateLevelInput.Size = New System.Drawing.Size(130, 37)
        Me.SaturateLevelInput.TabIndex = 5
        Me.SaturateLevelInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ReceiveBalanceInput
        '
        Me.ReceiveBalanceInput.Enabled = False
        Me.ReceiveBalanceInput.Location = New System.Drawing.Point(208, 107)
        Me.ReceiveBalanceInput.Name = "ReceiveBalanceInput"
        Me.ReceiveBalanceInput.Size = New System.Drawing.Size(129, 37)
        Me.ReceiveBalanceInput.TabIndex = 7
        Me.ReceiveBalanceInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkTRWaitTim
        '
        Me.chkTRWaitTim.AutoSize = True
        Me.chkTRWaitTim.BackColor = System.Drawing.Color.Transparent
        Me.chkTRWaitTim.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTRWaitTim.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkTRWaitTim.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTRWaitTim.Location = New System.Drawing.Point(32, 194)
        Me.chkTRWaitTim.Name = "chkTRWaitTim"
        Me.chkTRWaitTim.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTRWaitTim.Size = New System.Drawing.Size(133, 26)
        Me.chkTRWaitTim.TabIndex = 11
        Me.chkTRWaitTim.Tag = "2"
        Me.chkTRWaitTim.Text = "送信待ち時間"
        Me.chkTRWaitTim.UseVisualStyleBackColor = False
        '
        'txtTRWaitTim
        '
        Me.txtTRWaitTim.AcceptsReturn = True
        Me.txtTRWaitTim.BackColor = System.Drawing.SystemColors.Window
        Me.txtTRWaitTim.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTRWaitTim.Enabled = False
        Me.txtTRWaitTim.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTRWaitTim.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTRWaitTim.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTRWaitTim.Location = New System.Drawing.Point(208, 188)
        Me.txtTRWaitTim.MaxLength = 2
        Me.txtTRWaitTim.Name = "txtTRWaitTim"
        Me.txtTRWaitTim.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTRWaitTim.Size = New System.Drawing.Size(113, 32)
        Me.txtTRWaitTim.TabIndex = 12
        Me.txtTRWaitTim.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Frame8_2
        '
        Me._Frame8_2.BackColor = System.Drawing.Color.Transparent
        Me._Frame8_2.Controls.Add(Me.TriggerLevelInput)
        Me._Frame8_2.Controls.Add(Me.TriggerLevelCtlManualOption)
        Me._Frame8_2.Controls.Add(Me.TriggerLevelCtlAutoOption)
        Me._Frame8_2.Controls.Add(Me.TriggerLevelCheck)
        Me._Frame8_2.Controls.Add(Me.Label3)
        Me._Frame8_2.Controls.Add(Me._Label1_4)
        Me._Frame8_2.Font = New System.Drawing.Font("Tahoma", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Frame8_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.SetIndex(Me._Frame8_2, CType(2, Short))
        Me._Frame8_2.Location = New System.Drawing.Point(32, 256)
        Me._Frame8_2.Name = "_Frame8_2"
        Me._Frame8_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_2.Size = New System.Drawing.Size(321, 119)
        Me._Frame8_2.TabIndex = 14
        Me._Frame8_2.TabStop = False
        '
        'TriggerLevelInput
        '
        Me.TriggerLevelInput.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TriggerLevelInput.Location = New System.Drawing.Point(167, 71)
        Me.TriggerLevelInput.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.TriggerLevelInput.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.TriggerLevelInput.Name = "TriggerLevelInput"
        Me.TriggerLevelInput.Size = New System.Drawing.Size(104, 37)
        Me.TriggerLevelInput.TabIndex = 4
        Me.TriggerLevelInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TriggerLevelInput.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'TriggerLevelCtlManualOption
        '
        Me.TriggerLevelCtlManualOption.AutoSize = True
        Me.TriggerLevelCtlManualOption.BackColor = System.Drawing.Color.Transparent
        Me.TriggerLevelCtlManualOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.TriggerLevelCtlManualOption.Enabled = False
        Me.TriggerLevelCtlManualOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TriggerLevelCtlManualOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TriggerLevelCtlManualOption.Location = New System.Drawing.Point(129, 36)
        Me.TriggerLevelCtlManualOption.Name = "TriggerLevelCtlManualOption"
        Me.TriggerLevelCtlManualOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TriggerLevelCtlManualOption.Size = New System.Drawing.Size(82, 26)
        Me.TriggerLevelCtlManualOption.TabIndex = 2
        Me.TriggerLevelCtlManualOption.TabStop = True
        Me.TriggerLevelCtlManualOption.Tag = ""
        Me.TriggerLevelCtlManualOption.Text = "ﾏﾆｭｱﾙ"
        Me.TriggerLevelCtlManualOption.UseVisualStyleBackColor = False
        '
        'TriggerLevelCtlAutoOption
        '
        Me.TriggerLevelCtlAutoOption.AutoSize = True
        Me.TriggerLevelCtlAutoOption.BackColor = System.Drawing.Color.Transparent
        Me.TriggerLevelCtlAutoOption.Checked = True
        Me.TriggerLevelCtlAutoOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.TriggerLevelCtlAutoOption.Enabled = False
        Me.TriggerLevelCtlAutoOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TriggerLevelCtlAutoOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TriggerLevelCtlAutoOption.Location = New System.Drawing.Point(20, 36)
        Me.TriggerLevelCtlAutoOption.Name = "TriggerLevelCtlAutoOption"
        Me.TriggerLevelCtlAutoOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TriggerLevelCtlAutoOption.Size = New System.Drawing.Size(70, 26)
        Me.TriggerLevelCtlAutoOption.TabIndex = 1
        Me.TriggerLevelCtlAutoOption.TabStop = True
        Me.TriggerLevelCtlAutoOption.Tag = ""
        Me.TriggerLevelCtlAutoOption.Text = "オート"
        Me.TriggerLevelCtlAutoOption.UseVisualStyleBackColor = False
        '
        'TriggerLevelCheck
        '
        Me.TriggerLevelCheck.AutoSize = True
        Me.TriggerLevelCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TriggerLevelCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.TriggerLevelCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TriggerLevelCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TriggerLevelCheck.Location = New System.Drawing.Point(10, 0)
        Me.TriggerLevelCheck.Name = "TriggerLevelCheck"
        Me.TriggerLevelCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TriggerLevelCheck.Size = New System.Drawing.Size(103, 26)
        Me.TriggerLevelCheck.TabIndex = 0
        Me.TriggerLevelCheck.Tag = "2"
        Me.TriggerLevelCheck.Text = "トリガ制御"
        Me.TriggerLevelCheck.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(16, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(85, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Tag = ""
        Me.Label3.Text = "ﾄﾘｶﾞﾚﾍﾞﾙ"
        '
        '_Label1_4
        '
        Me._Label1_4.AutoSize = True
        Me._Label1_4.BackColor = System.Drawing.Color.Transparent
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_4, CType(4, Short))
        Me._Label1_4.Location = New System.Drawing.Point(277, 73)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(38, 23)
        Me._Label1_4.TabIndex = 5
        Me._Label1_4.Tag = "1"
        Me._Label1_4.Text = "[%]"
        '
        'ReceivePeakCombo
        '
        Me.ReceivePeakCombo.BackColor = System.Drawing.SystemColors.Window
        Me.ReceivePeakCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReceivePeakCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ReceivePeakCombo.Enabled = False
        Me.ReceivePeakCombo.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReceivePeakCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ReceivePeakCombo.Items.AddRange(New Object() {"2048", "3071", "4096", "5120"})
        Me.ReceivePeakCombo.Location = New System.Drawing.Point(208, 150)
        Me.ReceivePeakCombo.Name = "ReceivePeakCombo"
        Me.ReceivePeakCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReceivePeakCombo.Size = New System.Drawing.Size(129, 28)
        Me.ReceivePeakCombo.TabIndex = 10
        '
        '_Frame8_0
        '
        Me._Frame8_0.BackColor = System.Drawing.Color.Transparent
        Me._Frame8_0.Controls.Add(Me.WindowTimeCheck)
        Me._Frame8_0.Controls.Add(Me.OpenTimeRInput)
        Me._Frame8_0.Controls.Add(Me.WindowTimeCtlAutoOption)
        Me._Frame8_0.Controls.Add(Me.WindowTimeCtlManualOption)
        Me._Frame8_0.Controls.Add(Me.OpenTimeFInput)
        Me._Frame8_0.Controls.Add(Me._Label1_3)
        Me._Frame8_0.Controls.Add(Me._Label1_2)
        Me._Frame8_0.Controls.Add(Me._Label2_0)
        Me._Frame8_0.Controls.Add(Me.Label5)
        Me._Frame8_0.Font = New System.Drawing.Font("Tahoma", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Frame8_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.SetIndex(Me._Frame8_0, CType(0, Short))
        Me._Frame8_0.Location = New System.Drawing.Point(424, 30)
        Me._Frame8_0.Name = "_Frame8_0"
        Me._Frame8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_0.Size = New System.Drawing.Size(345, 162)
        Me._Frame8_0.TabIndex = 15
        Me._Frame8_0.TabStop = False
        '
        'WindowTimeCheck
        '
        Me.WindowTimeCheck.AutoSize = True
        Me.WindowTimeCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.WindowTimeCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.WindowTimeCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.WindowTimeCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WindowTimeCheck.Location = New System.Drawing.Point(11, 0)
        Me.WindowTimeCheck.Name = "WindowTimeCheck"
        Me.WindowTimeCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WindowTimeCheck.Size = New System.Drawing.Size(127, 26)
        Me.WindowTimeCheck.TabIndex = 0
        Me.WindowTimeCheck.Tag = "2"
        Me.WindowTimeCheck.Text = "ウィンドウ時間"
        Me.WindowTimeCheck.UseVisualStyleBackColor = False
        '
        'OpenTimeRInput
        '
        Me.OpenTimeRInput.AcceptsReturn = True
        Me.OpenTimeRInput.BackColor = System.Drawing.SystemColors.Window
        Me.OpenTimeRInput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.OpenTimeRInput.Enabled = False
        Me.OpenTimeRInput.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenTimeRInput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OpenTimeRInput.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.OpenTimeRInput.Location = New System.Drawing.Point(184, 109)
        Me.OpenTimeRInput.MaxLength = 0
        Me.OpenTimeRInput.Name = "OpenTimeRInput"
        Me.OpenTimeRInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpenTimeRInput.Size = New System.Drawing.Size(113, 32)
        Me.OpenTimeRInput.TabIndex = 7
        Me.OpenTimeRInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WindowTimeCtlAutoOption
        '
        Me.WindowTimeCtlAutoOption.AutoSize = True
        Me.WindowTimeCtlAutoOption.BackColor = System.Drawing.Color.Transparent
        Me.WindowTimeCtlAutoOption.Checked = True
        Me.WindowTimeCtlAutoOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.WindowTimeCtlAutoOption.Enabled = False
        Me.WindowTimeCtlAutoOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowTimeCtlAutoOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WindowTimeCtlAutoOption.Location = New System.Drawing.Point(16, 37)
        Me.WindowTimeCtlAutoOption.Name = "WindowTimeCtlAutoOption"
        Me.WindowTimeCtlAutoOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WindowTimeCtlAutoOption.Size = New System.Drawing.Size(70, 26)
        Me.WindowTimeCtlAutoOption.TabIndex = 1
        Me.WindowTimeCtlAutoOption.TabStop = True
        Me.WindowTimeCtlAutoOption.Tag = ""
        Me.WindowTimeCtlAutoOption.Text = "オート"
        Me.WindowTimeCtlAutoOption.UseVisualStyleBackColor = False
        '
        'WindowTimeCtlManualOption
        '
        Me.WindowTimeCtlManualOption.AutoSize = True
        Me.WindowTimeCtlManualOption.BackColor = System.Drawing.Color.Transparent
        Me.WindowTimeCtlManualOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.WindowTimeCtlManualOption.Enabled = False
        Me.WindowTimeCtlManualOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowTimeCtlManualOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WindowTimeCtlManualOption.Location = New System.Drawing.Point(144, 36)
        Me.WindowTimeCtlManualOption.Name = "WindowTimeCtlManualOption"
        Me.WindowTimeCtlManualOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WindowTimeCtlManualOption.Size = New System.Drawing.Size(82, 26)
        Me.WindowTimeCtlManualOption.TabIndex = 2
        Me.WindowTimeCtlManualOption.TabStop = True
        Me.WindowTimeCtlManualOption.Tag = ""
        Me.WindowTimeCtlManualOption.Text = "ﾏﾆｭｱﾙ"
        Me.WindowTimeCtlManualOption.UseVisualStyleBackColor = False
        '
        'OpenTimeFInput
        '
        Me.OpenTimeFInput.AcceptsReturn = True
        Me.OpenTimeFInput.BackColor = System.Drawing.SystemColors.Window
        Me.OpenTimeFInput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.OpenTimeFInput.Enabled = False
        Me.OpenTimeFInput.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenTimeFInput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OpenTimeFInput.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.OpenTimeFInput.Location = New System.Drawing.Point(184, 76)
        Me.OpenTimeFInput.MaxLength = 0
        Me.OpenTimeFInput.Name = "OpenTimeFInput"
        Me.OpenTimeFInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OpenTimeFInput.Size = New System.Drawing.Size(113, 32)
        Me.OpenTimeFInput.TabIndex = 4
        Me.OpenTimeFInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label1_3
        '
        Me._Label1_3.AutoSize = True
        Me._Label1_3.BackColor = System.Drawing.Color.Transparent
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
        Me._Label1_3.Location = New System.Drawing.Point(301, 114)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(48, 23)
        Me._Label1_3.TabIndex = 8
        Me._Label1_3.Tag = "1"
        Me._Label1_3.Text = "[us]"
        '
        '_Label1_2
        '
        Me._Label1_2.AutoSize = True
        Me._Label1_2.BackColor = System.Drawing.Color.Transparent
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
        Me._Label1_2.Location = New System.Drawing.Point(301, 82)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(48, 23)
        Me._Label1_2.TabIndex = 5
        Me._Label1_2.Tag = "1"
        Me._Label1_2.Text = "[us]"
        '
        '_Label2_0
        '
        Me._Label2_0.AutoSize = True
        Me._Label2_0.BackColor = System.Drawing.Color.Transparent
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_0, CType(0, Short))
        Me._Label2_0.Location = New System.Drawing.Point(16, 109)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(113, 23)
        Me._Label2_0.TabIndex = 6
        Me._Label2_0.Tag = ""
        Me._Label2_0.Text = "D:ｵｰﾌﾟﾝﾀｲﾑ"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(16, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(112, 23)
        Me.Label5.TabIndex = 3
        Me.Label5.Tag = ""
        Me.Label5.Text = "U:ｵｰﾌﾟﾝﾀｲﾑ"
        '
        'SaturateLevelCheck
        '
        Me.SaturateLevelCheck.AutoSize = True
        Me.SaturateLevelCheck.BackColor = System.Drawing.Color.Transparent
        Me.SaturateLevelCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.SaturateLevelCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SaturateLevelCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SaturateLevelCheck.Location = New System.Drawing.Point(32, 67)
        Me.SaturateLevelCheck.Name = "SaturateLevelCheck"
        Me.SaturateLevelCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SaturateLevelCheck.Size = New System.Drawing.Size(109, 26)
        Me.SaturateLevelCheck.TabIndex = 4
        Me.SaturateLevelCheck.Tag = "2"
        Me.SaturateLevelCheck.Text = "飽和レベル"
        Me.SaturateLevelCheck.UseVisualStyleBackColor = False
        '
        'MeasureMethodCheck
        '
        Me.MeasureMethodCheck.AutoSize = True
        Me.MeasureMethodCheck.BackColor = System.Drawing.Color.Transparent
        Me.MeasureMethodCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.MeasureMethodCheck.Enabled = False
        Me.MeasureMethodCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MeasureMethodCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MeasureMethodCheck.Location = New System.Drawing.Point(32, 64)
        Me.MeasureMethodCheck.Name = "MeasureMethodCheck"
        Me.MeasureMethodCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MeasureMethodCheck.Size = New System.Drawing.Size(101, 26)
        Me.MeasureMethodCheck.TabIndex = 2
        Me.MeasureMethodCheck.Tag = "2"
        Me.MeasureMethodCheck.Text = "測定方式"
        Me.MeasureMethodCheck.UseVisualStyleBackColor = False
        Me.MeasureMethodCheck.Visible = False
        '
        'MeasureMethodCombo
        '
        Me.MeasureMethodCombo.BackColor = System.Drawing.SystemColors.Window
        Me.MeasureMethodCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.MeasureMethodCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MeasureMethodCombo.Enabled = False
        Me.MeasureMethodCombo.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MeasureMethodCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MeasureMethodCombo.Location = New System.Drawing.Point(208, 64)
        Me.MeasureMethodCombo.Name = "MeasureMethodCombo"
        Me.MeasureMethodCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MeasureMethodCombo.Size = New System.Drawing.Size(129, 30)
        Me.MeasureMethodCombo.TabIndex = 3
        Me.MeasureMethodCombo.Visible = False
        '
        'ReceiveBalanceCheck
        '
        Me.ReceiveBalanceCheck.AutoSize = True
        Me.ReceiveBalanceCheck.BackColor = System.Drawing.Color.Transparent
        Me.ReceiveBalanceCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReceiveBalanceCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ReceiveBalanceCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReceiveBalanceCheck.Location = New System.Drawing.Point(32, 112)
        Me.ReceiveBalanceCheck.Name = "ReceiveBalanceCheck"
        Me.ReceiveBalanceCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReceiveBalanceCheck.Size = New System.Drawing.Size(119, 26)
        Me.ReceiveBalanceCheck.TabIndex = 6
        Me.ReceiveBalanceCheck.Tag = "2"
        Me.ReceiveBalanceCheck.Text = "受信バランス"
        Me.ReceiveBalanceCheck.UseVisualStyleBackColor = False
        '
        'SendPatternCheck
        '
        Me.SendPatternCheck.AutoSize = True
        Me.SendPatternCheck.BackColor = System.Drawing.Color.Transparent
        Me.SendPatternCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendPatternCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SendPatternCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SendPatternCheck.Location = New System.Drawing.Point(32, 24)
        Me.SendPatternCheck.Name = "SendPatternCheck"
        Me.SendPatternCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SendPatternCheck.Size = New System.Drawing.Size(120, 26)
        Me.SendPatternCheck.TabIndex = 0
        Me.SendPatternCheck.Tag = "2"
        Me.SendPatternCheck.Text = "送信パターン"
        Me.SendPatternCheck.UseVisualStyleBackColor = False
        '
        'SendPatternCombo
        '
        Me.SendPatternCombo.BackColor = System.Drawing.SystemColors.Window
        Me.SendPatternCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.SendPatternCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SendPatternCombo.Enabled = False
        Me.SendPatternCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SendPatternCombo.Items.AddRange(New Object() {"バースト1", "バースト2", "バースト3", "バースト4", "バースト5", "チャープ4", "チャープ8", "バーカー11"})
        Me.SendPatternCombo.Location = New System.Drawing.Point(208, 24)
        Me.SendPatternCombo.Name = "SendPatternCombo"
        Me.SendPatternCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SendPatternCombo.Size = New System.Drawing.Size(129, 31)
        Me.SendPatternCombo.TabIndex = 1
        '
        '_Frame8_1
        '
        Me._Frame8_1.BackColor = System.Drawing.Color.Transparent
        Me._Frame8_1.Controls.Add(Me.AgcReverseInput)
        Me._Frame8_1.Controls.Add(Me.AgcCtlManualOption)
        Me._Frame8_1.Controls.Add(Me.AgcCtlAutoOption)
        Me._Frame8_1.Controls.Add(Me.AgcForwardInput)
        Me._Frame8_1.Controls.Add(Me.AgcCheck)
        Me._Frame8_1.Controls.Add(Me._lblGain_1)
        Me._Frame8_1.Controls.Add(Me._lblGain_0)
        Me._Frame8_1.Controls.Add(Me.Label6)
        Me._Frame8_1.Controls.Add(Me.Label7)
        Me._Frame8_1.Font = New System.Drawing.Font("Tahoma", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._Frame8_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.SetIndex(Me._Frame8_1, CType(1, Short))
        Me._Frame8_1.Location = New System.Drawing.Point(424, 210)
        Me._Frame8_1.Name = "_Frame8_1"
        Me._Frame8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_1.Size = New System.Drawing.Size(345, 165)
        Me._Frame8_1.TabIndex = 16
        Me._Frame8_1.TabStop = False
        '
        'AgcReverseInput
        '
        Me.AgcReverseInput.AcceptsReturn = True
        Me.AgcReverseInput.BackColor = System.Drawing.SystemColors.Window
        Me.AgcReverseInput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AgcReverseInput.Enabled = False
        Me.AgcReverseInput.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AgcReverseInput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AgcReverseInput.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.AgcReverseInput.Location = New System.Drawing.Point(192, 112)
        Me.AgcReverseInput.MaxLength = 0
        Me.AgcReverseInput.Name = "AgcReverseInput"
        Me.AgcReverseInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AgcReverseInput.Size = New System.Drawing.Size(105, 32)
        Me.AgcReverseInput.TabIndex = 7
        Me.AgcReverseInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AgcCtlManualOption
        '
        Me.AgcCtlManualOption.AutoSize = True
        Me.AgcCtlManualOption.BackColor = System.Drawing.Color.Transparent
        Me.AgcCtlManualOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.AgcCtlManualOption.Enabled = False
        Me.AgcCtlManualOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AgcCtlManualOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AgcCtlManualOption.Location = New System.Drawing.Point(144, 40)
        Me.AgcCtlManualOption.Name = "AgcCtlManualOption"
        Me.AgcCtlManualOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AgcCtlManualOption.Size = New System.Drawing.Size(82, 26)
        Me.AgcCtlManualOption.TabIndex = 2
        Me.AgcCtlManualOption.TabStop = True
        Me.AgcCtlManualOption.Tag = ""
        Me.AgcCtlManualOption.Text = "ﾏﾆｭｱﾙ"
        Me.AgcCtlManualOption.UseVisualStyleBackColor = False
        '
        'AgcCtlAutoOption
        '
        Me.AgcCtlAutoOption.AutoSize = True
        Me.AgcCtlAutoOption.BackColor = System.Drawing.Color.Transparent
        Me.AgcCtlAutoOption.Checked = True
        Me.AgcCtlAutoOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.AgcCtlAutoOption.Enabled = False
        Me.AgcCtlAutoOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AgcCtlAutoOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AgcCtlAutoOption.Location = New System.Drawing.Point(24, 40)
        Me.AgcCtlAutoOption.Name = "AgcCtlAutoOption"
        Me.AgcCtlAutoOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AgcCtlAutoOption.Size = New System.Drawing.Size(70, 26)
        Me.AgcCtlAutoOption.TabIndex = 1
        Me.AgcCtlAutoOption.TabStop = True
        Me.AgcCtlAutoOption.Tag = ""
        Me.AgcCtlAutoOption.Text = "オート"
        Me.AgcCtlAutoOption.UseVisualStyleBackColor = False
        '
        'AgcForwardInput
        '
        Me.AgcForwardInput.AcceptsReturn = True
        Me.AgcForwardInput.BackColor = System.Drawing.SystemColors.Window
        Me.AgcForwardInput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.AgcForwardInput.Enabled = False
        Me.AgcForwardInput.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AgcForwardInput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AgcForwardInput.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.AgcForwardInput.Location = New System.Drawing.Point(192, 76)
        Me.AgcForwardInput.MaxLength = 0
        Me.AgcForwardInput.Name = "AgcForwardInput"
        Me.AgcForwardInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AgcForwardInput.Size = New System.Drawing.Size(105, 32)
        Me.AgcForwardInput.TabIndex = 4
        Me.AgcForwardInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AgcCheck
        '
        Me.AgcCheck.AutoSize = True
        Me.AgcCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AgcCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.AgcCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.AgcCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AgcCheck.Location = New System.Drawing.Point(10, 2)
        Me.AgcCheck.Name = "AgcCheck"
        Me.AgcCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AgcCheck.Size = New System.Drawing.Size(107, 26)
        Me.AgcCheck.TabIndex = 0
        Me.AgcCheck.Tag = "2"
        Me.AgcCheck.Text = "AGCゲイン"
        Me.AgcCheck.UseVisualStyleBackColor = False
        '
        '_lblGain_1
        '
        Me._lblGain_1.AutoSize = True
        Me._lblGain_1.BackColor = System.Drawing.Color.Transparent
        Me._lblGain_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblGain_1.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblGain_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGain.SetIndex(Me._lblGain_1, CType(1, Short))
        Me._lblGain_1.Location = New System.Drawing.Point(301, 116)
        Me._lblGain_1.Name = "_lblGain_1"
        Me._lblGain_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblGain_1.Size = New System.Drawing.Size(38, 23)
        Me._lblGain_1.TabIndex = 8
        Me._lblGain_1.Tag = "1"
        Me._lblGain_1.Text = "[%]"
        '
        '_lblGain_0
        '
        Me._lblGain_0.AutoSize = True
        Me._lblGain_0.BackColor = System.Drawing.Color.Transparent
        Me._lblGain_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblGain_0.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblGain_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGain.SetIndex(Me._lblGain_0, CType(0, Short))
        Me._lblGain_0.Location = New System.Drawing.Point(301, 80)
        Me._lblGain_0.Name = "_lblGain_0"
        Me._lblGain_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblGain_0.Size = New System.Drawing.Size(38, 23)
        Me._lblGain_0.TabIndex = 5
        Me._lblGain_0.Tag = "1"
        Me._lblGain_0.Text = "[%]"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(16, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(70, 23)
        Me.Label6.TabIndex = 6
        Me.Label6.Tag = ""
        Me.Label6.Text = "D:AGC"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(16, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(69, 23)
        Me.Label7.TabIndex = 3
        Me.Label7.Tag = ""
        Me.Label7.Text = "U:AGC"
        '
        'ReceivePeakCheck
        '
        Me.ReceivePeakCheck.AutoSize = True
        Me.ReceivePeakCheck.BackColor = System.Drawing.Color.Transparent
        Me.ReceivePeakCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReceivePeakCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ReceivePeakCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReceivePeakCheck.Location = New System.Drawing.Point(32, 155)
        Me.ReceivePeakCheck.Name = "ReceivePeakCheck"
        Me.ReceivePeakCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReceivePeakCheck.Size = New System.Drawing.Size(105, 26)
        Me.ReceivePeakCheck.TabIndex = 9
        Me.ReceivePeakCheck.Tag = "2"
        Me.ReceivePeakCheck.Text = "受波ピーク"
        Me.ReceivePeakCheck.UseVisualStyleBackColor = False
        '
        'lblTRWaitTim
        '
        Me.lblTRWaitTim.AutoSize = True
        Me.lblTRWaitTim.BackColor = System.Drawing.Color.Transparent
        Me.lblTRWaitTim.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTRWaitTim.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTRWaitTim.Location = New System.Drawing.Point(327, 194)
        Me.lblTRWaitTim.Name = "lblTRWaitTim"
        Me.lblTRWaitTim.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTRWaitTim.Size = New System.Drawing.Size(50, 23)
        Me.lblTRWaitTim.TabIndex = 13
        Me.lblTRWaitTim.Tag = "1"
        Me.lblTRWaitTim.Text = "[ms]"
        '
        '_Label1_0
        '
        Me._Label1_0.AutoSize = True
        Me._Label1_0.BackColor = System.Drawing.Color.Transparent
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
        Me._Label1_0.Location = New System.Drawing.Point(343, 121)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(35, 23)
        Me._Label1_0.TabIndex = 8
        Me._Label1_0.Tag = "1"
        Me._Label1_0.Text = "[%]"
        '
        '_SSTab1_TabPage1
        '
        Me._SSTab1_TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._SSTab1_TabPage1.Controls.Add(Me.C1Chart1)
        Me._SSTab1_TabPage1.Controls.Add(Me.lbRAS)
        Me._SSTab1_TabPage1.Controls.Add(Me.CorrelationChart2D)
        Me._SSTab1_TabPage1.Controls.Add(Me.ProfileStopButton)
        Me._SSTab1_TabPage1.Controls.Add(Me.ProfileStartButton)
        Me._SSTab1_TabPage1.Controls.Add(Me.ProfileSaveButton)
        Me._SSTab1_TabPage1.Controls.Add(Me.Frame19)
        Me._SSTab1_TabPage1.Controls.Add(Me.txtRAS)
        Me._SSTab1_TabPage1.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._SSTab1_TabPage1.Location = New System.Drawing.Point(4, 29)
        Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
        Me._SSTab1_TabPage1.Size = New System.Drawing.Size(923, 642)
        Me._SSTab1_TabPage1.TabIndex = 1
        Me._SSTab1_TabPage1.Text = "受信波形"
        '
        'C1Chart1
        '
        Me.C1Chart1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.C1Chart1.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!)
        Me.C1Chart1.Location = New System.Drawing.Point(7, 150)
        Me.C1Chart1.Name = "C1Chart1"
        Me.C1Chart1.PropBag = resources.GetString("C1Chart1.PropBag")
        Me.C1Chart1.Size = New System.Drawing.Size(892, 495)
        Me.C1Chart1.TabIndex = 70
        '
        'lbRAS
        '
        Me.lbRAS.AutoSize = True
        Me.lbRAS.BackColor = System.Drawing.Color.Transparent
        Me.lbRAS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbRAS.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbRAS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbRAS.Location = New System.Drawing.Point(208, 109)
        Me.lbRAS.Name = "lbRAS"
        Me.lbRAS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbRAS.Size = New System.Drawing.Size(72, 16)
        Me.lbRAS.TabIndex = 4
        Me.lbRAS.Text = "状態表示"
        '
        'CorrelationChart2D
        '
        Me.CorrelationChart2D.BackColor = System.Drawing.SystemColors.Control
        Me.CorrelationChart2D.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CorrelationChart2D.Cursor = System.Windows.Forms.Cursors.Default
        Me.CorrelationChart2D.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CorrelationChart2D.Location = New System.Drawing.Point(7, 150)
        Me.CorrelationChart2D.Name = "CorrelationChart2D"
        Me.CorrelationChart2D.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CorrelationChart2D.Size = New System.Drawing.Size(894, 495)
        Me.CorrelationChart2D.TabIndex = 57
        Me.CorrelationChart2D.TabStop = False
        '
        'ProfileStopButton
        '
        Me.ProfileStopButton.BackColor = System.Drawing.SystemColors.Control
        Me.ProfileStopButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ProfileStopButton.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfileStopButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ProfileStopButton.Image = CType(resources.GetObject("ProfileStopButton.Image"), System.Drawing.Image)
        Me.ProfileStopButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ProfileStopButton.Location = New System.Drawing.Point(118, 32)
        Me.ProfileStopButton.Name = "ProfileStopButton"
        Me.ProfileStopButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProfileStopButton.Size = New System.Drawing.Size(95, 55)
        Me.ProfileStopButton.TabIndex = 1
        Me.ProfileStopButton.Text = "停止"
        Me.ProfileStopButton.UseVisualStyleBackColor = True
        '
        'ProfileStartButton
        '
        Me.ProfileStartButton.BackColor = System.Drawing.SystemColors.Control
        Me.ProfileStartButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ProfileStartButton.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfileStartButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ProfileStartButton.Image = CType(resources.GetObject("ProfileStartButton.Image"), System.Drawing.Image)
        Me.ProfileStartButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ProfileStartButton.Location = New System.Drawing.Point(12, 32)
        Me.ProfileStartButton.Name = "ProfileStartButton"
        Me.ProfileStartButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProfileStartButton.Size = New System.Drawing.Size(100, 55)
        Me.ProfileStartButton.TabIndex = 0
        Me.ProfileStartButton.Text = "開始"
        Me.ProfileStartButton.UseVisualStyleBackColor = True
        '
        'ProfileSaveButton
        '
        Me.ProfileSaveButton.BackColor = System.Drawing.SystemColors.Control
        Me.ProfileSaveButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ProfileSaveButton.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfileSaveButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ProfileSaveButton.Location = New System.Drawing.Point(794, 29)
        Me.ProfileSaveButton.Name = "ProfileSaveButton"
        Me.ProfileSaveButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProfileSaveButton.Size = New System.Drawing.Size(111, 57)
        Me.ProfileSaveButton.TabIndex = 3
        Me.ProfileSaveButton.Text = "CSV保存"
        Me.ProfileSaveButton.UseVisualStyleBackColor = True
        '
        'Frame19
        '
        Me.Frame19.BackColor = System.Drawing.Color.Transparent
        Me.Frame19.Controls.Add(Me.ForwardReceiveOption)
        Me.Frame19.Controls.Add(Me.ReverseReceiveOption)
        Me.Frame19.Controls.Add(Me.CorrelationCalOption)
        Me.Frame19.Controls.Add(Me.ReverseFilterOption)
        Me.Frame19.Controls.Add(Me.ForwardFilterOption)
        Me.Frame19.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame19.Location = New System.Drawing.Point(219, 14)
        Me.Frame19.Name = "Frame19"
        Me.Frame19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame19.Size = New System.Drawing.Size(569, 81)
        Me.Frame19.TabIndex = 2
        Me.Frame19.TabStop = False
        Me.Frame19.Text = "収集種別"
        '
        'ForwardReceiveOption
        '
        Me.ForwardReceiveOption.AutoSize = True
        Me.ForwardReceiveOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForwardReceiveOption.Location = New System.Drawing.Point(24, 24)
        Me.ForwardReceiveOption.Name = "ForwardReceiveOption"
        Me.ForwardReceiveOption.Size = New System.Drawing.Size(123, 24)
        Me.ForwardReceiveOption.TabIndex = 0
        Me.ForwardReceiveOption.TabStop = True
        Me.ForwardReceiveOption.Tag = ""
        Me.ForwardReceiveOption.Text = "正方向受信波"
        Me.ForwardReceiveOption.UseVisualStyleBackColor = True
        '
        'ReverseReceiveOption
        '
        Me.ReverseReceiveOption.AutoSize = True
        Me.ReverseReceiveOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReverseReceiveOption.Location = New System.Drawing.Point(24, 48)
        Me.ReverseReceiveOption.Name = "ReverseReceiveOption"
        Me.ReverseReceiveOption.Size = New System.Drawing.Size(123, 24)
        Me.ReverseReceiveOption.TabIndex = 1
        Me.ReverseReceiveOption.TabStop = True
        Me.ReverseReceiveOption.Tag = ""
        Me.ReverseReceiveOption.Text = "逆方向受信波"
        Me.ReverseReceiveOption.UseVisualStyleBackColor = True
        '
        'CorrelationCalOption
        '
        Me.CorrelationCalOption.AutoSize = True
        Me.CorrelationCalOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CorrelationCalOption.Location = New System.Drawing.Point(391, 24)
        Me.CorrelationCalOption.Name = "CorrelationCalOption"
        Me.CorrelationCalOption.Size = New System.Drawing.Size(91, 24)
        Me.CorrelationCalOption.TabIndex = 4
        Me.CorrelationCalOption.TabStop = True
        Me.CorrelationCalOption.Tag = ""
        Me.CorrelationCalOption.Text = "演算波形"
        Me.CorrelationCalOption.UseVisualStyleBackColor = True
        '
        'ReverseFilterOption
        '
        Me.ReverseFilterOption.AutoSize = True
        Me.ReverseFilterOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReverseFilterOption.Location = New System.Drawing.Point(219, 48)
        Me.ReverseFilterOption.Name = "ReverseFilterOption"
        Me.ReverseFilterOption.Size = New System.Drawing.Size(119, 24)
        Me.ReverseFilterOption.TabIndex = 3
        Me.ReverseFilterOption.TabStop = True
        Me.ReverseFilterOption.Tag = ""
        Me.ReverseFilterOption.Text = "逆方向フィルタ"
        Me.ReverseFilterOption.UseVisualStyleBackColor = True
        '
        'ForwardFilterOption
        '
        Me.ForwardFilterOption.AutoSize = True
        Me.ForwardFilterOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForwardFilterOption.Location = New System.Drawing.Point(219, 24)
        Me.ForwardFilterOption.Name = "ForwardFilterOption"
        Me.ForwardFilterOption.Size = New System.Drawing.Size(119, 24)
        Me.ForwardFilterOption.TabIndex = 2
        Me.ForwardFilterOption.TabStop = True
        Me.ForwardFilterOption.Tag = ""
        Me.ForwardFilterOption.Text = "正方向フィルタ"
        Me.ForwardFilterOption.UseVisualStyleBackColor = True
        '
        'txtRAS
        '
        Me.txtRAS.AcceptsReturn = True
        Me.txtRAS.BackColor = System.Drawing.SystemColors.Window
        Me.txtRAS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRAS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRAS.Location = New System.Drawing.Point(372, 109)
        Me.txtRAS.MaxLength = 0
        Me.txtRAS.Name = "txtRAS"
        Me.txtRAS.ReadOnly = True
        Me.txtRAS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRAS.Size = New System.Drawing.Size(329, 32)
        Me.txtRAS.TabIndex = 5
        '
        '_SSTab1_TabPage2
        '
        Me._SSTab1_TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._SSTab1_TabPage2.Controls.Add(Me.SaveInfButton)
        Me._SSTab1_TabPage2.Controls.Add(Me.ReadInfButton)
        Me._SSTab1_TabPage2.Controls.Add(Me.DataGridView1)
        Me._SSTab1_TabPage2.Location = New System.Drawing.Point(4, 29)
        Me._SSTab1_TabPage2.Name = "_SSTab1_TabPage2"
        Me._SSTab1_TabPage2.Size = New System.Drawing.Size(923, 642)
        Me._SSTab1_TabPage2.TabIndex = 2
        Me._SSTab1_TabPage2.Text = "稼動情報"
        '
        'SaveInfButton
        '
        Me.SaveInfButton.Image = CType(resources.GetObject("SaveInfButton.Image"), System.Drawing.Image)
        Me.SaveInfButton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SaveInfButton.Location = New System.Drawing.Point(13, 121)
        Me.SaveInfButton.Name = "SaveInfButton"
        Me.SaveInfButton.Size = New System.Drawing.Size(90, 85)
        Me.SaveInfButton.TabIndex = 2
        Me.SaveInfButton.Tag = "E"
        Me.SaveInfButton.Text = "CSV保存"
        Me.SaveInfButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SaveInfButton.UseVisualStyleBackColor = True
        '
        'ReadInfButton
        '
        Me.ReadInfButton.Image = CType(resources.GetObject("ReadInfButton.Image"), System.Drawing.Image)
        Me.ReadInfButton.Location = New System.Drawing.Point(13, 30)
        Me.ReadInfButton.Name = "ReadInfButton"
        Me.ReadInfButton.Size = New System.Drawing.Size(90, 85)
        Me.ReadInfButton.TabIndex = 1
        Me.ReadInfButton.Tag = "E"
        Me.ReadInfButton.Text = "読込み"
        Me.ReadInfButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ReadInfButton.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeight = 25
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.DataGridView1.Location = New System.Drawing.Point(168, 32)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 25
        Me.DataGridView1.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView1.Size = New System.Drawing.Size(503, 528)
        Me.DataGridView1.TabIndex = 0
        '
        'Column1
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column1.Frozen = True
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 250
        '
        'Column2
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column2.Frozen = True
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column3
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column3.HeaderText = ""
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 150
        '
        '_SSTab1_TabPage3
        '
        Me._SSTab1_TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._SSTab1_TabPage3.Controls.Add(Me.FrameSpec)
        Me._SSTab1_TabPage3.Controls.Add(Me.grpFlowOpt)
        Me._SSTab1_TabPage3.Controls.Add(Me.CmdReleaseTestMode)
        Me._SSTab1_TabPage3.Controls.Add(Me.chkCheck2)
        Me._SSTab1_TabPage3.Controls.Add(Me.SetParameter2)
        Me._SSTab1_TabPage3.Controls.Add(Me.ReadParameter2)
        Me._SSTab1_TabPage3.Controls.Add(Me.SaveParameter2)
        Me._SSTab1_TabPage3.Controls.Add(Me.grpAnalogIn)
        Me._SSTab1_TabPage3.Controls.Add(Me.grpAnalogOut)
        Me._SSTab1_TabPage3.Controls.Add(Me.Frame6)
        Me._SSTab1_TabPage3.Controls.Add(Me.Frame3)
        Me._SSTab1_TabPage3.Location = New System.Drawing.Point(4, 29)
        Me._SSTab1_TabPage3.Name = "_SSTab1_TabPage3"
        Me._SSTab1_TabPage3.Size = New System.Drawing.Size(923, 642)
        Me._SSTab1_TabPage3.TabIndex = 3
        Me._SSTab1_TabPage3.Text = "ﾁｪｯｸ/ｿﾌﾄｳｪｱ"
        '
        'FrameSpec
        '
        Me.FrameSpec.Controls.Add(Me.cmbSpecification)
        Me.FrameSpec.Controls.Add(Me.ChkSpecification)
        Me.FrameSpec.Location = New System.Drawing.Point(667, 181)
        Me.FrameSpec.Name = "FrameSpec"
        Me.FrameSpec.Size = New System.Drawing.Size(230, 76)
        Me.FrameSpec.TabIndex = 75
        Me.FrameSpec.TabStop = False
        '
        'cmbSpecification
        '
        Me.cmbSpecification.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSpecification.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpecification.Enabled = False
        Me.cmbSpecification.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSpecification.FormattingEnabled = True
        Me.cmbSpecification.Location = New System.Drawing.Point(15, 34)
        Me.cmbSpecification.Name = "cmbSpecification"
        Me.cmbSpecification.Size = New System.Drawing.Size(197, 28)
        Me.cmbSpecification.TabIndex = 1
        '
        'ChkSpecification
        '
        Me.ChkSpecification.AutoSize = True
        Me.ChkSpecification.Location = New System.Drawing.Point(16, 2)
        Me.ChkSpecification.Name = "ChkSpecification"
        Me.ChkSpecification.Size = New System.Drawing.Size(65, 26)
        Me.ChkSpecification.TabIndex = 0
        Me.ChkSpecification.Text = "仕様"
        Me.ChkSpecification.UseVisualStyleBackColor = True
        '
        'grpFlowOpt
        '
        Me.grpFlowOpt.Controls.Add(Me.cmbFlowOpt)
        Me.grpFlowOpt.Controls.Add(Me.chkFlowOpt)
        Me.grpFlowOpt.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFlowOpt.Location = New System.Drawing.Point(667, 21)
        Me.grpFlowOpt.Name = "grpFlowOpt"
        Me.grpFlowOpt.Size = New System.Drawing.Size(230, 65)
        Me.grpFlowOpt.TabIndex = 1
        Me.grpFlowOpt.TabStop = False
        '
        'cmbFlowOpt
        '
        Me.cmbFlowOpt.BackColor = System.Drawing.SystemColors.Window
        Me.cmbFlowOpt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFlowOpt.Enabled = False
        Me.cmbFlowOpt.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFlowOpt.FormattingEnabled = True
        Me.cmbFlowOpt.Location = New System.Drawing.Point(15, 26)
        Me.cmbFlowOpt.Name = "cmbFlowOpt"
        Me.cmbFlowOpt.Size = New System.Drawing.Size(197, 28)
        Me.cmbFlowOpt.TabIndex = 1
        '
        'chkFlowOpt
        '
        Me.chkFlowOpt.AutoSize = True
        Me.chkFlowOpt.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkFlowOpt.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkFlowOpt.Location = New System.Drawing.Point(15, 0)
        Me.chkFlowOpt.Name = "chkFlowOpt"
        Me.chkFlowOpt.Size = New System.Drawing.Size(139, 20)
        Me.chkFlowOpt.TabIndex = 0
        Me.chkFlowOpt.Text = "流速分布ｵﾌﾟｼｮﾝ"
        Me.chkFlowOpt.UseVisualStyleBackColor = False
        '
        'CmdReleaseTestMode
        '
        Me.CmdReleaseTestMode.BackColor = System.Drawing.SystemColors.Control
        Me.CmdReleaseTestMode.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdReleaseTestMode.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!)
        Me.CmdReleaseTestMode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReleaseTestMode.Location = New System.Drawing.Point(13, 303)
        Me.CmdReleaseTestMode.Name = "CmdReleaseTestMode"
        Me.CmdReleaseTestMode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdReleaseTestMode.Size = New System.Drawing.Size(90, 85)
        Me.CmdReleaseTestMode.TabIndex = 73
        Me.CmdReleaseTestMode.Tag = "E"
        Me.CmdReleaseTestMode.Text = "ﾃｽﾄﾓｰﾄﾞ解除"
        Me.CmdReleaseTestMode.UseVisualStyleBackColor = True
        '
        'chkCheck2
        '
        Me.chkCheck2.BackColor = System.Drawing.Color.Transparent
        Me.chkCheck2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCheck2.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCheck2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCheck2.Location = New System.Drawing.Point(13, 394)
        Me.chkCheck2.Name = "chkCheck2"
        Me.chkCheck2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCheck2.Size = New System.Drawing.Size(90, 45)
        Me.chkCheck2.TabIndex = 74
        Me.chkCheck2.Tag = "1"
        Me.chkCheck2.Text = "Check ON/OFF"
        Me.chkCheck2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCheck2.UseVisualStyleBackColor = False
        Me.chkCheck2.Visible = False
        '
        'SetParameter2
        '
        Me.SetParameter2.BackColor = System.Drawing.SystemColors.Control
        Me.SetParameter2.Cursor = System.Windows.Forms.Cursors.Default
        Me.SetParameter2.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetParameter2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SetParameter2.Image = CType(resources.GetObject("SetParameter2.Image"), System.Drawing.Image)
        Me.SetParameter2.Location = New System.Drawing.Point(13, 30)
        Me.SetParameter2.Name = "SetParameter2"
        Me.SetParameter2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SetParameter2.Size = New System.Drawing.Size(90, 85)
        Me.SetParameter2.TabIndex = 70
        Me.SetParameter2.Tag = "E"
        Me.SetParameter2.Text = "設定"
        Me.SetParameter2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SetParameter2.UseVisualStyleBackColor = True
        '
        'ReadParameter2
        '
        Me.ReadParameter2.BackColor = System.Drawing.SystemColors.Control
        Me.ReadParameter2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReadParameter2.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadParameter2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReadParameter2.Image = CType(resources.GetObject("ReadParameter2.Image"), System.Drawing.Image)
        Me.ReadParameter2.Location = New System.Drawing.Point(13, 121)
        Me.ReadParameter2.Name = "ReadParameter2"
        Me.ReadParameter2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadParameter2.Size = New System.Drawing.Size(90, 85)
        Me.ReadParameter2.TabIndex = 71
        Me.ReadParameter2.Tag = "E"
        Me.ReadParameter2.Text = "読込み"
        Me.ReadParameter2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ReadParameter2.UseVisualStyleBackColor = True
        '
        'SaveParameter2
        '
        Me.SaveParameter2.BackColor = System.Drawing.SystemColors.Control
        Me.SaveParameter2.Cursor = System.Windows.Forms.Cursors.Default
        Me.SaveParameter2.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveParameter2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SaveParameter2.Image = CType(resources.GetObject("SaveParameter2.Image"), System.Drawing.Image)
        Me.SaveParameter2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SaveParameter2.Location = New System.Drawing.Point(13, 212)
        Me.SaveParameter2.Name = "SaveParameter2"
        Me.SaveParameter2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SaveParameter2.Size = New System.Drawing.Size(90, 85)
        Me.SaveParameter2.TabIndex = 72
        Me.SaveParameter2.Tag = "E"
        Me.SaveParameter2.Text = "保存"
        Me.SaveParameter2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SaveParameter2.UseVisualStyleBackColor = True
        '
        'grpAnalogIn
        '
        Me.grpAnalogIn.BackColor = System.Drawing.Color.Transparent
        Me.grpAnalogIn.Controls.Add(Me.Frame1)
        Me.grpAnalogIn.Controls.Add(Me.grpIInCheck)
        Me.grpAnalogIn.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAnalogIn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpAnalogIn.Location = New System.Drawing.Point(112, 21)
        Me.grpAnalogIn.Name = "grpAnalogIn"
        Me.grpAnalogIn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpAnalogIn.Size = New System.Drawing.Size(545, 236)
        Me.grpAnalogIn.TabIndex = 0
        Me.grpAnalogIn.TabStop = False
        Me.grpAnalogIn.Text = "ｱﾅﾛｸﾞ入力"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.txtDInCheck)
        Me.Frame1.Controls.Add(Me.chkDInCheck)
        Me.Frame1.Controls.Add(Me.lbDInCheck)
        Me.Frame1.Controls.Add(Me.lbCH1)
        Me.Frame1.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(24, 128)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(488, 81)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        '
        'txtDInCheck
        '
        Me.txtDInCheck.AcceptsReturn = True
        Me.txtDInCheck.BackColor = System.Drawing.SystemColors.Window
        Me.txtDInCheck.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDInCheck.Enabled = False
        Me.txtDInCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDInCheck.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDInCheck.Location = New System.Drawing.Point(248, 32)
        Me.txtDInCheck.MaxLength = 0
        Me.txtDInCheck.Name = "txtDInCheck"
        Me.txtDInCheck.ReadOnly = True
        Me.txtDInCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDInCheck.Size = New System.Drawing.Size(153, 32)
        Me.txtDInCheck.TabIndex = 2
        Me.txtDInCheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkDInCheck
        '
        Me.chkDInCheck.AutoSize = True
        Me.chkDInCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkDInCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDInCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDInCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDInCheck.Location = New System.Drawing.Point(24, 0)
        Me.chkDInCheck.Name = "chkDInCheck"
        Me.chkDInCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDInCheck.Size = New System.Drawing.Size(127, 24)
        Me.chkDInCheck.TabIndex = 0
        Me.chkDInCheck.Text = "電圧入力ﾁｪｯｸ"
        Me.chkDInCheck.UseVisualStyleBackColor = False
        '
        'lbDInCheck
        '
        Me.lbDInCheck.AutoSize = True
        Me.lbDInCheck.BackColor = System.Drawing.Color.Transparent
        Me.lbDInCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbDInCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDInCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbDInCheck.Location = New System.Drawing.Point(416, 40)
        Me.lbDInCheck.Name = "lbDInCheck"
        Me.lbDInCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbDInCheck.Size = New System.Drawing.Size(29, 20)
        Me.lbDInCheck.TabIndex = 3
        Me.lbDInCheck.Tag = "1"
        Me.lbDInCheck.Text = "[V]"
        '
        'lbCH1
        '
        Me.lbCH1.AutoSize = True
        Me.lbCH1.BackColor = System.Drawing.Color.Transparent
        Me.lbCH1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbCH1.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCH1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbCH1.Location = New System.Drawing.Point(44, 40)
        Me.lbCH1.Name = "lbCH1"
        Me.lbCH1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbCH1.Size = New System.Drawing.Size(42, 20)
        Me.lbCH1.TabIndex = 1
        Me.lbCH1.Tag = ""
        Me.lbCH1.Text = "CH1"
        '
        'grpIInCheck
        '
        Me.grpIInCheck.BackColor = System.Drawing.Color.Transparent
        Me.grpIInCheck.Controls.Add(Me.txtIInCheck)
        Me.grpIInCheck.Controls.Add(Me.RdoCH2)
        Me.grpIInCheck.Controls.Add(Me.RdoCH1)
        Me.grpIInCheck.Controls.Add(Me.chkIInCheck)
        Me.grpIInCheck.Controls.Add(Me.lbIInCheck)
        Me.grpIInCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpIInCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpIInCheck.Location = New System.Drawing.Point(24, 32)
        Me.grpIInCheck.Name = "grpIInCheck"
        Me.grpIInCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpIInCheck.Size = New System.Drawing.Size(488, 81)
        Me.grpIInCheck.TabIndex = 0
        Me.grpIInCheck.TabStop = False
        '
        'txtIInCheck
        '
        Me.txtIInCheck.AcceptsReturn = True
        Me.txtIInCheck.BackColor = System.Drawing.SystemColors.Window
        Me.txtIInCheck.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIInCheck.Enabled = False
        Me.txtIInCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIInCheck.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIInCheck.Location = New System.Drawing.Point(248, 32)
        Me.txtIInCheck.MaxLength = 0
        Me.txtIInCheck.Name = "txtIInCheck"
        Me.txtIInCheck.ReadOnly = True
        Me.txtIInCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtIInCheck.Size = New System.Drawing.Size(153, 32)
        Me.txtIInCheck.TabIndex = 3
        Me.txtIInCheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RdoCH2
        '
        Me.RdoCH2.AutoSize = True
        Me.RdoCH2.BackColor = System.Drawing.Color.Transparent
        Me.RdoCH2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdoCH2.Enabled = False
        Me.RdoCH2.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdoCH2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdoCH2.Location = New System.Drawing.Point(128, 32)
        Me.RdoCH2.Name = "RdoCH2"
        Me.RdoCH2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdoCH2.Size = New System.Drawing.Size(60, 24)
        Me.RdoCH2.TabIndex = 2
        Me.RdoCH2.Tag = ""
        Me.RdoCH2.Text = "CH2"
        Me.RdoCH2.UseVisualStyleBackColor = False
        '
        'RdoCH1
        '
        Me.RdoCH1.AutoSize = True
        Me.RdoCH1.BackColor = System.Drawing.Color.Transparent
        Me.RdoCH1.Checked = True
        Me.RdoCH1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RdoCH1.Enabled = False
        Me.RdoCH1.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdoCH1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RdoCH1.Location = New System.Drawing.Point(24, 32)
        Me.RdoCH1.Name = "RdoCH1"
        Me.RdoCH1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RdoCH1.Size = New System.Drawing.Size(60, 24)
        Me.RdoCH1.TabIndex = 1
        Me.RdoCH1.TabStop = True
        Me.RdoCH1.Tag = ""
        Me.RdoCH1.Text = "CH1"
        Me.RdoCH1.UseVisualStyleBackColor = False
        '
        'chkIInCheck
        '
        Me.chkIInCheck.AutoSize = True
        Me.chkIInCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkIInCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkIInCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIInCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIInCheck.Location = New System.Drawing.Point(24, 0)
        Me.chkIInCheck.Name = "chkIInCheck"
        Me.chkIInCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkIInCheck.Size = New System.Drawing.Size(127, 24)
        Me.chkIInCheck.TabIndex = 0
        Me.chkIInCheck.Text = "電流入力ﾁｪｯｸ"
        Me.chkIInCheck.UseVisualStyleBackColor = False
        '
        'lbIInCheck
        '
        Me.lbIInCheck.AutoSize = True
        Me.lbIInCheck.BackColor = System.Drawing.Color.Transparent
        Me.lbIInCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbIInCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbIInCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbIInCheck.Location = New System.Drawing.Point(416, 40)
        Me.lbIInCheck.Name = "lbIInCheck"
        Me.lbIInCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbIInCheck.Size = New System.Drawing.Size(45, 20)
        Me.lbIInCheck.TabIndex = 4
        Me.lbIInCheck.Tag = "1"
        Me.lbIInCheck.Text = "[mA]"
        '
        'grpAnalogOut
        '
        Me.grpAnalogOut.BackColor = System.Drawing.Color.Transparent
        Me.grpAnalogOut.Controls.Add(Me.Frame5)
        Me.grpAnalogOut.Controls.Add(Me.Frame4)
        Me.grpAnalogOut.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAnalogOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpAnalogOut.Location = New System.Drawing.Point(112, 263)
        Me.grpAnalogOut.Name = "grpAnalogOut"
        Me.grpAnalogOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpAnalogOut.Size = New System.Drawing.Size(785, 209)
        Me.grpAnalogOut.TabIndex = 3
        Me.grpAnalogOut.TabStop = False
        Me.grpAnalogOut.Text = "ｱﾅﾛｸﾞ出力"
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.Color.Transparent
        Me.Frame5.Controls.Add(Me.lblTrucUnit)
        Me.Frame5.Controls.Add(Me.lblInputUnit)
        Me.Frame5.Controls.Add(Me.txtTrac)
        Me.Frame5.Controls.Add(Me.txtTestData)
        Me.Frame5.Controls.Add(Me.cmbTestMode)
        Me.Frame5.Controls.Add(Me.chkTestMode)
        Me.Frame5.Controls.Add(Me.lbTrac)
        Me.Frame5.Controls.Add(Me.lbTestData)
        Me.Frame5.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(24, 120)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(755, 73)
        Me.Frame5.TabIndex = 1
        Me.Frame5.TabStop = False
        '
        'lblTrucUnit
        '
        Me.lblTrucUnit.AutoSize = True
        Me.lblTrucUnit.Location = New System.Drawing.Point(691, 37)
        Me.lblTrucUnit.Name = "lblTrucUnit"
        Me.lblTrucUnit.Size = New System.Drawing.Size(45, 20)
        Me.lblTrucUnit.TabIndex = 7
        Me.lblTrucUnit.Tag = "1"
        Me.lblTrucUnit.Text = "[sec]"
        '
        'lblInputUnit
        '
        Me.lblInputUnit.AutoSize = True
        Me.lblInputUnit.Location = New System.Drawing.Point(407, 37)
        Me.lblInputUnit.Name = "lblInputUnit"
        Me.lblInputUnit.Size = New System.Drawing.Size(30, 20)
        Me.lblInputUnit.TabIndex = 6
        Me.lblInputUnit.Tag = "1"
        Me.lblInputUnit.Text = "[%]"
        '
        'txtTrac
        '
        Me.txtTrac.AcceptsReturn = True
        Me.txtTrac.BackColor = System.Drawing.SystemColors.Window
        Me.txtTrac.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTrac.Enabled = False
        Me.txtTrac.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTrac.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTrac.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTrac.Location = New System.Drawing.Point(585, 29)
        Me.txtTrac.MaxLength = 3
        Me.txtTrac.Name = "txtTrac"
        Me.txtTrac.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTrac.Size = New System.Drawing.Size(100, 32)
        Me.txtTrac.TabIndex = 5
        Me.txtTrac.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTestData
        '
        Me.txtTestData.AcceptsReturn = True
        Me.txtTestData.BackColor = System.Drawing.SystemColors.Window
        Me.txtTestData.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTestData.Enabled = False
        Me.txtTestData.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTestData.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTestData.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTestData.Location = New System.Drawing.Point(301, 29)
        Me.txtTestData.MaxLength = 4
        Me.txtTestData.Name = "txtTestData"
        Me.txtTestData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTestData.Size = New System.Drawing.Size(100, 32)
        Me.txtTestData.TabIndex = 3
        Me.txtTestData.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmbTestMode
        '
        Me.cmbTestMode.BackColor = System.Drawing.SystemColors.Window
        Me.cmbTestMode.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbTestMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTestMode.Enabled = False
        Me.cmbTestMode.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTestMode.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbTestMode.Location = New System.Drawing.Point(24, 29)
        Me.cmbTestMode.Name = "cmbTestMode"
        Me.cmbTestMode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbTestMode.Size = New System.Drawing.Size(137, 28)
        Me.cmbTestMode.TabIndex = 1
        '
        'chkTestMode
        '
        Me.chkTestMode.AutoSize = True
        Me.chkTestMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkTestMode.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTestMode.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTestMode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTestMode.Location = New System.Drawing.Point(24, 0)
        Me.chkTestMode.Name = "chkTestMode"
        Me.chkTestMode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTestMode.Size = New System.Drawing.Size(86, 24)
        Me.chkTestMode.TabIndex = 0
        Me.chkTestMode.Text = "ﾃｽﾄﾓｰﾄﾞ"
        Me.chkTestMode.UseVisualStyleBackColor = False
        '
        'lbTrac
        '
        Me.lbTrac.AutoSize = True
        Me.lbTrac.BackColor = System.Drawing.Color.Transparent
        Me.lbTrac.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbTrac.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTrac.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbTrac.Location = New System.Drawing.Point(443, 32)
        Me.lbTrac.Name = "lbTrac"
        Me.lbTrac.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbTrac.Size = New System.Drawing.Size(97, 20)
        Me.lbTrac.TabIndex = 4
        Me.lbTrac.Tag = ""
        Me.lbTrac.Text = "ﾄﾗｯｷﾝｸﾞ時間"
        '
        'lbTestData
        '
        Me.lbTestData.AutoSize = True
        Me.lbTestData.BackColor = System.Drawing.Color.Transparent
        Me.lbTestData.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbTestData.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTestData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbTestData.Location = New System.Drawing.Point(176, 32)
        Me.lbTestData.Name = "lbTestData"
        Me.lbTestData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbTestData.Size = New System.Drawing.Size(78, 20)
        Me.lbTestData.TabIndex = 2
        Me.lbTestData.Tag = ""
        Me.lbTestData.Text = "入力データ"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.Transparent
        Me.Frame4.Controls.Add(Me.txtIOutCheck)
        Me.Frame4.Controls.Add(Me.chkIOutCheck)
        Me.Frame4.Controls.Add(Me.lbIOutCheck)
        Me.Frame4.Controls.Add(Me.lbAdjust)
        Me.Frame4.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(24, 24)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(521, 81)
        Me.Frame4.TabIndex = 0
        Me.Frame4.TabStop = False
        '
        'txtIOutCheck
        '
        Me.txtIOutCheck.AcceptsReturn = True
        Me.txtIOutCheck.BackColor = System.Drawing.SystemColors.Window
        Me.txtIOutCheck.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtIOutCheck.Enabled = False
        Me.txtIOutCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIOutCheck.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtIOutCheck.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtIOutCheck.Location = New System.Drawing.Point(248, 32)
        Me.txtIOutCheck.MaxLength = 4
        Me.txtIOutCheck.Name = "txtIOutCheck"
        Me.txtIOutCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtIOutCheck.Size = New System.Drawing.Size(153, 32)
        Me.txtIOutCheck.TabIndex = 2
        Me.txtIOutCheck.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkIOutCheck
        '
        Me.chkIOutCheck.AutoSize = True
        Me.chkIOutCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkIOutCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkIOutCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIOutCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIOutCheck.Location = New System.Drawing.Point(24, 0)
        Me.chkIOutCheck.Name = "chkIOutCheck"
        Me.chkIOutCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkIOutCheck.Size = New System.Drawing.Size(127, 24)
        Me.chkIOutCheck.TabIndex = 0
        Me.chkIOutCheck.Text = "電流出力ﾁｪｯｸ"
        Me.chkIOutCheck.UseVisualStyleBackColor = False
        '
        'lbIOutCheck
        '
        Me.lbIOutCheck.AutoSize = True
        Me.lbIOutCheck.BackColor = System.Drawing.Color.Transparent
        Me.lbIOutCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbIOutCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbIOutCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbIOutCheck.Location = New System.Drawing.Point(416, 40)
        Me.lbIOutCheck.Name = "lbIOutCheck"
        Me.lbIOutCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbIOutCheck.Size = New System.Drawing.Size(30, 20)
        Me.lbIOutCheck.TabIndex = 3
        Me.lbIOutCheck.Tag = "1"
        Me.lbIOutCheck.Text = "[%]"
        '
        'lbAdjust
        '
        Me.lbAdjust.AutoSize = True
        Me.lbAdjust.BackColor = System.Drawing.Color.Transparent
        Me.lbAdjust.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbAdjust.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAdjust.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbAdjust.Location = New System.Drawing.Point(44, 32)
        Me.lbAdjust.Name = "lbAdjust"
        Me.lbAdjust.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbAdjust.Size = New System.Drawing.Size(41, 20)
        Me.lbAdjust.TabIndex = 1
        Me.lbAdjust.Tag = ""
        Me.lbAdjust.Text = "確認"
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.Color.Transparent
        Me.Frame6.Controls.Add(Me.CmdSaveFileSet)
        Me.Frame6.Controls.Add(Me.CmdReadGo)
        Me.Frame6.Controls.Add(Me.txtAllReadFile)
        Me.Frame6.Controls.Add(Me.chkAllRead)
        Me.Frame6.Controls.Add(Me.lbAllReadFile)
        Me.Frame6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(112, 488)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(785, 97)
        Me.Frame6.TabIndex = 4
        Me.Frame6.TabStop = False
        '
        'CmdSaveFileSet
        '
        Me.CmdSaveFileSet.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSaveFileSet.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdSaveFileSet.Enabled = False
        Me.CmdSaveFileSet.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSaveFileSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSaveFileSet.Location = New System.Drawing.Point(608, 56)
        Me.CmdSaveFileSet.Name = "CmdSaveFileSet"
        Me.CmdSaveFileSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdSaveFileSet.Size = New System.Drawing.Size(153, 25)
        Me.CmdSaveFileSet.TabIndex = 4
        Me.CmdSaveFileSet.Text = "保存ファイル設定"
        Me.CmdSaveFileSet.UseVisualStyleBackColor = True
        '
        'CmdReadGo
        '
        Me.CmdReadGo.BackColor = System.Drawing.SystemColors.Control
        Me.CmdReadGo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdReadGo.Enabled = False
        Me.CmdReadGo.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdReadGo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReadGo.Location = New System.Drawing.Point(608, 24)
        Me.CmdReadGo.Name = "CmdReadGo"
        Me.CmdReadGo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdReadGo.Size = New System.Drawing.Size(153, 25)
        Me.CmdReadGo.TabIndex = 3
        Me.CmdReadGo.Text = "読込み実行"
        Me.CmdReadGo.UseVisualStyleBackColor = True
        '
        'txtAllReadFile
        '
        Me.txtAllReadFile.AcceptsReturn = True
        Me.txtAllReadFile.BackColor = System.Drawing.SystemColors.Window
        Me.txtAllReadFile.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAllReadFile.Enabled = False
        Me.txtAllReadFile.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAllReadFile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAllReadFile.Location = New System.Drawing.Point(204, 53)
        Me.txtAllReadFile.MaxLength = 0
        Me.txtAllReadFile.Name = "txtAllReadFile"
        Me.txtAllReadFile.ReadOnly = True
        Me.txtAllReadFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAllReadFile.Size = New System.Drawing.Size(367, 32)
        Me.txtAllReadFile.TabIndex = 2
        '
        'chkAllRead
        '
        Me.chkAllRead.AutoSize = True
        Me.chkAllRead.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkAllRead.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAllRead.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllRead.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAllRead.Location = New System.Drawing.Point(15, 0)
        Me.chkAllRead.Name = "chkAllRead"
        Me.chkAllRead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAllRead.Size = New System.Drawing.Size(138, 24)
        Me.chkAllRead.TabIndex = 0
        Me.chkAllRead.Text = "全設定値読込み"
        Me.chkAllRead.UseVisualStyleBackColor = False
        '
        'lbAllReadFile
        '
        Me.lbAllReadFile.AutoSize = True
        Me.lbAllReadFile.BackColor = System.Drawing.Color.Transparent
        Me.lbAllReadFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbAllReadFile.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAllReadFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbAllReadFile.Location = New System.Drawing.Point(23, 60)
        Me.lbAllReadFile.Name = "lbAllReadFile"
        Me.lbAllReadFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbAllReadFile.Size = New System.Drawing.Size(102, 20)
        Me.lbAllReadFile.TabIndex = 1
        Me.lbAllReadFile.Tag = ""
        Me.lbAllReadFile.Text = "保存ファイル名"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.Transparent
        Me.Frame3.Controls.Add(Me.txtVersion)
        Me.Frame3.Controls.Add(Me.chkVersion)
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(667, 93)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(230, 80)
        Me.Frame3.TabIndex = 2
        Me.Frame3.TabStop = False
        '
        'txtVersion
        '
        Me.txtVersion.AcceptsReturn = True
        Me.txtVersion.BackColor = System.Drawing.SystemColors.Window
        Me.txtVersion.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVersion.Enabled = False
        Me.txtVersion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVersion.Location = New System.Drawing.Point(16, 30)
        Me.txtVersion.MaxLength = 0
        Me.txtVersion.Name = "txtVersion"
        Me.txtVersion.ReadOnly = True
        Me.txtVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVersion.Size = New System.Drawing.Size(196, 35)
        Me.txtVersion.TabIndex = 1
        '
        'chkVersion
        '
        Me.chkVersion.AutoSize = True
        Me.chkVersion.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkVersion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkVersion.Location = New System.Drawing.Point(16, 3)
        Me.chkVersion.Name = "chkVersion"
        Me.chkVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkVersion.Size = New System.Drawing.Size(127, 26)
        Me.chkVersion.TabIndex = 0
        Me.chkVersion.Text = "ﾊﾞｰｼﾞｮﾝ情報"
        Me.chkVersion.UseVisualStyleBackColor = False
        '
        '_Combo1_1
        '
        Me._Combo1_1.BackColor = System.Drawing.SystemColors.Window
        Me._Combo1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Combo1_1.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Combo1_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Combo1.SetIndex(Me._Combo1_1, CType(1, Short))
        Me._Combo1_1.Location = New System.Drawing.Point(-4952, 64)
        Me._Combo1_1.Name = "_Combo1_1"
        Me._Combo1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Combo1_1.Size = New System.Drawing.Size(113, 30)
        Me._Combo1_1.TabIndex = 45
        Me._Combo1_1.Text = "流速分布"
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
        Me._Label1_1.Location = New System.Drawing.Point(-4928, 40)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(65, 25)
        Me._Label1_1.TabIndex = 47
        Me._Label1_1.Text = "タイプ"
        '
        'CycleTimer
        '
        Me.CycleTimer.Interval = 1
        '
        'StatusBar2
        '
        Me.StatusBar2.BackColor = System.Drawing.SystemColors.Control
        Me.StatusBar2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusBar2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar2_Panel1, Me._StatusBar2_Panel2, Me._StatusBar2_Panel3, Me._StatusBar2_Panel4, Me._StatusBar2_Panel5})
        Me.StatusBar2.Location = New System.Drawing.Point(0, 675)
        Me.StatusBar2.Name = "StatusBar2"
        Me.StatusBar2.Size = New System.Drawing.Size(922, 25)
        Me.StatusBar2.SizingGrip = False
        Me.StatusBar2.TabIndex = 61
        '
        '_StatusBar2_Panel1
        '
        Me._StatusBar2_Panel1.AutoSize = False
        Me._StatusBar2_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._StatusBar2_Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar2_Panel1.Name = "_StatusBar2_Panel1"
        Me._StatusBar2_Panel1.Size = New System.Drawing.Size(526, 25)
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
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'frmMaintenance
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(922, 700)
        Me.Controls.Add(Me.StatusBar2)
        Me.Controls.Add(Me.SSTab1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "frmMaintenance"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "伝搬時間差計測"
        Me.SSTab1.ResumeLayout(False)
        Me._SSTab1_TabPage0.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        CType(Me.SaturateLevelInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiveBalanceInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Frame8_2.ResumeLayout(False)
        Me._Frame8_2.PerformLayout()
        CType(Me.TriggerLevelInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Frame8_0.ResumeLayout(False)
        Me._Frame8_0.PerformLayout()
        Me._Frame8_1.ResumeLayout(False)
        Me._Frame8_1.PerformLayout()
        Me._SSTab1_TabPage1.ResumeLayout(False)
        Me._SSTab1_TabPage1.PerformLayout()
        CType(Me.C1Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CorrelationChart2D, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame19.ResumeLayout(False)
        Me.Frame19.PerformLayout()
        Me._SSTab1_TabPage2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._SSTab1_TabPage3.ResumeLayout(False)
        Me.FrameSpec.ResumeLayout(False)
        Me.FrameSpec.PerformLayout()
        Me.grpFlowOpt.ResumeLayout(False)
        Me.grpFlowOpt.PerformLayout()
        Me.grpAnalogIn.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.grpIInCheck.ResumeLayout(False)
        Me.grpIInCheck.PerformLayout()
        Me.grpAnalogOut.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.StatusBar2.ResumeLayout(False)
        Me.StatusBar2.PerformLayout()
        CType(Me.Combo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Frame8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
#End Region 
End Class
