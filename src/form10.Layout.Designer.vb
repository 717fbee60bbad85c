Partial Friend Class form10
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form10))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SSTab1 = New System.Windows.Forms.TabControl
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.LiningVelCheck = New System.Windows.Forms.CheckBox
        Me.LiningVelCtlManualOption = New System.Windows.Forms.RadioButton
        Me.LiningVelCtlAutoOption = New System.Windows.Forms.RadioButton
        Me.LiningVelInput = New System.Windows.Forms.TextBox
        Me._Label1_3 = New System.Windows.Forms.Label
        Me.chkCheck = New System.Windows.Forms.CheckBox
        Me.SaveParameter = New System.Windows.Forms.Button
        Me.Frame15 = New System.Windows.Forms.GroupBox
        Me.chkJudgment = New System.Windows.Forms.CheckBox
        Me.optMeasureD = New System.Windows.Forms.RadioButton
        Me.optMeasureU = New System.Windows.Forms.RadioButton
        Me.StandardDivInput = New System.Windows.Forms.TextBox
        Me.StandardDivCheck = New System.Windows.Forms.CheckBox
        Me.PowerInput = New System.Windows.Forms.TextBox
        Me.PowerCheck = New System.Windows.Forms.CheckBox
        Me.SuccessRateInput = New System.Windows.Forms.TextBox
        Me.SuccessRateCheck = New System.Windows.Forms.CheckBox
        Me._Label1_10 = New System.Windows.Forms.Label
        Me.Frame13 = New System.Windows.Forms.GroupBox
        Me.GainCheck = New System.Windows.Forms.CheckBox
        Me.EgainInput = New System.Windows.Forms.NumericUpDown
        Me.SgainInput = New System.Windows.Forms.NumericUpDown
        Me.GainCtlAutoOption = New System.Windows.Forms.RadioButton
        Me.GainCtlManualOption = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Frame12 = New System.Windows.Forms.GroupBox
        Me.PhaseCheck = New System.Windows.Forms.CheckBox
        Me.PhaseCombo = New System.Windows.Forms.ComboBox
        Me.Frame11 = New System.Windows.Forms.GroupBox
        Me.IntegralCheck = New System.Windows.Forms.CheckBox
        Me.IntegralCombo = New System.Windows.Forms.ComboBox
        Me.Frame9 = New System.Windows.Forms.GroupBox
        Me.ChannelCheck = New System.Windows.Forms.CheckBox
        Me.ChannelCombo = New System.Windows.Forms.ComboBox
        Me.ChannelCtlAutoOption = New System.Windows.Forms.RadioButton
        Me.ChannelCtlManualOption = New System.Windows.Forms.RadioButton
        Me._Frame8_0 = New System.Windows.Forms.GroupBox
        Me.PrfCheck = New System.Windows.Forms.CheckBox
        Me.PrfInput = New System.Windows.Forms.TextBox
        Me.PrfCtlManualOption = New System.Windows.Forms.RadioButton
        Me.PrfCtlAutoOption = New System.Windows.Forms.RadioButton
        Me._Label1_9 = New System.Windows.Forms.Label
        Me.Frame7 = New System.Windows.Forms.GroupBox
        Me.SdInput = New System.Windows.Forms.TextBox
        Me.SdCheck = New System.Windows.Forms.CheckBox
        Me.SdCtlAutoOption = New System.Windows.Forms.RadioButton
        Me.SdCtlManualOption = New System.Windows.Forms.RadioButton
        Me._Label1_8 = New System.Windows.Forms.Label
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me.SampleFInput = New System.Windows.Forms.TextBox
        Me.SampleFCheck = New System.Windows.Forms.CheckBox
        Me.SampleFCtlAutoOption = New System.Windows.Forms.RadioButton
        Me.SampleFCtlManualOption = New System.Windows.Forms.RadioButton
        Me._Label1_7 = New System.Windows.Forms.Label
        Me.Frame10 = New System.Windows.Forms.GroupBox
        Me.SensorCyclePulseCheck = New System.Windows.Forms.CheckBox
        Me.SensorCyclePulseCombo = New System.Windows.Forms.ComboBox
        Me._Label1_6 = New System.Windows.Forms.Label
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.SensorSendFCheck = New System.Windows.Forms.CheckBox
        Me.SensorSendFInput = New System.Windows.Forms.TextBox
        Me.SensorSendFCtlManualOption = New System.Windows.Forms.RadioButton
        Me.SensorSendFCtlAutoOption = New System.Windows.Forms.RadioButton
        Me._Label1_5 = New System.Windows.Forms.Label
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.FldVelCheck = New System.Windows.Forms.CheckBox
        Me.FldVelInput = New System.Windows.Forms.TextBox
        Me.FldVelCtlAutoOption = New System.Windows.Forms.RadioButton
        Me.FldVelCtlManualOption = New System.Windows.Forms.RadioButton
        Me._Label1_4 = New System.Windows.Forms.Label
        Me.ReadParameter = New System.Windows.Forms.Button
        Me.SetParameter = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.PipeVelCheck = New System.Windows.Forms.CheckBox
        Me.PipeVelInput = New System.Windows.Forms.TextBox
        Me.PipeVelCtlAutoOption = New System.Windows.Forms.RadioButton
        Me.PipeVelCtlManualOption = New System.Windows.Forms.RadioButton
        Me._Label1_2 = New System.Windows.Forms.Label
        Me.Frame14 = New System.Windows.Forms.GroupBox
        Me.RepeatPRFCheck = New System.Windows.Forms.CheckBox
        Me.RepeatPRFInput = New System.Windows.Forms.NumericUpDown
        Me.Frame21 = New System.Windows.Forms.GroupBox
        Me.chkSensorMode = New System.Windows.Forms.CheckBox
        Me.cmbSensorMode = New System.Windows.Forms.ComboBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.WedgeVelCheck = New System.Windows.Forms.CheckBox
        Me.WedgeVelInput = New System.Windows.Forms.TextBox
        Me.WedgeVelCtlManualOption = New System.Windows.Forms.RadioButton
        Me.WedgeVelCtlAutoOption = New System.Windows.Forms.RadioButton
        Me._Label1_0 = New System.Windows.Forms.Label
        Me._Frame8_10 = New System.Windows.Forms.GroupBox
        Me.lblFluidTempUnit = New System.Windows.Forms.Label
        Me.chkFluidTemp = New System.Windows.Forms.CheckBox
        Me.txtFluidTemp = New System.Windows.Forms.TextBox
        Me.Frame16 = New System.Windows.Forms.GroupBox
        Me.chkSensorKind = New System.Windows.Forms.CheckBox
        Me.CmbSensorKind = New System.Windows.Forms.ComboBox
        Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage
        Me.C1Chart1 = New C1.Win.C1Chart.C1Chart
        Me.CmdGraphSet = New System.Windows.Forms.Button
        Me.Frame19 = New System.Windows.Forms.GroupBox
        Me.DispdataFlowOption = New System.Windows.Forms.RadioButton
        Me.DispdataPowerOption = New System.Windows.Forms.RadioButton
        Me.DispdataSTDOption = New System.Windows.Forms.RadioButton
        Me.fraSyunji = New System.Windows.Forms.GroupBox
        Me.txtRyuryo_Disp = New System.Windows.Forms.TextBox
        Me._optSyunji_1 = New System.Windows.Forms.RadioButton
        Me._optSyunji_0 = New System.Windows.Forms.RadioButton
        Me.lblUnit_Data = New System.Windows.Forms.Label
        Me.chkOffset = New System.Windows.Forms.CheckBox
        Me.fraDemo = New System.Windows.Forms.GroupBox
        Me.cmdDemo = New System.Windows.Forms.Button
        Me.chkDemo_Sel = New System.Windows.Forms.CheckBox
        Me.chkDemo = New System.Windows.Forms.CheckBox
        Me.RAS = New System.Windows.Forms.TextBox
        Me.Frame20 = New System.Windows.Forms.GroupBox
        Me.VProfileAverageCountText = New System.Windows.Forms.TextBox
        Me.VProfileSpotCountCombo = New System.Windows.Forms.ComboBox
        Me.VProfileSpotOption = New System.Windows.Forms.RadioButton
        Me.VProfileAverageOption = New System.Windows.Forms.RadioButton
        Me._Label2_3 = New System.Windows.Forms.Label
        Me._Label2_1 = New System.Windows.Forms.Label
        Me.Frame18 = New System.Windows.Forms.GroupBox
        Me.DispCycleText = New System.Windows.Forms.TextBox
        Me._Label2_0 = New System.Windows.Forms.Label
        Me.VProfileSaveButton = New System.Windows.Forms.Button
        Me.VProfileStartButton = New System.Windows.Forms.Button
        Me.VProfileStopButton = New System.Windows.Forms.Button
        Me.lblRAS = New System.Windows.Forms.Label
        Me._SSTab1_TabPage2 = New System.Windows.Forms.TabPage
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaveInfButton = New System.Windows.Forms.Button
        Me.ReadInfButton = New System.Windows.Forms.Button
        Me._Combo1_1 = New System.Windows.Forms.ComboBox
        Me._Label1_1 = New System.Windows.Forms.Label
        Me.CycleTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog
        Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog
        Me.CommonDialog2Save = New System.Windows.Forms.SaveFileDialog
        Me.StatusBar2 = New System.Windows.Forms.StatusStrip
        Me._StatusBar2_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me._StatusBar2_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me._StatusBar2_Panel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me._StatusBar2_Panel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me._StatusBar2_Panel6 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Combo1 = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.Frame8 = New Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray(Me.components)
        Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.optSyunji = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SSTab1.SuspendLayout()
        Me._SSTab1_TabPage0.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame15.SuspendLayout()
        Me.Frame13.SuspendLayout()
        CType(Me.EgainInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SgainInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame12.SuspendLayout()
        Me.Frame11.SuspendLayout()
        Me.Frame9.SuspendLayout()
        Me._Frame8_0.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame10.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame14.SuspendLayout()
        CType(Me.RepeatPRFInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame21.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me._Frame8_10.SuspendLayout()
        Me.Frame16.SuspendLayout()
        Me._SSTab1_TabPage1.SuspendLayout()
        CType(Me.C1Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame19.SuspendLayout()
        Me.fraSyunji.SuspendLayout()
        Me.fraDemo.SuspendLayout()
        Me.Frame20.SuspendLayout()
        Me.Frame18.SuspendLayout()
        Me._SSTab1_TabPage2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusBar2.SuspendLayout()
        CType(Me.Combo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Frame8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSyunji, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage2)
        Me.SSTab1.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(42, 25)
        Me.SSTab1.Location = New System.Drawing.Point(-5, 0)
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.Padding = New System.Drawing.Point(50, 3)
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.Size = New System.Drawing.Size(932, 675)
        Me.SSTab1.TabIndex = 0
        '
        '_SSTab1_TabPage0
        '
        Me._SSTab1_TabPage0.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame3)
        Me._SSTab1_TabPage0.Controls.Add(Me.chkCheck)
        Me._SSTab1_TabPage0.Controls.Add(Me.SaveParameter)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame15)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame13)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame12)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame11)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame9)
        Me._SSTab1_TabPage0.Controls.Add(Me._Frame8_0)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame7)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame6)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame10)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame5)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame4)
        Me._SSTab1_TabPage0.Controls.Add(Me.ReadParameter)
        Me._SSTab1_TabPage0.Controls.Add(Me.SetParameter)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame2)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame14)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame21)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame1)
        Me._SSTab1_TabPage0.Controls.Add(Me._Frame8_10)
        Me._SSTab1_TabPage0.Controls.Add(Me.Frame16)
        Me._SSTab1_TabPage0.Location = New System.Drawing.Point(4, 29)
        Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
        Me._SSTab1_TabPage0.Size = New System.Drawing.Size(924, 642)
        Me._SSTab1_TabPage0.TabIndex = 0
        Me._SSTab1_TabPage0.Text = "詳細設定"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.Color.Transparent
        Me.Frame3.Controls.Add(Me.LiningVelCheck)
        Me.Frame3.Controls.Add(Me.LiningVelCtlManualOption)
        Me.Frame3.Controls.Add(Me.LiningVelCtlAutoOption)
        Me.Frame3.Controls.Add(Me.LiningVelInput)
        Me.Frame3.Controls.Add(Me._Label1_3)
        Me.Frame3.Font = New System.Drawing.Font("Tahoma", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(540, 23)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(366, 50)
        Me.Frame3.TabIndex = 10
        Me.Frame3.TabStop = False
        '
        'LiningVelCheck
        '
        Me.LiningVelCheck.AutoSize = True
        Me.LiningVelCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LiningVelCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.LiningVelCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LiningVelCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LiningVelCheck.Location = New System.Drawing.Point(16, -1)
        Me.LiningVelCheck.Name = "LiningVelCheck"
        Me.LiningVelCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LiningVelCheck.Size = New System.Drawing.Size(130, 26)
        Me.LiningVelCheck.TabIndex = 0
        Me.LiningVelCheck.Tag = ""
        Me.LiningVelCheck.Text = "ライニング音速"
        Me.LiningVelCheck.UseVisualStyleBackColor = False
        '
        'LiningVelCtlManualOption
        '
        Me.LiningVelCtlManualOption.AutoSize = True
        Me.LiningVelCtlManualOption.BackColor = System.Drawing.Color.Transparent
        Me.LiningVelCtlManualOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.LiningVelCtlManualOption.Enabled = False
        Me.LiningVelCtlManualOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LiningVelCtlManualOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LiningVelCtlManualOption.Location = New System.Drawing.Point(96, 24)
        Me.LiningVelCtlManualOption.Name = "LiningVelCtlManualOption"
        Me.LiningVelCtlManualOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LiningVelCtlManualOption.Size = New System.Drawing.Size(82, 26)
        Me.LiningVelCtlManualOption.TabIndex = 2
        Me.LiningVelCtlManualOption.TabStop = True
        Me.LiningVelCtlManualOption.Tag = ""
        Me.LiningVelCtlManualOption.Text = "ﾏﾆｭｱﾙ"
        Me.LiningVelCtlManualOption.UseVisualStyleBackColor = False
        '
        'LiningVelCtlAutoOption
        '
        Me.LiningVelCtlAutoOption.AutoSize = True
        Me.LiningVelCtlAutoOption.BackColor = System.Drawing.Color.Transparent
        Me.LiningVelCtlAutoOption.Checked = True
        Me.LiningVelCtlAutoOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.LiningVelCtlAutoOption.Enabled = False
        Me.LiningVelCtlAutoOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LiningVelCtlAutoOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LiningVelCtlAutoOption.Location = New System.Drawing.Point(8, 24)
        Me.LiningVelCtlAutoOption.Name = "LiningVelCtlAutoOption"
        Me.LiningVelCtlAutoOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LiningVelCtlAutoOption.Size = New System.Drawing.Size(70, 26)
        Me.LiningVelCtlAutoOption.TabIndex = 1
        Me.LiningVelCtlAutoOption.TabStop = True
        Me.LiningVelCtlAutoOption.Tag = ""
        Me.LiningVelCtlAutoOption.Text = "オート"
        Me.LiningVelCtlAutoOption.UseVisualStyleBackColor = False
        '
        'LiningVelInput
        '
        Me.LiningVelInput.AcceptsReturn = True
        Me.LiningVelInput.BackColor = System.Drawing.SystemColors.Window
        Me.LiningVelInput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LiningVelInput.Enabled = False
        Me.LiningVelInput.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LiningVelInput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LiningVelInput.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.LiningVelInput.Location = New System.Drawing.Point(219, 21)
        Me.LiningVelInput.MaxLength = 0
        Me.LiningVelInput.Name = "LiningVelInput"
        Me.LiningVelInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LiningVelInput.Size = New System.Drawing.Size(82, 35)
        Me.LiningVelInput.TabIndex = 3
        Me.LiningVelInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.Color.Transparent
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
        Me._Label1_3.Location = New System.Drawing.Point(307, 25)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(53, 17)
        Me._Label1_3.TabIndex = 4
        Me._Label1_3.Tag = "1"
        Me._Label1_3.Text = "[m/s]"
        '
        'chkCheck
        '
        Me.chkCheck.BackColor = System.Drawing.Color.Transparent
        Me.chkCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCheck.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCheck.Location = New System.Drawing.Point(13, 303)
        Me.chkCheck.Name = "chkCheck"
        Me.chkCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCheck.Size = New System.Drawing.Size(90, 45)
        Me.chkCheck.TabIndex = 22
        Me.chkCheck.Tag = "1"
        Me.chkCheck.Text = "Check ON/OFF"
        Me.chkCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCheck.UseVisualStyleBackColor = False
        '
        'SaveParameter
        '
        Me.SaveParameter.BackColor = System.Drawing.SystemColors.Control
        Me.SaveParameter.Cursor = System.Windows.Forms.Cursors.Default
        Me.SaveParameter.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveParameter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SaveParameter.Image = CType(resources.GetObject("SaveParameter.Image"), System.Drawing.Image)
        Me.SaveParameter.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SaveParameter.Location = New System.Drawing.Point(13, 212)
        Me.SaveParameter.Name = "SaveParameter"
        Me.SaveParameter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SaveParameter.Size = New System.Drawing.Size(90, 85)
        Me.SaveParameter.TabIndex = 21
        Me.SaveParameter.Tag = "E"
        Me.SaveParameter.Text = "保存"
        Me.SaveParameter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SaveParameter.UseVisualStyleBackColor = True
        '
        'Frame15
        '
        Me.Frame15.BackColor = System.Drawing.Color.Transparent
        Me.Frame15.Controls.Add(Me.chkJudgment)
        Me.Frame15.Controls.Add(Me.optMeasureD)
        Me.Frame15.Controls.Add(Me.optMeasureU)
        Me.Frame15.Controls.Add(Me.StandardDivInput)
        Me.Frame15.Controls.Add(Me.StandardDivCheck)
        Me.Frame15.Controls.Add(Me.PowerInput)
        Me.Frame15.Controls.Add(Me.PowerCheck)
        Me.Frame15.Controls.Add(Me.SuccessRateInput)
        Me.Frame15.Controls.Add(Me.SuccessRateCheck)
        Me.Frame15.Controls.Add(Me._Label1_10)
        Me.Frame15.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame15.Location = New System.Drawing.Point(29, 538)
        Me.Frame15.Name = "Frame15"
        Me.Frame15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame15.Size = New System.Drawing.Size(882, 63)
        Me.Frame15.TabIndex = 18
        Me.Frame15.TabStop = False
        '
        'chkJudgment
        '
        Me.chkJudgment.AutoSize = True
        Me.chkJudgment.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkJudgment.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkJudgment.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkJudgment.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkJudgment.Location = New System.Drawing.Point(14, 1)
        Me.chkJudgment.Name = "chkJudgment"
        Me.chkJudgment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkJudgment.Size = New System.Drawing.Size(104, 27)
        Me.chkJudgment.TabIndex = 0
        Me.chkJudgment.Tag = ""
        Me.chkJudgment.Text = "側線U/D"
        Me.chkJudgment.UseVisualStyleBackColor = False
        '
        'optMeasureD
        '
        Me.optMeasureD.AutoSize = True
        Me.optMeasureD.BackColor = System.Drawing.Color.Transparent
        Me.optMeasureD.Cursor = System.Windows.Forms.Cursors.Default
        Me.optMeasureD.Enabled = False
        Me.optMeasureD.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMeasureD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optMeasureD.Location = New System.Drawing.Point(96, 32)
        Me.optMeasureD.Name = "optMeasureD"
        Me.optMeasureD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optMeasureD.Size = New System.Drawing.Size(80, 27)
        Me.optMeasureD.TabIndex = 2
        Me.optMeasureD.TabStop = True
        Me.optMeasureD.Tag = ""
        Me.optMeasureD.Text = "側線D"
        Me.optMeasureD.UseVisualStyleBackColor = False
        '
        'optMeasureU
        '
        Me.optMeasureU.AutoSize = True
        Me.optMeasureU.BackColor = System.Drawing.Color.Transparent
        Me.optMeasureU.Checked = True
        Me.optMeasureU.Cursor = System.Windows.Forms.Cursors.Default
        Me.optMeasureU.Enabled = False
        Me.optMeasureU.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMeasureU.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optMeasureU.Location = New System.Drawing.Point(8, 32)
        Me.optMeasureU.Name = "optMeasureU"
        Me.optMeasureU.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optMeasureU.Size = New System.Drawing.Size(79, 27)
        Me.optMeasureU.TabIndex = 1
        Me.optMeasureU.TabStop = True
        Me.optMeasureU.Tag = ""
        Me.optMeasureU.Text = "側線U"
        Me.optMeasureU.UseVisualStyleBackColor = False
        '
        'StandardDivInput
        '
        Me.StandardDivInput.AcceptsReturn = True
        Me.StandardDivInput.BackColor = System.Drawing.SystemColors.Window
        Me.StandardDivInput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.StandardDivInput.Enabled = False
        Me.StandardDivInput.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StandardDivInput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.StandardDivInput.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.StandardDivInput.Location = New System.Drawing.Point(786, 30)
        Me.StandardDivInput.MaxLength = 0
        Me.StandardDivInput.Name = "StandardDivInput"
        Me.StandardDivInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StandardDivInput.Size = New System.Drawing.Size(73, 35)
        Me.StandardDivInput.TabIndex = 9
        Me.StandardDivInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'StandardDivCheck
        '
        Me.StandardDivCheck.AutoSize = True
        Me.StandardDivCheck.BackColor = System.Drawing.Color.Transparent
        Me.StandardDivCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.StandardDivCheck.Enabled = False
        Me.StandardDivCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StandardDivCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StandardDivCheck.Location = New System.Drawing.Point(669, 32)
        Me.StandardDivCheck.Name = "StandardDivCheck"
        Me.StandardDivCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StandardDivCheck.Size = New System.Drawing.Size(101, 26)
        Me.StandardDivCheck.TabIndex = 8
        Me.StandardDivCheck.Tag = "1"
        Me.StandardDivCheck.Text = "標準偏差"
        Me.StandardDivCheck.UseVisualStyleBackColor = False
        '
        'PowerInput
        '
        Me.PowerInput.AcceptsReturn = True
        Me.PowerInput.BackColor = System.Drawing.SystemColors.Window
        Me.PowerInput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PowerInput.Enabled = False
        Me.PowerInput.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerInput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PowerInput.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.PowerInput.Location = New System.Drawing.Point(542, 30)
        Me.PowerInput.MaxLength = 0
        Me.PowerInput.Name = "PowerInput"
        Me.PowerInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PowerInput.Size = New System.Drawing.Size(89, 35)
        Me.PowerInput.TabIndex = 7
        Me.PowerInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PowerCheck
        '
        Me.PowerCheck.AutoSize = True
        Me.PowerCheck.BackColor = System.Drawing.Color.Transparent
        Me.PowerCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.PowerCheck.Enabled = False
        Me.PowerCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PowerCheck.Location = New System.Drawing.Point(451, 32)
        Me.PowerCheck.Name = "PowerCheck"
        Me.PowerCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PowerCheck.Size = New System.Drawing.Size(73, 26)
        Me.PowerCheck.TabIndex = 6
        Me.PowerCheck.Tag = "1"
        Me.PowerCheck.Text = "パワー"
        Me.PowerCheck.UseVisualStyleBackColor = False
        '
        'SuccessRateInput
        '
        Me.SuccessRateInput.AcceptsReturn = True
        Me.SuccessRateInput.BackColor = System.Drawing.SystemColors.Window
        Me.SuccessRateInput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SuccessRateInput.Enabled = False
        Me.SuccessRateInput.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuccessRateInput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SuccessRateInput.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SuccessRateInput.Location = New System.Drawing.Point(336, 30)
        Me.SuccessRateInput.MaxLength = 0
        Me.SuccessRateInput.Name = "SuccessRateInput"
        Me.SuccessRateInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SuccessRateInput.Size = New System.Drawing.Size(65, 35)
        Me.SuccessRateInput.TabIndex = 4
        Me.SuccessRateInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SuccessRateCheck
        '
        Me.SuccessRateCheck.AutoSize = True
        Me.SuccessRateCheck.BackColor = System.Drawing.Color.Transparent
        Me.SuccessRateCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.SuccessRateCheck.Enabled = False
        Me.SuccessRateCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuccessRateCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SuccessRateCheck.Location = New System.Drawing.Point(210, 32)
        Me.SuccessRateCheck.Name = "SuccessRateCheck"
        Me.SuccessRateCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SuccessRateCheck.Size = New System.Drawing.Size(83, 26)
        Me.SuccessRateCheck.TabIndex = 3
        Me.SuccessRateCheck.Tag = "1"
        Me.SuccessRateCheck.Text = "成功率"
        Me.SuccessRateCheck.UseVisualStyleBackColor = False
        '
        '_Label1_10
        '
        Me._Label1_10.AutoSize = True
        Me._Label1_10.BackColor = System.Drawing.Color.Transparent
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_10, CType(10, Short))
        Me._Label1_10.Location = New System.Drawing.Point(407, 34)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(22, 15)
        Me._Label1_10.TabIndex = 5
        Me._Label1_10.Tag = "1"
        Me._Label1_10.Text = "[%]"
        '
        'Frame13
        '
        Me.Frame13.BackColor = System.Drawing.Color.Transparent
        Me.Frame13.Controls.Add(Me.GainCheck)
        Me.Frame13.Controls.Add(Me.EgainInput)
        Me.Frame13.Controls.Add(Me.SgainInput)
        Me.Frame13.Controls.Add(Me.GainCtlAutoOption)
        Me.Frame13.Controls.Add(Me.GainCtlManualOption)
        Me.Frame13.Controls.Add(Me.Label3)
        Me.Frame13.Controls.Add(Me.Label4)
        Me.Frame13.Font = New System.Drawing.Font("Tahoma", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame13.Location = New System.Drawing.Point(540, 304)
        Me.Frame13.Name = "Frame13"
        Me.Frame13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame13.Size = New System.Drawing.Size(366, 98)
        Me.Frame13.TabIndex = 15
        Me.Frame13.TabStop = False
        '
        'GainCheck
        '
        Me.GainCheck.AutoSize = True
        Me.GainCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GainCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.GainCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GainCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GainCheck.Location = New System.Drawing.Point(16, -1)
        Me.GainCheck.Name = "GainCheck"
        Me.GainCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GainCheck.Size = New System.Drawing.Size(70, 26)
        Me.GainCheck.TabIndex = 0
        Me.GainCheck.Tag = ""
        Me.GainCheck.Text = "ゲイン"
        Me.GainCheck.UseVisualStyleBackColor = False
        '
        'EgainInput
        '
        Me.EgainInput.Location = New System.Drawing.Point(290, 56)
        Me.EgainInput.Maximum = New Decimal(New Integer() {18, 0, 0, 0})
        Me.EgainInput.Name = "EgainInput"
        Me.EgainInput.Size = New System.Drawing.Size(69, 29)
        Me.EgainInput.TabIndex = 6
        Me.EgainInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SgainInput
        '
        Me.SgainInput.Location = New System.Drawing.Point(114, 56)
        Me.SgainInput.Maximum = New Decimal(New Integer() {18, 0, 0, 0})
        Me.SgainInput.Name = "SgainInput"
        Me.SgainInput.Size = New System.Drawing.Size(68, 29)
        Me.SgainInput.TabIndex = 4
        Me.SgainInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GainCtlAutoOption
        '
        Me.GainCtlAutoOption.AutoSize = True
        Me.GainCtlAutoOption.BackColor = System.Drawing.Color.Transparent
        Me.GainCtlAutoOption.Checked = True
        Me.GainCtlAutoOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.GainCtlAutoOption.Enabled = False
        Me.GainCtlAutoOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GainCtlAutoOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GainCtlAutoOption.Location = New System.Drawing.Point(31, 22)
        Me.GainCtlAutoOption.Name = "GainCtlAutoOption"
        Me.GainCtlAutoOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GainCtlAutoOption.Size = New System.Drawing.Size(70, 26)
        Me.GainCtlAutoOption.TabIndex = 1
        Me.GainCtlAutoOption.TabStop = True
        Me.GainCtlAutoOption.Tag = ""
        Me.GainCtlAutoOption.Text = "オート"
        Me.GainCtlAutoOption.UseVisualStyleBackColor = False
        '
        'GainCtlManualOption
        '
        Me.GainCtlManualOption.AutoSize = True
        Me.GainCtlManualOption.BackColor = System.Drawing.Color.Transparent
        Me.GainCtlManualOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.GainCtlManualOption.Enabled = False
        Me.GainCtlManualOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GainCtlManualOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GainCtlManualOption.Location = New System.Drawing.Point(144, 24)
        Me.GainCtlManualOption.Name = "GainCtlManualOption"
        Me.GainCtlManualOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GainCtlManualOption.Size = New System.Drawing.Size(96, 26)
        Me.GainCtlManualOption.TabIndex = 2
        Me.GainCtlManualOption.TabStop = True
        Me.GainCtlManualOption.Tag = ""
        Me.GainCtlManualOption.Text = "マニュアル"
        Me.GainCtlManualOption.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(67, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Tag = ""
        Me.Label3.Text = "スタート"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(188, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(52, 23)
        Me.Label4.TabIndex = 5
        Me.Label4.Tag = ""
        Me.Label4.Text = "エンド"
        '
        'Frame12
        '
        Me.Frame12.BackColor = System.Drawing.Color.Transparent
        Me.Frame12.Controls.Add(Me.PhaseCheck)
        Me.Frame12.Controls.Add(Me.PhaseCombo)
        Me.Frame12.Font = New System.Drawing.Font("Tahoma", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame12.Location = New System.Drawing.Point(540, 247)
        Me.Frame12.Name = "Frame12"
        Me.Frame12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame12.Size = New System.Drawing.Size(366, 50)
        Me.Frame12.TabIndex = 14
        Me.Frame12.TabStop = False
        '
        'PhaseCheck
        '
        Me.PhaseCheck.AutoSize = True
        Me.PhaseCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PhaseCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.PhaseCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhaseCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PhaseCheck.Location = New System.Drawing.Point(16, -1)
        Me.PhaseCheck.Name = "PhaseCheck"
        Me.PhaseCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PhaseCheck.Size = New System.Drawing.Size(123, 26)
        Me.PhaseCheck.TabIndex = 0
        Me.PhaseCheck.Tag = ""
        Me.PhaseCheck.Text = "位相角シフト"
        Me.PhaseCheck.UseVisualStyleBackColor = False
        '
        'PhaseCombo
        '
        Me.PhaseCombo.BackColor = System.Drawing.SystemColors.Window
        Me.PhaseCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.PhaseCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PhaseCombo.Enabled = False
        Me.PhaseCombo.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PhaseCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PhaseCombo.Location = New System.Drawing.Point(171, 22)
        Me.PhaseCombo.Name = "PhaseCombo"
        Me.PhaseCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PhaseCombo.Size = New System.Drawing.Size(121, 30)
        Me.PhaseCombo.TabIndex = 1
        '
        'Frame11
        '
        Me.Frame11.BackColor = System.Drawing.Color.Transparent
        Me.Frame11.Controls.Add(Me.IntegralCheck)
        Me.Frame11.Controls.Add(Me.IntegralCombo)
        Me.Frame11.Font = New System.Drawing.Font("Tahoma", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame11.Location = New System.Drawing.Point(540, 191)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame11.Size = New System.Drawing.Size(366, 50)
        Me.Frame11.TabIndex = 13
        Me.Frame11.TabStop = False
        '
        'IntegralCheck
        '
        Me.IntegralCheck.AutoSize = True
        Me.IntegralCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.IntegralCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.IntegralCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IntegralCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IntegralCheck.Location = New System.Drawing.Point(16, -1)
        Me.IntegralCheck.Name = "IntegralCheck"
        Me.IntegralCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IntegralCheck.Size = New System.Drawing.Size(101, 26)
        Me.IntegralCheck.TabIndex = 0
        Me.IntegralCheck.Tag = ""
        Me.IntegralCheck.Text = "計測範囲"
        Me.IntegralCheck.UseVisualStyleBackColor = False
        '
        'IntegralCombo
        '
        Me.IntegralCombo.BackColor = System.Drawing.SystemColors.Window
        Me.IntegralCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.IntegralCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.IntegralCombo.Enabled = False
        Me.IntegralCombo.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IntegralCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IntegralCombo.Location = New System.Drawing.Point(171, 22)
        Me.IntegralCombo.Name = "IntegralCombo"
        Me.IntegralCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IntegralCombo.Size = New System.Drawing.Size(121, 30)
        Me.IntegralCombo.TabIndex = 1
        '
        'Frame9
        '
        Me.Frame9.BackColor = System.Drawing.Color.Transparent
        Me.Frame9.Controls.Add(Me.ChannelCheck)
        Me.Frame9.Controls.Add(Me.ChannelCombo)
        Me.Frame9.Controls.Add(Me.ChannelCtlAutoOption)
        Me.Frame9.Controls.Add(Me.ChannelCtlManualOption)
        Me.Frame9.Font = New System.Drawing.Font("Tahoma", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame9.Location = New System.Drawing.Point(120, 360)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame9.Size = New System.Drawing.Size(402, 50)
        Me.Frame9.TabIndex = 7
        Me.Frame9.TabStop = False
        '
        'ChannelCheck
        '
        Me.ChannelCheck.AutoSize = True
        Me.ChannelCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChannelCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChannelCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChannelCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChannelCheck.Location = New System.Drawing.Point(15, -1)
        Me.ChannelCheck.Name = "ChannelCheck"
        Me.ChannelCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChannelCheck.Size = New System.Drawing.Size(103, 26)
        Me.ChannelCheck.TabIndex = 0
        Me.ChannelCheck.Tag = ""
        Me.ChannelCheck.Text = "チャネル数"
        Me.ChannelCheck.UseVisualStyleBackColor = False
        '
        'ChannelCombo
        '
        Me.ChannelCombo.BackColor = System.Drawing.SystemColors.Window
        Me.ChannelCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChannelCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChannelCombo.Enabled = False
        Me.ChannelCombo.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChannelCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ChannelCombo.Location = New System.Drawing.Point(236, 22)
        Me.ChannelCombo.Name = "ChannelCombo"
        Me.ChannelCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChannelCombo.Size = New System.Drawing.Size(108, 30)
        Me.ChannelCombo.TabIndex = 3
        '
        'ChannelCtlAutoOption
        '
        Me.ChannelCtlAutoOption.AutoSize = True
        Me.ChannelCtlAutoOption.BackColor = System.Drawing.Color.Transparent
        Me.ChannelCtlAutoOption.Checked = True
        Me.ChannelCtlAutoOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChannelCtlAutoOption.Enabled = False
        Me.ChannelCtlAutoOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChannelCtlAutoOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChannelCtlAutoOption.Location = New System.Drawing.Point(8, 23)
        Me.ChannelCtlAutoOption.Name = "ChannelCtlAutoOption"
        Me.ChannelCtlAutoOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChannelCtlAutoOption.Size = New System.Drawing.Size(70, 26)
        Me.ChannelCtlAutoOption.TabIndex = 1
        Me.ChannelCtlAutoOption.TabStop = True
        Me.ChannelCtlAutoOption.Tag = ""
        Me.ChannelCtlAutoOption.Text = "オート"
        Me.ChannelCtlAutoOption.UseVisualStyleBackColor = False
        '
        'ChannelCtlManualOption
        '
        Me.ChannelCtlManualOption.AutoSize = True
        Me.ChannelCtlManualOption.BackColor = System.Drawing.Color.Transparent
        Me.ChannelCtlManualOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChannelCtlManualOption.Enabled = False
        Me.ChannelCtlManualOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChannelCtlManualOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChannelCtlManualOption.Location = New System.Drawing.Point(110, 23)
        Me.ChannelCtlManualOption.Name = "ChannelCtlManualOption"
        Me.ChannelCtlManualOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChannelCtlManualOption.Size = New System.Drawing.Size(82, 26)
        Me.ChannelCtlManualOption.TabIndex = 2
        Me.ChannelCtlManualOption.TabStop = True
        Me.ChannelCtlManualOption.Tag = ""
        Me.ChannelCtlManualOption.Text = "ﾏﾆｭｱﾙ"
        Me.ChannelCtlManualOption.UseVisualStyleBackColor = False
        '
        '_Frame8_0
        '
        Me._Frame8_0.BackColor = System.Drawing.Color.Transparent
        Me._Frame8_0.Controls.Add(Me.PrfCheck)
        Me._Frame8_0.Controls.Add(Me.PrfInput)
        Me._Frame8_0.Controls.Add(Me.PrfCtlManualOption)
        Me._Frame8_0.Controls.Add(Me.PrfCtlAutoOption)
        Me._Frame8_0.Controls.Add(Me._Label1_9)
        Me._Frame8_0.Font = New System.Drawing.Font("Tahoma", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Frame8_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.SetIndex(Me._Frame8_0, CType(0, Short))
        Me._Frame8_0.Location = New System.Drawing.Point(120, 304)
        Me._Frame8_0.Name = "_Frame8_0"
        Me._Frame8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_0.Size = New System.Drawing.Size(402, 50)
        Me._Frame8_0.TabIndex = 6
        Me._Frame8_0.TabStop = False
        '
        'PrfCheck
        '
        Me.PrfCheck.AutoSize = True
        Me.PrfCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PrfCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrfCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrfCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrfCheck.Location = New System.Drawing.Point(15, 0)
        Me.PrfCheck.Name = "PrfCheck"
        Me.PrfCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrfCheck.Size = New System.Drawing.Size(132, 26)
        Me.PrfCheck.TabIndex = 0
        Me.PrfCheck.Tag = ""
        Me.PrfCheck.Text = "繰返し周波数"
        Me.PrfCheck.UseVisualStyleBackColor = False
        '
        'PrfInput
        '
        Me.PrfInput.AcceptsReturn = True
        Me.PrfInput.BackColor = System.Drawing.SystemColors.Window
        Me.PrfInput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PrfInput.Enabled = False
        Me.PrfInput.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrfInput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PrfInput.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.PrfInput.Location = New System.Drawing.Point(236, 21)
        Me.PrfInput.MaxLength = 7
        Me.PrfInput.Name = "PrfInput"
        Me.PrfInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrfInput.Size = New System.Drawing.Size(83, 35)
        Me.PrfInput.TabIndex = 3
        Me.PrfInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PrfCtlManualOption
        '
        Me.PrfCtlManualOption.AutoSize = True
        Me.PrfCtlManualOption.BackColor = System.Drawing.Color.Transparent
        Me.PrfCtlManualOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrfCtlManualOption.Enabled = False
        Me.PrfCtlManualOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrfCtlManualOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrfCtlManualOption.Location = New System.Drawing.Point(110, 22)
        Me.PrfCtlManualOption.Name = "PrfCtlManualOption"
        Me.PrfCtlManualOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrfCtlManualOption.Size = New System.Drawing.Size(82, 26)
        Me.PrfCtlManualOption.TabIndex = 2
        Me.PrfCtlManualOption.TabStop = True
        Me.PrfCtlManualOption.Tag = ""
        Me.PrfCtlManualOption.Text = "ﾏﾆｭｱﾙ"
        Me.PrfCtlManualOption.UseVisualStyleBackColor = False
        '
        'PrfCtlAutoOption
        '
        Me.PrfCtlAutoOption.AutoSize = True
        Me.PrfCtlAutoOption.BackColor = System.Drawing.Color.Transparent
        Me.PrfCtlAutoOption.Checked = True
        Me.PrfCtlAutoOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrfCtlAutoOption.Enabled = False
        Me.PrfCtlAutoOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrfCtlAutoOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrfCtlAutoOption.Location = New System.Drawing.Point(8, 22)
        Me.PrfCtlAutoOption.Name = "PrfCtlAutoOption"
        Me.PrfCtlAutoOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrfCtlAutoOption.Size = New System.Drawing.Size(70, 26)
        Me.PrfCtlAutoOption.TabIndex = 1
        Me.PrfCtlAutoOption.TabStop = True
        Me.PrfCtlAutoOption.Tag = ""
        Me.PrfCtlAutoOption.Text = "オート"
        Me.PrfCtlAutoOption.UseVisualStyleBackColor = False
        '
        '_Label1_9
        '
        Me._Label1_9.BackColor = System.Drawing.Color.Transparent
        Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_9, CType(9, Short))
        Me._Label1_9.Location = New System.Drawing.Point(321, 25)
        Me._Label1_9.Name = "_Label1_9"
        Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_9.Size = New System.Drawing.Size(84, 17)
        Me._Label1_9.TabIndex = 4
        Me._Label1_9.Tag = "1"
        Me._Label1_9.Text = "[Hz]"
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.Color.Transparent
        Me.Frame7.Controls.Add(Me.SdInput)
        Me.Frame7.Controls.Add(Me.SdCheck)
        Me.Frame7.Controls.Add(Me.SdCtlAutoOption)
        Me.Frame7.Controls.Add(Me.SdCtlManualOption)
        Me.Frame7.Controls.Add(Me._Label1_8)
        Me.Frame7.Font = New System.Drawing.Font("Tahoma", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(120, 247)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame7.Size = New System.Drawing.Size(402, 50)
        Me.Frame7.TabIndex = 5
        Me.Frame7.TabStop = False
        '
        'SdInput
        '
        Me.SdInput.BackColor = System.Drawing.SystemColors.Window
        Me.SdInput.Enabled = False
        Me.SdInput.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SdInput.Location = New System.Drawing.Point(236, 21)
        Me.SdInput.MaxLength = 7
        Me.SdInput.Name = "SdInput"
        Me.SdInput.Size = New System.Drawing.Size(83, 29)
        Me.SdInput.TabIndex = 3
        Me.SdInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SdCheck
        '
        Me.SdCheck.AutoSize = True
        Me.SdCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SdCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.SdCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SdCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SdCheck.Location = New System.Drawing.Point(15, 0)
        Me.SdCheck.Name = "SdCheck"
        Me.SdCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SdCheck.Size = New System.Drawing.Size(133, 26)
        Me.SdCheck.TabIndex = 0
        Me.SdCheck.Tag = ""
        Me.SdCheck.Text = "受信待ち時間"
        Me.SdCheck.UseVisualStyleBackColor = False
        '
        'SdCtlAutoOption
        '
        Me.SdCtlAutoOption.AutoSize = True
        Me.SdCtlAutoOption.BackColor = System.Drawing.Color.Transparent
        Me.SdCtlAutoOption.Checked = True
        Me.SdCtlAutoOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.SdCtlAutoOption.Enabled = False
        Me.SdCtlAutoOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SdCtlAutoOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SdCtlAutoOption.Location = New System.Drawing.Point(8, 23)
        Me.SdCtlAutoOption.Name = "SdCtlAutoOption"
        Me.SdCtlAutoOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SdCtlAutoOption.Size = New System.Drawing.Size(70, 26)
        Me.SdCtlAutoOption.TabIndex = 1
        Me.SdCtlAutoOption.TabStop = True
        Me.SdCtlAutoOption.Tag = ""
        Me.SdCtlAutoOption.Text = "オート"
        Me.SdCtlAutoOption.UseVisualStyleBackColor = False
        '
        'SdCtlManualOption
        '
        Me.SdCtlManualOption.AutoSize = True
        Me.SdCtlManualOption.BackColor = System.Drawing.Color.Transparent
        Me.SdCtlManualOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.SdCtlManualOption.Enabled = False
        Me.SdCtlManualOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SdCtlManualOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SdCtlManualOption.Location = New System.Drawing.Point(110, 24)
        Me.SdCtlManualOption.Name = "SdCtlManualOption"
        Me.SdCtlManualOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SdCtlManualOption.Size = New System.Drawing.Size(82, 26)
        Me.SdCtlManualOption.TabIndex = 2
        Me.SdCtlManualOption.TabStop = True
        Me.SdCtlManualOption.Tag = ""
        Me.SdCtlManualOption.Text = "ﾏﾆｭｱﾙ"
        Me.SdCtlManualOption.UseVisualStyleBackColor = False
        '
        '_Label1_8
        '
        Me._Label1_8.BackColor = System.Drawing.Color.Transparent
        Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_8, CType(8, Short))
        Me._Label1_8.Location = New System.Drawing.Point(321, 24)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_8.Size = New System.Drawing.Size(49, 17)
        Me._Label1_8.TabIndex = 4
        Me._Label1_8.Tag = "1"
        Me._Label1_8.Text = "[us]"
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.Color.Transparent
        Me.Frame6.Controls.Add(Me.SampleFInput)
        Me.Frame6.Controls.Add(Me.SampleFCheck)
        Me.Frame6.Controls.Add(Me.SampleFCtlAutoOption)
        Me.Frame6.Controls.Add(Me.SampleFCtlManualOption)
        Me.Frame6.Controls.Add(Me._Label1_7)
        Me.Frame6.Font = New System.Drawing.Font("Tahoma", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(120, 191)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(402, 50)
        Me.Frame6.TabIndex = 4
        Me.Frame6.TabStop = False
        '
        'SampleFInput
        '
        Me.SampleFInput.BackColor = System.Drawing.SystemColors.Window
        Me.SampleFInput.Enabled = False
        Me.SampleFInput.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SampleFInput.Location = New System.Drawing.Point(236, 20)
        Me.SampleFInput.MaxLength = 7
        Me.SampleFInput.Name = "SampleFInput"
        Me.SampleFInput.Size = New System.Drawing.Size(83, 29)
        Me.SampleFInput.TabIndex = 3
        Me.SampleFInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SampleFCheck
        '
        Me.SampleFCheck.AutoSize = True
        Me.SampleFCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SampleFCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.SampleFCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SampleFCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SampleFCheck.Location = New System.Drawing.Point(15, 0)
        Me.SampleFCheck.Name = "SampleFCheck"
        Me.SampleFCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SampleFCheck.Size = New System.Drawing.Size(153, 26)
        Me.SampleFCheck.TabIndex = 0
        Me.SampleFCheck.Tag = ""
        Me.SampleFCheck.Text = "ｻﾝﾌﾟﾘﾝｸﾞ周波数"
        Me.SampleFCheck.UseVisualStyleBackColor = False
        '
        'SampleFCtlAutoOption
        '
        Me.SampleFCtlAutoOption.AutoSize = True
        Me.SampleFCtlAutoOption.BackColor = System.Drawing.Color.Transparent
        Me.SampleFCtlAutoOption.Checked = True
        Me.SampleFCtlAutoOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.SampleFCtlAutoOption.Enabled = False
        Me.SampleFCtlAutoOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SampleFCtlAutoOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SampleFCtlAutoOption.Location = New System.Drawing.Point(8, 24)
        Me.SampleFCtlAutoOption.Name = "SampleFCtlAutoOption"
        Me.SampleFCtlAutoOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SampleFCtlAutoOption.Size = New System.Drawing.Size(70, 26)
        Me.SampleFCtlAutoOption.TabIndex = 1
        Me.SampleFCtlAutoOption.TabStop = True
        Me.SampleFCtlAutoOption.Tag = ""
        Me.SampleFCtlAutoOption.Text = "オート"
        Me.SampleFCtlAutoOption.UseVisualStyleBackColor = False
        '
        'SampleFCtlManualOption
        '
        Me.SampleFCtlManualOption.AutoSize = True
        Me.SampleFCtlManualOption.BackColor = System.Drawing.Color.Transparent
        Me.SampleFCtlManualOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.SampleFCtlManualOption.Enabled = False
        Me.SampleFCtlManualOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SampleFCtlManualOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SampleFCtlManualOption.Location = New System.Drawing.Point(110, 22)
        Me.SampleFCtlManualOption.Name = "SampleFCtlManualOption"
        Me.SampleFCtlManualOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SampleFCtlManualOption.Size = New System.Drawing.Size(82, 26)
        Me.SampleFCtlManualOption.TabIndex = 2
        Me.SampleFCtlManualOption.TabStop = True
        Me.SampleFCtlManualOption.Tag = ""
        Me.SampleFCtlManualOption.Text = "ﾏﾆｭｱﾙ"
        Me.SampleFCtlManualOption.UseVisualStyleBackColor = False
        '
        '_Label1_7
        '
        Me._Label1_7.BackColor = System.Drawing.Color.Transparent
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_7, CType(7, Short))
        Me._Label1_7.Location = New System.Drawing.Point(321, 24)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(54, 17)
        Me._Label1_7.TabIndex = 4
        Me._Label1_7.Tag = "1"
        Me._Label1_7.Text = "[kHz]"
        '
        'Frame10
        '
        Me.Frame10.BackColor = System.Drawing.Color.Transparent
        Me.Frame10.Controls.Add(Me.SensorCyclePulseCheck)
        Me.Frame10.Controls.Add(Me.SensorCyclePulseCombo)
        Me.Frame10.Controls.Add(Me._Label1_6)
        Me.Frame10.Font = New System.Drawing.Font("Tahoma", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame10.Location = New System.Drawing.Point(540, 135)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame10.Size = New System.Drawing.Size(366, 50)
        Me.Frame10.TabIndex = 12
        Me.Frame10.TabStop = False
        '
        'SensorCyclePulseCheck
        '
        Me.SensorCyclePulseCheck.AutoSize = True
        Me.SensorCyclePulseCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SensorCyclePulseCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.SensorCyclePulseCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SensorCyclePulseCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SensorCyclePulseCheck.Location = New System.Drawing.Point(16, -1)
        Me.SensorCyclePulseCheck.Name = "SensorCyclePulseCheck"
        Me.SensorCyclePulseCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SensorCyclePulseCheck.Size = New System.Drawing.Size(127, 26)
        Me.SensorCyclePulseCheck.TabIndex = 0
        Me.SensorCyclePulseCheck.Tag = ""
        Me.SensorCyclePulseCheck.Text = "送信パルス数"
        Me.SensorCyclePulseCheck.UseVisualStyleBackColor = False
        '
        'SensorCyclePulseCombo
        '
        Me.SensorCyclePulseCombo.BackColor = System.Drawing.SystemColors.Window
        Me.SensorCyclePulseCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.SensorCyclePulseCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SensorCyclePulseCombo.Enabled = False
        Me.SensorCyclePulseCombo.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SensorCyclePulseCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SensorCyclePulseCombo.Location = New System.Drawing.Point(171, 22)
        Me.SensorCyclePulseCombo.Name = "SensorCyclePulseCombo"
        Me.SensorCyclePulseCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SensorCyclePulseCombo.Size = New System.Drawing.Size(121, 30)
        Me.SensorCyclePulseCombo.TabIndex = 1
        '
        '_Label1_6
        '
        Me._Label1_6.BackColor = System.Drawing.Color.Transparent
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_6, CType(6, Short))
        Me._Label1_6.Location = New System.Drawing.Point(298, 25)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(61, 18)
        Me._Label1_6.TabIndex = 2
        Me._Label1_6.Tag = "1"
        Me._Label1_6.Text = "[Pulse]"
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.Color.Transparent
        Me.Frame5.Controls.Add(Me.SensorSendFCheck)
        Me.Frame5.Controls.Add(Me.SensorSendFInput)
        Me.Frame5.Controls.Add(Me.SensorSendFCtlManualOption)
        Me.Frame5.Controls.Add(Me.SensorSendFCtlAutoOption)
        Me.Frame5.Controls.Add(Me._Label1_5)
        Me.Frame5.Font = New System.Drawing.Font("Tahoma", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(120, 135)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(402, 50)
        Me.Frame5.TabIndex = 3
        Me.Frame5.TabStop = False
        '
        'SensorSendFCheck
        '
        Me.SensorSendFCheck.AutoSize = True
        Me.SensorSendFCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SensorSendFCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.SensorSendFCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SensorSendFCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SensorSendFCheck.Location = New System.Drawing.Point(15, 0)
        Me.SensorSendFCheck.Name = "SensorSendFCheck"
        Me.SensorSendFCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SensorSendFCheck.Size = New System.Drawing.Size(119, 26)
        Me.SensorSendFCheck.TabIndex = 0
        Me.SensorSendFCheck.Tag = ""
        Me.SensorSendFCheck.Text = "送信周波数"
        Me.SensorSendFCheck.UseVisualStyleBackColor = False
        '
        'SensorSendFInput
        '
        Me.SensorSendFInput.AcceptsReturn = True
        Me.SensorSendFInput.BackColor = System.Drawing.SystemColors.Window
        Me.SensorSendFInput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SensorSendFInput.Enabled = False
        Me.SensorSendFInput.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SensorSendFInput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SensorSendFInput.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SensorSendFInput.Location = New System.Drawing.Point(236, 20)
        Me.SensorSendFInput.MaxLength = 0
        Me.SensorSendFInput.Name = "SensorSendFInput"
        Me.SensorSendFInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SensorSendFInput.Size = New System.Drawing.Size(83, 35)
        Me.SensorSendFInput.TabIndex = 3
        Me.SensorSendFInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SensorSendFCtlManualOption
        '
        Me.SensorSendFCtlManualOption.AutoSize = True
        Me.SensorSendFCtlManualOption.BackColor = System.Drawing.Color.Transparent
        Me.SensorSendFCtlManualOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.SensorSendFCtlManualOption.Enabled = False
        Me.SensorSendFCtlManualOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SensorSendFCtlManualOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SensorSendFCtlManualOption.Location = New System.Drawing.Point(110, 23)
        Me.SensorSendFCtlManualOption.Name = "SensorSendFCtlManualOption"
        Me.SensorSendFCtlManualOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SensorSendFCtlManualOption.Size = New System.Drawing.Size(82, 26)
        Me.SensorSendFCtlManualOption.TabIndex = 2
        Me.SensorSendFCtlManualOption.TabStop = True
        Me.SensorSendFCtlManualOption.Tag = ""
        Me.SensorSendFCtlManualOption.Text = "ﾏﾆｭｱﾙ"
        Me.SensorSendFCtlManualOption.UseVisualStyleBackColor = False
        '
        'SensorSendFCtlAutoOption
        '
        Me.SensorSendFCtlAutoOption.AutoSize = True
        Me.SensorSendFCtlAutoOption.BackColor = System.Drawing.Color.Transparent
        Me.SensorSendFCtlAutoOption.Checked = True
        Me.SensorSendFCtlAutoOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.SensorSendFCtlAutoOption.Enabled = False
        Me.SensorSendFCtlAutoOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SensorSendFCtlAutoOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SensorSendFCtlAutoOption.Location = New System.Drawing.Point(8, 24)
        Me.SensorSendFCtlAutoOption.Name = "SensorSendFCtlAutoOption"
        Me.SensorSendFCtlAutoOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SensorSendFCtlAutoOption.Size = New System.Drawing.Size(70, 26)
        Me.SensorSendFCtlAutoOption.TabIndex = 1
        Me.SensorSendFCtlAutoOption.TabStop = True
        Me.SensorSendFCtlAutoOption.Tag = ""
        Me.SensorSendFCtlAutoOption.Text = "オート"
        Me.SensorSendFCtlAutoOption.UseVisualStyleBackColor = False
        '
        '_Label1_5
        '
        Me._Label1_5.BackColor = System.Drawing.Color.Transparent
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_5, CType(5, Short))
        Me._Label1_5.Location = New System.Drawing.Point(321, 25)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(89, 17)
        Me._Label1_5.TabIndex = 4
        Me._Label1_5.Tag = "1"
        Me._Label1_5.Text = "[MHz]"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.Color.Transparent
        Me.Frame4.Controls.Add(Me.FldVelCheck)
        Me.Frame4.Controls.Add(Me.FldVelInput)
        Me.Frame4.Controls.Add(Me.FldVelCtlAutoOption)
        Me.Frame4.Controls.Add(Me.FldVelCtlManualOption)
        Me.Frame4.Controls.Add(Me._Label1_4)
        Me.Frame4.Font = New System.Drawing.Font("Tahoma", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(540, 79)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(366, 49)
        Me.Frame4.TabIndex = 11
        Me.Frame4.TabStop = False
        '
        'FldVelCheck
        '
        Me.FldVelCheck.AutoSize = True
        Me.FldVelCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FldVelCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.FldVelCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FldVelCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FldVelCheck.Location = New System.Drawing.Point(16, 0)
        Me.FldVelCheck.Name = "FldVelCheck"
        Me.FldVelCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FldVelCheck.Size = New System.Drawing.Size(101, 26)
        Me.FldVelCheck.TabIndex = 0
        Me.FldVelCheck.Tag = ""
        Me.FldVelCheck.Text = "流体音速"
        Me.FldVelCheck.UseVisualStyleBackColor = False
        '
        'FldVelInput
        '
        Me.FldVelInput.AcceptsReturn = True
        Me.FldVelInput.BackColor = System.Drawing.SystemColors.Window
        Me.FldVelInput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FldVelInput.Enabled = False
        Me.FldVelInput.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FldVelInput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FldVelInput.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.FldVelInput.Location = New System.Drawing.Point(217, 20)
        Me.FldVelInput.MaxLength = 0
        Me.FldVelInput.Name = "FldVelInput"
        Me.FldVelInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FldVelInput.Size = New System.Drawing.Size(84, 35)
        Me.FldVelInput.TabIndex = 3
        Me.FldVelInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FldVelCtlAutoOption
        '
        Me.FldVelCtlAutoOption.AutoSize = True
        Me.FldVelCtlAutoOption.BackColor = System.Drawing.Color.Transparent
        Me.FldVelCtlAutoOption.Checked = True
        Me.FldVelCtlAutoOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.FldVelCtlAutoOption.Enabled = False
        Me.FldVelCtlAutoOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FldVelCtlAutoOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FldVelCtlAutoOption.Location = New System.Drawing.Point(8, 22)
        Me.FldVelCtlAutoOption.Name = "FldVelCtlAutoOption"
        Me.FldVelCtlAutoOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FldVelCtlAutoOption.Size = New System.Drawing.Size(70, 26)
        Me.FldVelCtlAutoOption.TabIndex = 1
        Me.FldVelCtlAutoOption.TabStop = True
        Me.FldVelCtlAutoOption.Tag = ""
        Me.FldVelCtlAutoOption.Text = "オート"
        Me.FldVelCtlAutoOption.UseVisualStyleBackColor = False
        '
        'FldVelCtlManualOption
        '
        Me.FldVelCtlManualOption.AutoSize = True
        Me.FldVelCtlManualOption.BackColor = System.Drawing.Color.Transparent
        Me.FldVelCtlManualOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.FldVelCtlManualOption.Enabled = False
        Me.FldVelCtlManualOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FldVelCtlManualOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FldVelCtlManualOption.Location = New System.Drawing.Point(96, 23)
        Me.FldVelCtlManualOption.Name = "FldVelCtlManualOption"
        Me.FldVelCtlManualOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FldVelCtlManualOption.Size = New System.Drawing.Size(82, 26)
        Me.FldVelCtlManualOption.TabIndex = 2
        Me.FldVelCtlManualOption.TabStop = True
        Me.FldVelCtlManualOption.Tag = ""
        Me.FldVelCtlManualOption.Text = "ﾏﾆｭｱﾙ"
        Me.FldVelCtlManualOption.UseVisualStyleBackColor = False
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.Color.Transparent
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_4, CType(4, Short))
        Me._Label1_4.Location = New System.Drawing.Point(307, 23)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(55, 18)
        Me._Label1_4.TabIndex = 4
        Me._Label1_4.Tag = "1"
        Me._Label1_4.Text = "[m/s]"
        '
        'ReadParameter
        '
        Me.ReadParameter.BackColor = System.Drawing.SystemColors.Control
        Me.ReadParameter.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReadParameter.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadParameter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReadParameter.Image = CType(resources.GetObject("ReadParameter.Image"), System.Drawing.Image)
        Me.ReadParameter.Location = New System.Drawing.Point(13, 121)
        Me.ReadParameter.Name = "ReadParameter"
        Me.ReadParameter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadParameter.Size = New System.Drawing.Size(90, 85)
        Me.ReadParameter.TabIndex = 20
        Me.ReadParameter.Tag = "E"
        Me.ReadParameter.Text = "読込み"
        Me.ReadParameter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ReadParameter.UseVisualStyleBackColor = True
        '
        'SetParameter
        '
        Me.SetParameter.BackColor = System.Drawing.SystemColors.Control
        Me.SetParameter.Cursor = System.Windows.Forms.Cursors.Default
        Me.SetParameter.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetParameter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SetParameter.Image = CType(resources.GetObject("SetParameter.Image"), System.Drawing.Image)
        Me.SetParameter.Location = New System.Drawing.Point(13, 30)
        Me.SetParameter.Name = "SetParameter"
        Me.SetParameter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SetParameter.Size = New System.Drawing.Size(90, 85)
        Me.SetParameter.TabIndex = 19
        Me.SetParameter.Tag = "E"
        Me.SetParameter.Text = "設定"
        Me.SetParameter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SetParameter.UseVisualStyleBackColor = True
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.Transparent
        Me.Frame2.Controls.Add(Me.PipeVelCheck)
        Me.Frame2.Controls.Add(Me.PipeVelInput)
        Me.Frame2.Controls.Add(Me.PipeVelCtlAutoOption)
        Me.Frame2.Controls.Add(Me.PipeVelCtlManualOption)
        Me.Frame2.Controls.Add(Me._Label1_2)
        Me.Frame2.Font = New System.Drawing.Font("Tahoma", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(120, 79)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(402, 50)
        Me.Frame2.TabIndex = 2
        Me.Frame2.TabStop = False
        '
        'PipeVelCheck
        '
        Me.PipeVelCheck.AutoSize = True
        Me.PipeVelCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PipeVelCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.PipeVelCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PipeVelCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PipeVelCheck.Location = New System.Drawing.Point(15, 1)
        Me.PipeVelCheck.Name = "PipeVelCheck"
        Me.PipeVelCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PipeVelCheck.Size = New System.Drawing.Size(101, 26)
        Me.PipeVelCheck.TabIndex = 0
        Me.PipeVelCheck.Tag = ""
        Me.PipeVelCheck.Text = "配管音速"
        Me.PipeVelCheck.UseVisualStyleBackColor = False
        '
        'PipeVelInput
        '
        Me.PipeVelInput.AcceptsReturn = True
        Me.PipeVelInput.BackColor = System.Drawing.SystemColors.Window
        Me.PipeVelInput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PipeVelInput.Enabled = False
        Me.PipeVelInput.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PipeVelInput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PipeVelInput.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.PipeVelInput.Location = New System.Drawing.Point(236, 20)
        Me.PipeVelInput.MaxLength = 0
        Me.PipeVelInput.Name = "PipeVelInput"
        Me.PipeVelInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PipeVelInput.Size = New System.Drawing.Size(83, 35)
        Me.PipeVelInput.TabIndex = 3
        Me.PipeVelInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PipeVelCtlAutoOption
        '
        Me.PipeVelCtlAutoOption.AutoSize = True
        Me.PipeVelCtlAutoOption.BackColor = System.Drawing.Color.Transparent
        Me.PipeVelCtlAutoOption.Checked = True
        Me.PipeVelCtlAutoOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.PipeVelCtlAutoOption.Enabled = False
        Me.PipeVelCtlAutoOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PipeVelCtlAutoOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PipeVelCtlAutoOption.Location = New System.Drawing.Point(8, 24)
        Me.PipeVelCtlAutoOption.Name = "PipeVelCtlAutoOption"
        Me.PipeVelCtlAutoOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PipeVelCtlAutoOption.Size = New System.Drawing.Size(70, 26)
        Me.PipeVelCtlAutoOption.TabIndex = 1
        Me.PipeVelCtlAutoOption.TabStop = True
        Me.PipeVelCtlAutoOption.Tag = ""
        Me.PipeVelCtlAutoOption.Text = "オート"
        Me.PipeVelCtlAutoOption.UseVisualStyleBackColor = False
        '
        'PipeVelCtlManualOption
        '
        Me.PipeVelCtlManualOption.AutoSize = True
        Me.PipeVelCtlManualOption.BackColor = System.Drawing.Color.Transparent
        Me.PipeVelCtlManualOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.PipeVelCtlManualOption.Enabled = False
        Me.PipeVelCtlManualOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PipeVelCtlManualOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PipeVelCtlManualOption.Location = New System.Drawing.Point(110, 24)
        Me.PipeVelCtlManualOption.Name = "PipeVelCtlManualOption"
        Me.PipeVelCtlManualOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PipeVelCtlManualOption.Size = New System.Drawing.Size(82, 26)
        Me.PipeVelCtlManualOption.TabIndex = 2
        Me.PipeVelCtlManualOption.TabStop = True
        Me.PipeVelCtlManualOption.Tag = ""
        Me.PipeVelCtlManualOption.Text = "ﾏﾆｭｱﾙ"
        Me.PipeVelCtlManualOption.UseVisualStyleBackColor = False
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.Color.Transparent
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
        Me._Label1_2.Location = New System.Drawing.Point(321, 25)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(73, 17)
        Me._Label1_2.TabIndex = 4
        Me._Label1_2.Tag = "1"
        Me._Label1_2.Text = "[m/s]"
        '
        'Frame14
        '
        Me.Frame14.BackColor = System.Drawing.Color.Transparent
        Me.Frame14.Controls.Add(Me.RepeatPRFCheck)
        Me.Frame14.Controls.Add(Me.RepeatPRFInput)
        Me.Frame14.Font = New System.Drawing.Font("Tahoma", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame14.Location = New System.Drawing.Point(120, 416)
        Me.Frame14.Name = "Frame14"
        Me.Frame14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame14.Size = New System.Drawing.Size(402, 49)
        Me.Frame14.TabIndex = 8
        Me.Frame14.TabStop = False
        '
        'RepeatPRFCheck
        '
        Me.RepeatPRFCheck.AutoSize = True
        Me.RepeatPRFCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RepeatPRFCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.RepeatPRFCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepeatPRFCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RepeatPRFCheck.Location = New System.Drawing.Point(15, 0)
        Me.RepeatPRFCheck.Name = "RepeatPRFCheck"
        Me.RepeatPRFCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RepeatPRFCheck.Size = New System.Drawing.Size(101, 26)
        Me.RepeatPRFCheck.TabIndex = 0
        Me.RepeatPRFCheck.Tag = ""
        Me.RepeatPRFCheck.Text = "取込回数"
        Me.RepeatPRFCheck.UseVisualStyleBackColor = False
        '
        'RepeatPRFInput
        '
        Me.RepeatPRFInput.Enabled = False
        Me.RepeatPRFInput.Increment = New Decimal(New Integer() {4, 0, 0, 0})
        Me.RepeatPRFInput.Location = New System.Drawing.Point(236, 17)
        Me.RepeatPRFInput.Maximum = New Decimal(New Integer() {512, 0, 0, 0})
        Me.RepeatPRFInput.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.RepeatPRFInput.Name = "RepeatPRFInput"
        Me.RepeatPRFInput.Size = New System.Drawing.Size(83, 29)
        Me.RepeatPRFInput.TabIndex = 1
        Me.RepeatPRFInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.RepeatPRFInput.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Frame21
        '
        Me.Frame21.BackColor = System.Drawing.Color.Transparent
        Me.Frame21.Controls.Add(Me.chkSensorMode)
        Me.Frame21.Controls.Add(Me.cmbSensorMode)
        Me.Frame21.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame21.Location = New System.Drawing.Point(120, 471)
        Me.Frame21.Name = "Frame21"
        Me.Frame21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame21.Size = New System.Drawing.Size(402, 50)
        Me.Frame21.TabIndex = 9
        Me.Frame21.TabStop = False
        '
        'chkSensorMode
        '
        Me.chkSensorMode.AutoSize = True
        Me.chkSensorMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkSensorMode.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSensorMode.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSensorMode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSensorMode.Location = New System.Drawing.Point(15, 0)
        Me.chkSensorMode.Name = "chkSensorMode"
        Me.chkSensorMode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSensorMode.Size = New System.Drawing.Size(129, 27)
        Me.chkSensorMode.TabIndex = 0
        Me.chkSensorMode.Tag = ""
        Me.chkSensorMode.Text = "センサの接続"
        Me.chkSensorMode.UseVisualStyleBackColor = False
        '
        'cmbSensorMode
        '
        Me.cmbSensorMode.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSensorMode.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbSensorMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSensorMode.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSensorMode.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSensorMode.Location = New System.Drawing.Point(236, 20)
        Me.cmbSensorMode.Name = "cmbSensorMode"
        Me.cmbSensorMode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbSensorMode.Size = New System.Drawing.Size(149, 31)
        Me.cmbSensorMode.TabIndex = 1
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me.WedgeVelCheck)
        Me.Frame1.Controls.Add(Me.WedgeVelInput)
        Me.Frame1.Controls.Add(Me.WedgeVelCtlManualOption)
        Me.Frame1.Controls.Add(Me.WedgeVelCtlAutoOption)
        Me.Frame1.Controls.Add(Me._Label1_0)
        Me.Frame1.Font = New System.Drawing.Font("Tahoma", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(120, 23)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(402, 50)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        '
        'WedgeVelCheck
        '
        Me.WedgeVelCheck.AutoSize = True
        Me.WedgeVelCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.WedgeVelCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.WedgeVelCheck.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WedgeVelCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WedgeVelCheck.Location = New System.Drawing.Point(15, 0)
        Me.WedgeVelCheck.Name = "WedgeVelCheck"
        Me.WedgeVelCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WedgeVelCheck.Size = New System.Drawing.Size(105, 26)
        Me.WedgeVelCheck.TabIndex = 0
        Me.WedgeVelCheck.Tag = ""
        Me.WedgeVelCheck.Text = "クサビ音速"
        Me.WedgeVelCheck.UseVisualStyleBackColor = False
        '
        'WedgeVelInput
        '
        Me.WedgeVelInput.AcceptsReturn = True
        Me.WedgeVelInput.BackColor = System.Drawing.SystemColors.Window
        Me.WedgeVelInput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.WedgeVelInput.Enabled = False
        Me.WedgeVelInput.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WedgeVelInput.ForeColor = System.Drawing.SystemColors.WindowText
        Me.WedgeVelInput.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.WedgeVelInput.Location = New System.Drawing.Point(236, 21)
        Me.WedgeVelInput.MaxLength = 0
        Me.WedgeVelInput.Name = "WedgeVelInput"
        Me.WedgeVelInput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WedgeVelInput.Size = New System.Drawing.Size(83, 35)
        Me.WedgeVelInput.TabIndex = 3
        Me.WedgeVelInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WedgeVelCtlManualOption
        '
        Me.WedgeVelCtlManualOption.AutoSize = True
        Me.WedgeVelCtlManualOption.BackColor = System.Drawing.Color.Transparent
        Me.WedgeVelCtlManualOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.WedgeVelCtlManualOption.Enabled = False
        Me.WedgeVelCtlManualOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WedgeVelCtlManualOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WedgeVelCtlManualOption.Location = New System.Drawing.Point(110, 24)
        Me.WedgeVelCtlManualOption.Name = "WedgeVelCtlManualOption"
        Me.WedgeVelCtlManualOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WedgeVelCtlManualOption.Size = New System.Drawing.Size(82, 26)
        Me.WedgeVelCtlManualOption.TabIndex = 2
        Me.WedgeVelCtlManualOption.TabStop = True
        Me.WedgeVelCtlManualOption.Tag = ""
        Me.WedgeVelCtlManualOption.Text = "ﾏﾆｭｱﾙ"
        Me.WedgeVelCtlManualOption.UseVisualStyleBackColor = False
        '
        'WedgeVelCtlAutoOption
        '
        Me.WedgeVelCtlAutoOption.AutoSize = True
        Me.WedgeVelCtlAutoOption.BackColor = System.Drawing.Color.Transparent
        Me.WedgeVelCtlAutoOption.Checked = True
        Me.WedgeVelCtlAutoOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.WedgeVelCtlAutoOption.Enabled = False
        Me.WedgeVelCtlAutoOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WedgeVelCtlAutoOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WedgeVelCtlAutoOption.Location = New System.Drawing.Point(8, 24)
        Me.WedgeVelCtlAutoOption.Name = "WedgeVelCtlAutoOption"
        Me.WedgeVelCtlAutoOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WedgeVelCtlAutoOption.Size = New System.Drawing.Size(70, 26)
        Me.WedgeVelCtlAutoOption.TabIndex = 1
        Me.WedgeVelCtlAutoOption.TabStop = True
        Me.WedgeVelCtlAutoOption.Tag = ""
        Me.WedgeVelCtlAutoOption.Text = "オート"
        Me.WedgeVelCtlAutoOption.UseVisualStyleBackColor = False
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.Color.Transparent
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
        Me._Label1_0.Location = New System.Drawing.Point(321, 25)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(72, 17)
        Me._Label1_0.TabIndex = 4
        Me._Label1_0.Tag = "1"
        Me._Label1_0.Text = "[m/s]"
        '
        '_Frame8_10
        '
        Me._Frame8_10.BackColor = System.Drawing.Color.Transparent
        Me._Frame8_10.Controls.Add(Me.lblFluidTempUnit)
        Me._Frame8_10.Controls.Add(Me.chkFluidTemp)
        Me._Frame8_10.Controls.Add(Me.txtFluidTemp)
        Me._Frame8_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.SetIndex(Me._Frame8_10, CType(10, Short))
        Me._Frame8_10.Location = New System.Drawing.Point(540, 416)
        Me._Frame8_10.Name = "_Frame8_10"
        Me._Frame8_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_10.Size = New System.Drawing.Size(366, 49)
        Me._Frame8_10.TabIndex = 16
        Me._Frame8_10.TabStop = False
        '
        'lblFluidTempUnit
        '
        Me.lblFluidTempUnit.AutoSize = True
        Me.lblFluidTempUnit.Location = New System.Drawing.Point(298, 24)
        Me.lblFluidTempUnit.Name = "lblFluidTempUnit"
        Me.lblFluidTempUnit.Size = New System.Drawing.Size(39, 22)
        Me.lblFluidTempUnit.TabIndex = 2
        Me.lblFluidTempUnit.Tag = "1"
        Me.lblFluidTempUnit.Text = "[℃]"
        '
        'chkFluidTemp
        '
        Me.chkFluidTemp.AutoSize = True
        Me.chkFluidTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkFluidTemp.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkFluidTemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkFluidTemp.Location = New System.Drawing.Point(16, 0)
        Me.chkFluidTemp.Name = "chkFluidTemp"
        Me.chkFluidTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkFluidTemp.Size = New System.Drawing.Size(101, 26)
        Me.chkFluidTemp.TabIndex = 0
        Me.chkFluidTemp.Tag = ""
        Me.chkFluidTemp.Text = "流体温度"
        Me.chkFluidTemp.UseVisualStyleBackColor = False
        '
        'txtFluidTemp
        '
        Me.txtFluidTemp.AcceptsReturn = True
        Me.txtFluidTemp.BackColor = System.Drawing.SystemColors.Window
        Me.txtFluidTemp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFluidTemp.Enabled = False
        Me.txtFluidTemp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFluidTemp.Location = New System.Drawing.Point(174, 20)
        Me.txtFluidTemp.MaxLength = 0
        Me.txtFluidTemp.Name = "txtFluidTemp"
        Me.txtFluidTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFluidTemp.Size = New System.Drawing.Size(118, 35)
        Me.txtFluidTemp.TabIndex = 1
        Me.txtFluidTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Frame16
        '
        Me.Frame16.BackColor = System.Drawing.Color.Transparent
        Me.Frame16.Controls.Add(Me.chkSensorKind)
        Me.Frame16.Controls.Add(Me.CmbSensorKind)
        Me.Frame16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame16.Location = New System.Drawing.Point(540, 471)
        Me.Frame16.Name = "Frame16"
        Me.Frame16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame16.Size = New System.Drawing.Size(366, 50)
        Me.Frame16.TabIndex = 17
        Me.Frame16.TabStop = False
        '
        'chkSensorKind
        '
        Me.chkSensorKind.AutoSize = True
        Me.chkSensorKind.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkSensorKind.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSensorKind.Font = New System.Drawing.Font("Lucida Sans Unicode", 14.25!)
        Me.chkSensorKind.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSensorKind.Location = New System.Drawing.Point(16, 0)
        Me.chkSensorKind.Name = "chkSensorKind"
        Me.chkSensorKind.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSensorKind.Size = New System.Drawing.Size(103, 27)
        Me.chkSensorKind.TabIndex = 0
        Me.chkSensorKind.Tag = ""
        Me.chkSensorKind.Text = "ｾﾝｻ種類"
        Me.chkSensorKind.UseVisualStyleBackColor = False
        '
        'CmbSensorKind
        '
        Me.CmbSensorKind.BackColor = System.Drawing.SystemColors.Window
        Me.CmbSensorKind.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbSensorKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSensorKind.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbSensorKind.Location = New System.Drawing.Point(174, 22)
        Me.CmbSensorKind.Name = "CmbSensorKind"
        Me.CmbSensorKind.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmbSensorKind.Size = New System.Drawing.Size(161, 30)
        Me.CmbSensorKind.TabIndex = 1
        '
        '_SSTab1_TabPage1
        '
        Me._SSTab1_TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._SSTab1_TabPage1.Controls.Add(Me.C1Chart1)
        Me._SSTab1_TabPage1.Controls.Add(Me.CmdGraphSet)
        Me._SSTab1_TabPage1.Controls.Add(Me.Frame19)
        Me._SSTab1_TabPage1.Controls.Add(Me.fraSyunji)
        Me._SSTab1_TabPage1.Controls.Add(Me.chkOffset)
        Me._SSTab1_TabPage1.Controls.Add(Me.fraDemo)
        Me._SSTab1_TabPage1.Controls.Add(Me.RAS)
        Me._SSTab1_TabPage1.Controls.Add(Me.Frame20)
        Me._SSTab1_TabPage1.Controls.Add(Me.Frame18)
        Me._SSTab1_TabPage1.Controls.Add(Me.VProfileSaveButton)
        Me._SSTab1_TabPage1.Controls.Add(Me.VProfileStartButton)
        Me._SSTab1_TabPage1.Controls.Add(Me.VProfileStopButton)
        Me._SSTab1_TabPage1.Controls.Add(Me.lblRAS)
        Me._SSTab1_TabPage1.Location = New System.Drawing.Point(4, 29)
        Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
        Me._SSTab1_TabPage1.Size = New System.Drawing.Size(924, 642)
        Me._SSTab1_TabPage1.TabIndex = 1
        Me._SSTab1_TabPage1.Text = "流速分布"
        '
        'C1Chart1
        '
        Me.C1Chart1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.C1Chart1.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!)
        Me.C1Chart1.Location = New System.Drawing.Point(8, 169)
        Me.C1Chart1.Name = "C1Chart1"
        Me.C1Chart1.PropBag = resources.GetString("C1Chart1.PropBag")
        Me.C1Chart1.Size = New System.Drawing.Size(902, 477)
        Me.C1Chart1.TabIndex = 10
        '
        'CmdGraphSet
        '
        Me.CmdGraphSet.BackColor = System.Drawing.SystemColors.Control
        Me.CmdGraphSet.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdGraphSet.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdGraphSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdGraphSet.Location = New System.Drawing.Point(355, 15)
        Me.CmdGraphSet.Name = "CmdGraphSet"
        Me.CmdGraphSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdGraphSet.Size = New System.Drawing.Size(160, 45)
        Me.CmdGraphSet.TabIndex = 3
        Me.CmdGraphSet.Tag = "E"
        Me.CmdGraphSet.Text = "グラフ表示設定"
        Me.CmdGraphSet.UseVisualStyleBackColor = True
        '
        'Frame19
        '
        Me.Frame19.BackColor = System.Drawing.SystemColors.Control
        Me.Frame19.Controls.Add(Me.DispdataFlowOption)
        Me.Frame19.Controls.Add(Me.DispdataPowerOption)
        Me.Frame19.Controls.Add(Me.DispdataSTDOption)
        Me.Frame19.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame19.Location = New System.Drawing.Point(752, 136)
        Me.Frame19.Name = "Frame19"
        Me.Frame19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame19.Size = New System.Drawing.Size(31, 61)
        Me.Frame19.TabIndex = 142
        Me.Frame19.TabStop = False
        Me.Frame19.Text = "種類"
        Me.Frame19.Visible = False
        '
        'DispdataFlowOption
        '
        Me.DispdataFlowOption.BackColor = System.Drawing.SystemColors.Control
        Me.DispdataFlowOption.Checked = True
        Me.DispdataFlowOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.DispdataFlowOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DispdataFlowOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DispdataFlowOption.Location = New System.Drawing.Point(32, 24)
        Me.DispdataFlowOption.Name = "DispdataFlowOption"
        Me.DispdataFlowOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DispdataFlowOption.Size = New System.Drawing.Size(121, 25)
        Me.DispdataFlowOption.TabIndex = 145
        Me.DispdataFlowOption.TabStop = True
        Me.DispdataFlowOption.Text = "流速分布"
        Me.DispdataFlowOption.UseVisualStyleBackColor = False
        '
        'DispdataPowerOption
        '
        Me.DispdataPowerOption.BackColor = System.Drawing.SystemColors.Control
        Me.DispdataPowerOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.DispdataPowerOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DispdataPowerOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DispdataPowerOption.Location = New System.Drawing.Point(312, 24)
        Me.DispdataPowerOption.Name = "DispdataPowerOption"
        Me.DispdataPowerOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DispdataPowerOption.Size = New System.Drawing.Size(113, 25)
        Me.DispdataPowerOption.TabIndex = 144
        Me.DispdataPowerOption.TabStop = True
        Me.DispdataPowerOption.Text = "パワー"
        Me.DispdataPowerOption.UseVisualStyleBackColor = False
        '
        'DispdataSTDOption
        '
        Me.DispdataSTDOption.BackColor = System.Drawing.SystemColors.Control
        Me.DispdataSTDOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.DispdataSTDOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DispdataSTDOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DispdataSTDOption.Location = New System.Drawing.Point(168, 24)
        Me.DispdataSTDOption.Name = "DispdataSTDOption"
        Me.DispdataSTDOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DispdataSTDOption.Size = New System.Drawing.Size(129, 25)
        Me.DispdataSTDOption.TabIndex = 143
        Me.DispdataSTDOption.TabStop = True
        Me.DispdataSTDOption.Text = "標準偏差"
        Me.DispdataSTDOption.UseVisualStyleBackColor = False
        '
        'fraSyunji
        '
        Me.fraSyunji.BackColor = System.Drawing.Color.Transparent
        Me.fraSyunji.Controls.Add(Me.txtRyuryo_Disp)
        Me.fraSyunji.Controls.Add(Me._optSyunji_1)
        Me.fraSyunji.Controls.Add(Me._optSyunji_0)
        Me.fraSyunji.Controls.Add(Me.lblUnit_Data)
        Me.fraSyunji.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraSyunji.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraSyunji.Location = New System.Drawing.Point(396, 68)
        Me.fraSyunji.Name = "fraSyunji"
        Me.fraSyunji.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraSyunji.Size = New System.Drawing.Size(413, 66)
        Me.fraSyunji.TabIndex = 8
        Me.fraSyunji.TabStop = False
        Me.fraSyunji.Text = "瞬時"
        '
        'txtRyuryo_Disp
        '
        Me.txtRyuryo_Disp.AcceptsReturn = True
        Me.txtRyuryo_Disp.BackColor = System.Drawing.SystemColors.Window
        Me.txtRyuryo_Disp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRyuryo_Disp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRyuryo_Disp.Location = New System.Drawing.Point(256, 30)
        Me.txtRyuryo_Disp.MaxLength = 0
        Me.txtRyuryo_Disp.Name = "txtRyuryo_Disp"
        Me.txtRyuryo_Disp.ReadOnly = True
        Me.txtRyuryo_Disp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRyuryo_Disp.Size = New System.Drawing.Size(91, 32)
        Me.txtRyuryo_Disp.TabIndex = 2
        Me.txtRyuryo_Disp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_optSyunji_1
        '
        Me._optSyunji_1.AutoSize = True
        Me._optSyunji_1.BackColor = System.Drawing.Color.Transparent
        Me._optSyunji_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSyunji_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optSyunji_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSyunji.SetIndex(Me._optSyunji_1, CType(1, Short))
        Me._optSyunji_1.Location = New System.Drawing.Point(138, 30)
        Me._optSyunji_1.Name = "_optSyunji_1"
        Me._optSyunji_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSyunji_1.Size = New System.Drawing.Size(49, 19)
        Me._optSyunji_1.TabIndex = 1
        Me._optSyunji_1.TabStop = True
        Me._optSyunji_1.Text = "流速"
        Me._optSyunji_1.UseVisualStyleBackColor = False
        '
        '_optSyunji_0
        '
        Me._optSyunji_0.AutoSize = True
        Me._optSyunji_0.BackColor = System.Drawing.Color.Transparent
        Me._optSyunji_0.Checked = True
        Me._optSyunji_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optSyunji_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optSyunji_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSyunji.SetIndex(Me._optSyunji_0, CType(0, Short))
        Me._optSyunji_0.Location = New System.Drawing.Point(15, 30)
        Me._optSyunji_0.Name = "_optSyunji_0"
        Me._optSyunji_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optSyunji_0.Size = New System.Drawing.Size(49, 19)
        Me._optSyunji_0.TabIndex = 0
        Me._optSyunji_0.TabStop = True
        Me._optSyunji_0.Text = "流量"
        Me._optSyunji_0.UseVisualStyleBackColor = False
        '
        'lblUnit_Data
        '
        Me.lblUnit_Data.AutoSize = True
        Me.lblUnit_Data.BackColor = System.Drawing.Color.Transparent
        Me.lblUnit_Data.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUnit_Data.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnit_Data.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnit_Data.Location = New System.Drawing.Point(353, 35)
        Me.lblUnit_Data.Name = "lblUnit_Data"
        Me.lblUnit_Data.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUnit_Data.Size = New System.Drawing.Size(34, 15)
        Me.lblUnit_Data.TabIndex = 3
        Me.lblUnit_Data.Tag = "2"
        Me.lblUnit_Data.Text = "[m/s]"
        '
        'chkOffset
        '
        Me.chkOffset.AutoSize = True
        Me.chkOffset.BackColor = System.Drawing.Color.Transparent
        Me.chkOffset.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkOffset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOffset.Location = New System.Drawing.Point(12, 137)
        Me.chkOffset.Name = "chkOffset"
        Me.chkOffset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkOffset.Size = New System.Drawing.Size(129, 26)
        Me.chkOffset.TabIndex = 9
        Me.chkOffset.Text = "オフセット演算"
        Me.chkOffset.UseVisualStyleBackColor = False
        '
        'fraDemo
        '
        Me.fraDemo.BackColor = System.Drawing.Color.Transparent
        Me.fraDemo.Controls.Add(Me.cmdDemo)
        Me.fraDemo.Controls.Add(Me.chkDemo_Sel)
        Me.fraDemo.Controls.Add(Me.chkDemo)
        Me.fraDemo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraDemo.Location = New System.Drawing.Point(12, 64)
        Me.fraDemo.Name = "fraDemo"
        Me.fraDemo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraDemo.Size = New System.Drawing.Size(236, 70)
        Me.fraDemo.TabIndex = 6
        Me.fraDemo.TabStop = False
        '
        'cmdDemo
        '
        Me.cmdDemo.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDemo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDemo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDemo.Location = New System.Drawing.Point(16, 29)
        Me.cmdDemo.Name = "cmdDemo"
        Me.cmdDemo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDemo.Size = New System.Drawing.Size(105, 30)
        Me.cmdDemo.TabIndex = 1
        Me.cmdDemo.Text = "ﾌｧｲﾙ"
        Me.cmdDemo.UseVisualStyleBackColor = True
        '
        'chkDemo_Sel
        '
        Me.chkDemo_Sel.AutoSize = True
        Me.chkDemo_Sel.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkDemo_Sel.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDemo_Sel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDemo_Sel.Location = New System.Drawing.Point(16, 0)
        Me.chkDemo_Sel.Name = "chkDemo_Sel"
        Me.chkDemo_Sel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDemo_Sel.Size = New System.Drawing.Size(92, 26)
        Me.chkDemo_Sel.TabIndex = 0
        Me.chkDemo_Sel.Text = "ﾃﾞﾓ機能"
        Me.chkDemo_Sel.UseVisualStyleBackColor = False
        '
        'chkDemo
        '
        Me.chkDemo.BackColor = System.Drawing.Color.Transparent
        Me.chkDemo.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDemo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDemo.Location = New System.Drawing.Point(139, 32)
        Me.chkDemo.Name = "chkDemo"
        Me.chkDemo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDemo.Size = New System.Drawing.Size(97, 25)
        Me.chkDemo.TabIndex = 2
        Me.chkDemo.Text = "繰返し"
        Me.chkDemo.UseVisualStyleBackColor = False
        '
        'RAS
        '
        Me.RAS.AcceptsReturn = True
        Me.RAS.BackColor = System.Drawing.SystemColors.Window
        Me.RAS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.RAS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RAS.Location = New System.Drawing.Point(621, 22)
        Me.RAS.MaxLength = 0
        Me.RAS.Name = "RAS"
        Me.RAS.ReadOnly = True
        Me.RAS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RAS.Size = New System.Drawing.Size(289, 35)
        Me.RAS.TabIndex = 5
        Me.RAS.TabStop = False
        '
        'Frame20
        '
        Me.Frame20.BackColor = System.Drawing.SystemColors.Control
        Me.Frame20.Controls.Add(Me.VProfileAverageCountText)
        Me.Frame20.Controls.Add(Me.VProfileSpotCountCombo)
        Me.Frame20.Controls.Add(Me.VProfileSpotOption)
        Me.Frame20.Controls.Add(Me.VProfileAverageOption)
        Me.Frame20.Controls.Add(Me._Label2_3)
        Me.Frame20.Controls.Add(Me._Label2_1)
        Me.Frame20.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame20.Location = New System.Drawing.Point(799, 136)
        Me.Frame20.Name = "Frame20"
        Me.Frame20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame20.Size = New System.Drawing.Size(33, 65)
        Me.Frame20.TabIndex = 109
        Me.Frame20.TabStop = False
        Me.Frame20.Text = "収集"
        Me.Frame20.Visible = False
        '
        'VProfileAverageCountText
        '
        Me.VProfileAverageCountText.AcceptsReturn = True
        Me.VProfileAverageCountText.BackColor = System.Drawing.SystemColors.Window
        Me.VProfileAverageCountText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VProfileAverageCountText.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VProfileAverageCountText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VProfileAverageCountText.Location = New System.Drawing.Point(328, 24)
        Me.VProfileAverageCountText.MaxLength = 0
        Me.VProfileAverageCountText.Name = "VProfileAverageCountText"
        Me.VProfileAverageCountText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VProfileAverageCountText.Size = New System.Drawing.Size(57, 35)
        Me.VProfileAverageCountText.TabIndex = 67
        Me.VProfileAverageCountText.Text = "1000"
        Me.VProfileAverageCountText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.VProfileSpotCountCombo.TabIndex = 111
        Me.VProfileSpotCountCombo.TabStop = False
        Me.VProfileSpotCountCombo.Text = "1"
        Me.VProfileSpotCountCombo.Visible = False
        '
        'VProfileSpotOption
        '
        Me.VProfileSpotOption.BackColor = System.Drawing.SystemColors.Control
        Me.VProfileSpotOption.Checked = True
        Me.VProfileSpotOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.VProfileSpotOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VProfileSpotOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VProfileSpotOption.Location = New System.Drawing.Point(32, 24)
        Me.VProfileSpotOption.Name = "VProfileSpotOption"
        Me.VProfileSpotOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VProfileSpotOption.Size = New System.Drawing.Size(105, 25)
        Me.VProfileSpotOption.TabIndex = 65
        Me.VProfileSpotOption.TabStop = True
        Me.VProfileSpotOption.Text = "瞬時"
        Me.VProfileSpotOption.UseVisualStyleBackColor = False
        '
        'VProfileAverageOption
        '
        Me.VProfileAverageOption.BackColor = System.Drawing.SystemColors.Control
        Me.VProfileAverageOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.VProfileAverageOption.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VProfileAverageOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VProfileAverageOption.Location = New System.Drawing.Point(168, 24)
        Me.VProfileAverageOption.Name = "VProfileAverageOption"
        Me.VProfileAverageOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VProfileAverageOption.Size = New System.Drawing.Size(153, 25)
        Me.VProfileAverageOption.TabIndex = 66
        Me.VProfileAverageOption.TabStop = True
        Me.VProfileAverageOption.Text = "移動平均"
        Me.VProfileAverageOption.UseVisualStyleBackColor = False
        '
        '_Label2_3
        '
        Me._Label2_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_3, CType(3, Short))
        Me._Label2_3.Location = New System.Drawing.Point(392, 32)
        Me._Label2_3.Name = "_Label2_3"
        Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3.Size = New System.Drawing.Size(33, 19)
        Me._Label2_3.TabIndex = 113
        Me._Label2_3.Text = "回"
        '
        '_Label2_1
        '
        Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_1, CType(1, Short))
        Me._Label2_1.Location = New System.Drawing.Point(112, 32)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(49, 21)
        Me._Label2_1.TabIndex = 110
        Me._Label2_1.Text = "回"
        Me._Label2_1.Visible = False
        '
        'Frame18
        '
        Me.Frame18.BackColor = System.Drawing.Color.Transparent
        Me.Frame18.Controls.Add(Me.DispCycleText)
        Me.Frame18.Controls.Add(Me._Label2_0)
        Me.Frame18.Enabled = False
        Me.Frame18.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame18.Location = New System.Drawing.Point(254, 66)
        Me.Frame18.Name = "Frame18"
        Me.Frame18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame18.Size = New System.Drawing.Size(136, 68)
        Me.Frame18.TabIndex = 7
        Me.Frame18.TabStop = False
        Me.Frame18.Text = "周期"
        '
        'DispCycleText
        '
        Me.DispCycleText.AcceptsReturn = True
        Me.DispCycleText.BackColor = System.Drawing.SystemColors.Window
        Me.DispCycleText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DispCycleText.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DispCycleText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DispCycleText.Location = New System.Drawing.Point(17, 30)
        Me.DispCycleText.MaxLength = 2
        Me.DispCycleText.Name = "DispCycleText"
        Me.DispCycleText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DispCycleText.Size = New System.Drawing.Size(49, 35)
        Me.DispCycleText.TabIndex = 0
        Me.DispCycleText.Text = "1"
        Me.DispCycleText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label2_0
        '
        Me._Label2_0.AutoSize = True
        Me._Label2_0.BackColor = System.Drawing.Color.Transparent
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.Font = New System.Drawing.Font("Lucida Sans Unicode", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_0, CType(0, Short))
        Me._Label2_0.Location = New System.Drawing.Point(83, 35)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(33, 15)
        Me._Label2_0.TabIndex = 1
        Me._Label2_0.Tag = "1"
        Me._Label2_0.Text = "[sec]"
        '
        'VProfileSaveButton
        '
        Me.VProfileSaveButton.BackColor = System.Drawing.SystemColors.Control
        Me.VProfileSaveButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.VProfileSaveButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VProfileSaveButton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.VProfileSaveButton.Location = New System.Drawing.Point(224, 15)
        Me.VProfileSaveButton.Name = "VProfileSaveButton"
        Me.VProfileSaveButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VProfileSaveButton.Size = New System.Drawing.Size(125, 45)
        Me.VProfileSaveButton.TabIndex = 2
        Me.VProfileSaveButton.Text = "CSV保存"
        Me.VProfileSaveButton.UseVisualStyleBackColor = True
        '
        'VProfileStartButton
        '
        Me.VProfileStartButton.BackColor = System.Drawing.SystemColors.Control
        Me.VProfileStartButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.VProfileStartButton.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VProfileStartButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VProfileStartButton.Image = CType(resources.GetObject("VProfileStartButton.Image"), System.Drawing.Image)
        Me.VProfileStartButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.VProfileStartButton.Location = New System.Drawing.Point(12, 15)
        Me.VProfileStartButton.Name = "VProfileStartButton"
        Me.VProfileStartButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VProfileStartButton.Size = New System.Drawing.Size(100, 45)
        Me.VProfileStartButton.TabIndex = 0
        Me.VProfileStartButton.Text = "開始"
        Me.VProfileStartButton.UseVisualStyleBackColor = True
        '
        'VProfileStopButton
        '
        Me.VProfileStopButton.BackColor = System.Drawing.SystemColors.Control
        Me.VProfileStopButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.VProfileStopButton.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VProfileStopButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VProfileStopButton.Image = CType(resources.GetObject("VProfileStopButton.Image"), System.Drawing.Image)
        Me.VProfileStopButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.VProfileStopButton.Location = New System.Drawing.Point(118, 15)
        Me.VProfileStopButton.Name = "VProfileStopButton"
        Me.VProfileStopButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VProfileStopButton.Size = New System.Drawing.Size(100, 45)
        Me.VProfileStopButton.TabIndex = 1
        Me.VProfileStopButton.Text = "停止"
        Me.VProfileStopButton.UseVisualStyleBackColor = True
        '
        'lblRAS
        '
        Me.lblRAS.BackColor = System.Drawing.Color.Transparent
        Me.lblRAS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRAS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRAS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRAS.Location = New System.Drawing.Point(531, 25)
        Me.lblRAS.Name = "lblRAS"
        Me.lblRAS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRAS.Size = New System.Drawing.Size(84, 54)
        Me.lblRAS.TabIndex = 4
        Me.lblRAS.Text = "RAS"
        '
        '_SSTab1_TabPage2
        '
        Me._SSTab1_TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._SSTab1_TabPage2.Controls.Add(Me.DataGridView1)
        Me._SSTab1_TabPage2.Controls.Add(Me.SaveInfButton)
        Me._SSTab1_TabPage2.Controls.Add(Me.ReadInfButton)
        Me._SSTab1_TabPage2.Location = New System.Drawing.Point(4, 29)
        Me._SSTab1_TabPage2.Name = "_SSTab1_TabPage2"
        Me._SSTab1_TabPage2.Size = New System.Drawing.Size(924, 642)
        Me._SSTab1_TabPage2.TabIndex = 2
        Me._SSTab1_TabPage2.Text = "稼動情報"
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.DataGridView1.Location = New System.Drawing.Point(138, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 19
        Me.DataGridView1.RowTemplate.ReadOnly = True
        Me.DataGridView1.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView1.Size = New System.Drawing.Size(502, 636)
        Me.DataGridView1.TabIndex = 0
        '
        'Column1
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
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
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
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
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 150
        '
        'SaveInfButton
        '
        Me.SaveInfButton.BackColor = System.Drawing.SystemColors.Control
        Me.SaveInfButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.SaveInfButton.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveInfButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SaveInfButton.Image = CType(resources.GetObject("SaveInfButton.Image"), System.Drawing.Image)
        Me.SaveInfButton.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SaveInfButton.Location = New System.Drawing.Point(12, 121)
        Me.SaveInfButton.Name = "SaveInfButton"
        Me.SaveInfButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SaveInfButton.Size = New System.Drawing.Size(90, 85)
        Me.SaveInfButton.TabIndex = 2
        Me.SaveInfButton.Tag = "E"
        Me.SaveInfButton.Text = "CSV保存"
        Me.SaveInfButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SaveInfButton.UseVisualStyleBackColor = True
        '
        'ReadInfButton
        '
        Me.ReadInfButton.BackColor = System.Drawing.SystemColors.Control
        Me.ReadInfButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReadInfButton.Font = New System.Drawing.Font("Lucida Sans Unicode", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ReadInfButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReadInfButton.Image = CType(resources.GetObject("ReadInfButton.Image"), System.Drawing.Image)
        Me.ReadInfButton.Location = New System.Drawing.Point(12, 30)
        Me.ReadInfButton.Name = "ReadInfButton"
        Me.ReadInfButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReadInfButton.Size = New System.Drawing.Size(90, 85)
        Me.ReadInfButton.TabIndex = 1
        Me.ReadInfButton.Tag = "E"
        Me.ReadInfButton.Text = "読込み"
        Me.ReadInfButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ReadInfButton.UseVisualStyleBackColor = True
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
        Me._Combo1_1.TabIndex = 77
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
        Me._Label1_1.TabIndex = 83
        Me._Label1_1.Text = "タイプ"
        '
        'CycleTimer
        '
        Me.CycleTimer.Interval = 1
        '
        'StatusBar2
        '
        Me.StatusBar2.BackColor = System.Drawing.SystemColors.Control
        Me.StatusBar2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar2_Panel1, Me._StatusBar2_Panel3, Me._StatusBar2_Panel4, Me._StatusBar2_Panel5, Me._StatusBar2_Panel6})
        Me.StatusBar2.Location = New System.Drawing.Point(0, 675)
        Me.StatusBar2.Name = "StatusBar2"
        Me.StatusBar2.Size = New System.Drawing.Size(922, 25)
        Me.StatusBar2.SizingGrip = False
        Me.StatusBar2.TabIndex = 0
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
        '_StatusBar2_Panel3
        '
        Me._StatusBar2_Panel3.AutoSize = False
        Me._StatusBar2_Panel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._StatusBar2_Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar2_Panel3.Name = "_StatusBar2_Panel3"
        Me._StatusBar2_Panel3.Size = New System.Drawing.Size(120, 25)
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
        Me._StatusBar2_Panel5.Size = New System.Drawing.Size(84, 25)
        '
        '_StatusBar2_Panel6
        '
        Me._StatusBar2_Panel6.AutoSize = False
        Me._StatusBar2_Panel6.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._StatusBar2_Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar2_Panel6.Name = "_StatusBar2_Panel6"
        Me._StatusBar2_Panel6.Size = New System.Drawing.Size(70, 25)
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'form10
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(922, 700)
        Me.Controls.Add(Me.StatusBar2)
        Me.Controls.Add(Me.SSTab1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(32, 38)
        Me.Name = "form10"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ﾊﾟﾙｽ・ﾄﾞｯﾌﾟﾗｰ計測"
        Me.SSTab1.ResumeLayout(False)
        Me._SSTab1_TabPage0.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame15.ResumeLayout(False)
        Me.Frame15.PerformLayout()
        Me.Frame13.ResumeLayout(False)
        Me.Frame13.PerformLayout()
        CType(Me.EgainInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SgainInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame12.ResumeLayout(False)
        Me.Frame12.PerformLayout()
        Me.Frame11.ResumeLayout(False)
        Me.Frame11.PerformLayout()
        Me.Frame9.ResumeLayout(False)
        Me.Frame9.PerformLayout()
        Me._Frame8_0.ResumeLayout(False)
        Me._Frame8_0.PerformLayout()
        Me.Frame7.ResumeLayout(False)
        Me.Frame7.PerformLayout()
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        Me.Frame10.ResumeLayout(False)
        Me.Frame10.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame14.ResumeLayout(False)
        Me.Frame14.PerformLayout()
        CType(Me.RepeatPRFInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame21.ResumeLayout(False)
        Me.Frame21.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me._Frame8_10.ResumeLayout(False)
        Me._Frame8_10.PerformLayout()
        Me.Frame16.ResumeLayout(False)
        Me.Frame16.PerformLayout()
        Me._SSTab1_TabPage1.ResumeLayout(False)
        Me._SSTab1_TabPage1.PerformLayout()
        CType(Me.C1Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame19.ResumeLayout(False)
        Me.fraSyunji.ResumeLayout(False)
        Me.fraSyunji.PerformLayout()
        Me.fraDemo.ResumeLayout(False)
        Me.fraDemo.PerformLayout()
        Me.Frame20.ResumeLayout(False)
        Me.Frame20.PerformLayout()
        Me.Frame18.ResumeLayout(False)
        Me.Frame18.PerformLayout()
        Me._SSTab1_TabPage2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusBar2.ResumeLayout(False)
        Me.StatusBar2.PerformLayout()
        CType(Me.Combo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Frame8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSyunji, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
#End Region 
End Class
