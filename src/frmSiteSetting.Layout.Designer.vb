Partial Class frmSiteSetting
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSiteSetting))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SSTab1 = New System.Windows.Forms.TabControl
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage
        Me.SaveParameter = New System.Windows.Forms.Button
        Me.ReadParameter = New System.Windows.Forms.Button
        Me.SetParameter = New System.Windows.Forms.Button
        Me.grpSiteSet = New System.Windows.Forms.GroupBox
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CmdDel = New System.Windows.Forms.Button
        Me.CmdAdd = New System.Windows.Forms.Button
        Me.CmdSiteChange = New System.Windows.Forms.Button
        Me.txtSiteName = New System.Windows.Forms.TextBox
        Me.Option32 = New System.Windows.Forms.RadioButton
        Me.Option31 = New System.Windows.Forms.RadioButton
        Me.Option30 = New System.Windows.Forms.RadioButton
        Me.Option29 = New System.Windows.Forms.RadioButton
        Me.Option28 = New System.Windows.Forms.RadioButton
        Me.Option27 = New System.Windows.Forms.RadioButton
        Me.Option26 = New System.Windows.Forms.RadioButton
        Me.Option25 = New System.Windows.Forms.RadioButton
        Me.Option24 = New System.Windows.Forms.RadioButton
        Me.Option23 = New System.Windows.Forms.RadioButton
        Me.Option22 = New System.Windows.Forms.RadioButton
        Me.Option21 = New System.Windows.Forms.RadioButton
        Me.Option20 = New System.Windows.Forms.RadioButton
        Me.Option19 = New System.Windows.Forms.RadioButton
        Me.Option18 = New System.Windows.Forms.RadioButton
        Me.Option17 = New System.Windows.Forms.RadioButton
        Me.Option16 = New System.Windows.Forms.RadioButton
        Me.Option15 = New System.Windows.Forms.RadioButton
        Me.Option14 = New System.Windows.Forms.RadioButton
        Me.Option13 = New System.Windows.Forms.RadioButton
        Me.Option12 = New System.Windows.Forms.RadioButton
        Me.Option11 = New System.Windows.Forms.RadioButton
        Me.Option10 = New System.Windows.Forms.RadioButton
        Me.Option9 = New System.Windows.Forms.RadioButton
        Me.Option8 = New System.Windows.Forms.RadioButton
        Me.Option7 = New System.Windows.Forms.RadioButton
        Me.Option6 = New System.Windows.Forms.RadioButton
        Me.Option5 = New System.Windows.Forms.RadioButton
        Me.Option4 = New System.Windows.Forms.RadioButton
        Me.Option3 = New System.Windows.Forms.RadioButton
        Me.Option2 = New System.Windows.Forms.RadioButton
        Me.Option1 = New System.Windows.Forms.RadioButton
        Me.lbSiteName = New System.Windows.Forms.Label
        Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage
        Me.SaveParameter2 = New System.Windows.Forms.Button
        Me.ReadParameter2 = New System.Windows.Forms.Button
        Me.fraSensor = New System.Windows.Forms.GroupBox
        Me.SENSOR_TYPECombo = New System.Windows.Forms.ComboBox
        Me.SENSOR_TYPE = New System.Windows.Forms.CheckBox
        Me.TRANS_VOLTAGECombo = New System.Windows.Forms.ComboBox
        Me.SENSOR_MOUNTCombo = New System.Windows.Forms.ComboBox
        Me.SENSOR_MOUNT = New System.Windows.Forms.CheckBox
        Me.TRANS_VOLTAGE = New System.Windows.Forms.CheckBox
        Me._Label8_2 = New System.Windows.Forms.Label
        Me.SetParameter2 = New System.Windows.Forms.Button
        Me.txtSiteNum = New System.Windows.Forms.TextBox
        Me.lbSiteNum = New System.Windows.Forms.Label
        Me.chkCheck2 = New System.Windows.Forms.CheckBox
        Me._Frame8_0 = New System.Windows.Forms.GroupBox
        Me.SENSOR_SPACINGCheck2 = New System.Windows.Forms.CheckBox
        Me.SENSOR_SPACINGText2 = New System.Windows.Forms.TextBox
        Me.OUTER_DIAMETERText = New System.Windows.Forms.TextBox
        Me.OUTER_DIAMETER = New System.Windows.Forms.CheckBox
        Me.PIPE_MATERIAL = New System.Windows.Forms.CheckBox
        Me.TRANS_FREQUENCY = New System.Windows.Forms.CheckBox
        Me.PIPE_MATERIALCombo = New System.Windows.Forms.ComboBox
        Me.TRANS_FREQUENCYText = New System.Windows.Forms.TextBox
        Me.LINING_MATERIAL = New System.Windows.Forms.CheckBox
        Me.LINING_MATERIALCombo = New System.Windows.Forms.ComboBox
        Me.LINING_S_V = New System.Windows.Forms.CheckBox
        Me.LINING_S_VText = New System.Windows.Forms.TextBox
        Me.LINING_THICKNESS = New System.Windows.Forms.CheckBox
        Me.LINING_THICKNESSText = New System.Windows.Forms.TextBox
        Me.KIND_OF_FLUID = New System.Windows.Forms.CheckBox
        Me.FLUID_S_V = New System.Windows.Forms.CheckBox
        Me.KIND_OF_FLUIDCombo = New System.Windows.Forms.ComboBox
        Me.FLUID_S_VText = New System.Windows.Forms.TextBox
        Me.VISCOSITY = New System.Windows.Forms.CheckBox
        Me.VISCOSITYText = New System.Windows.Forms.TextBox
        Me.SENSOR_SPACINGText = New System.Windows.Forms.TextBox
        Me.WALL_THICKNESS = New System.Windows.Forms.CheckBox
        Me.WALL_THICKNESSText = New System.Windows.Forms.TextBox
        Me.SENSOR_SPACINGCheck = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me._Label3_0 = New System.Windows.Forms.Label
        Me._Label8_0 = New System.Windows.Forms.Label
        Me._Label12_0 = New System.Windows.Forms.Label
        Me._Label1_0 = New System.Windows.Forms.Label
        Me._Label2_0 = New System.Windows.Forms.Label
        Me._Label5_0 = New System.Windows.Forms.Label
        Me._Label8_1 = New System.Windows.Forms.Label
        Me._Label1_1 = New System.Windows.Forms.Label
        Me._Frame8_3 = New System.Windows.Forms.GroupBox
        Me.CmdBtnClear = New System.Windows.Forms.Button
        Me.CmdBtnAdjust = New System.Windows.Forms.Button
        Me._SSTab1_TabPage2 = New System.Windows.Forms.TabPage
        Me.SaveParameter3 = New System.Windows.Forms.Button
        Me.ReadParameter3 = New System.Windows.Forms.Button
        Me.grpOutControl = New System.Windows.Forms.GroupBox
        Me._Frame8_10 = New System.Windows.Forms.GroupBox
        Me.SPANText = New System.Windows.Forms.TextBox
        Me.SPAN = New System.Windows.Forms.CheckBox
        Me.ZEROText = New System.Windows.Forms.TextBox
        Me.ZERO = New System.Windows.Forms.CheckBox
        Me._Label2_1 = New System.Windows.Forms.Label
        Me._Label2_12 = New System.Windows.Forms.Label
        Me._Frame8_9 = New System.Windows.Forms.GroupBox
        Me.LOW_FLOW_OUTPUT_CUT = New System.Windows.Forms.CheckBox
        Me.LOW_FLOW_OUTPUT_CUTText = New System.Windows.Forms.TextBox
        Me._Label2_9 = New System.Windows.Forms.Label
        Me._Frame8_8 = New System.Windows.Forms.GroupBox
        Me.DAMPINGText = New System.Windows.Forms.TextBox
        Me.DAMPING = New System.Windows.Forms.CheckBox
        Me._Label3_2 = New System.Windows.Forms.Label
        Me.SetParameter3 = New System.Windows.Forms.Button
        Me.txtSiteNum2 = New System.Windows.Forms.TextBox
        Me.lbSiteNum2 = New System.Windows.Forms.Label
        Me.chkCheck3 = New System.Windows.Forms.CheckBox
        Me.grpOutUnit = New System.Windows.Forms.GroupBox
        Me._Frame8_6 = New System.Windows.Forms.GroupBox
        Me.chkNetsuSekisan = New System.Windows.Forms.CheckBox
        Me.cmbNetsuSekisan = New System.Windows.Forms.ComboBox
        Me._Frame8_5 = New System.Windows.Forms.GroupBox
        Me.cmbNetsuRyuryo = New System.Windows.Forms.ComboBox
        Me.chkNetsuRyuryo = New System.Windows.Forms.CheckBox
        Me._Frame8_4 = New System.Windows.Forms.GroupBox
        Me.chkTemp = New System.Windows.Forms.CheckBox
        Me.cmbTemp = New System.Windows.Forms.ComboBox
        Me._Frame8_2 = New System.Windows.Forms.GroupBox
        Me.cmbRyuryoSekisan = New System.Windows.Forms.ComboBox
        Me.chkRyuryoSekisan = New System.Windows.Forms.CheckBox
        Me._Frame8_1 = New System.Windows.Forms.GroupBox
        Me.chkRyuryoUnit = New System.Windows.Forms.CheckBox
        Me.cmbRyuryoUnit = New System.Windows.Forms.ComboBox
        Me.StatusBar2 = New System.Windows.Forms.StatusStrip
        Me._StatusBar2_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me._StatusBar2_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Frame8 = New Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray(Me.components)
        Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label12 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label3 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label5 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label8 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SSTab1.SuspendLayout()
        Me._SSTab1_TabPage0.SuspendLayout()
        Me.grpSiteSet.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._SSTab1_TabPage1.SuspendLayout()
        Me.fraSensor.SuspendLayout()
        Me._Frame8_0.SuspendLayout()
        Me._Frame8_3.SuspendLayout()
        Me._SSTab1_TabPage2.SuspendLayout()
        Me.grpOutControl.SuspendLayout()
        Me._Frame8_10.SuspendLayout()
        Me._Frame8_9.SuspendLayout()
        Me._Frame8_8.SuspendLayout()
        Me.grpOutUnit.SuspendLayout()
        Me._Frame8_6.SuspendLayout()
        Me._Frame8_5.SuspendLayout()
        Me._Frame8_4.SuspendLayout()
        Me._Frame8_2.SuspendLayout()
        Me._Frame8_1.SuspendLayout()
        Me.StatusBar2.SuspendLayout()
        CType(Me.Frame8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage2)
        Me.SSTab1.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(42, 25)
        Me.SSTab1.Location = New System.Drawing.Point(-4, 0)
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.Padding = New System.Drawing.Point(50, 3)
        Me.SSTab1.SelectedIndex = 1
        Me.SSTab1.Size = New System.Drawing.Size(1020, 675)
        Me.SSTab1.TabIndex = 0
        '
        '_SSTab1_TabPage0
        '
        Me._SSTab1_TabPage0.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._SSTab1_TabPage0.Controls.Add(Me.SaveParameter)
        Me._SSTab1_TabPage0.Controls.Add(Me.ReadParameter)
        Me._SSTab1_TabPage0.Controls.Add(Me.SetParameter)
        Me._SSTab1_TabPage0.Controls.Add(Me.grpSiteSet)
        Me._SSTab1_TabPage0.Location = New System.Drawing.Point(4, 29)
        Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
        Me._SSTab1_TabPage0.Size = New System.Drawing.Size(1012, 642)
        Me._SSTab1_TabPage0.TabIndex = 0
        Me._SSTab1_TabPage0.Text = "ｻｲﾄﾒﾓﾘ"
        '
        'SaveParameter
        '
        Me.SaveParameter.BackColor = System.Drawing.SystemColors.Control
        Me.SaveParameter.Image = CType(resources.GetObject("SaveParameter.Image"), System.Drawing.Image)
        Me.SaveParameter.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SaveParameter.Location = New System.Drawing.Point(12, 212)
        Me.SaveParameter.Name = "SaveParameter"
        Me.SaveParameter.Size = New System.Drawing.Size(90, 85)
        Me.SaveParameter.TabIndex = 52
        Me.SaveParameter.Tag = "E"
        Me.SaveParameter.Text = "保存"
        Me.SaveParameter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SaveParameter.UseVisualStyleBackColor = True
        '
        'ReadParameter
        '
        Me.ReadParameter.BackColor = System.Drawing.SystemColors.Control
        Me.ReadParameter.Image = CType(resources.GetObject("ReadParameter.Image"), System.Drawing.Image)
        Me.ReadParameter.Location = New System.Drawing.Point(12, 121)
        Me.ReadParameter.Name = "ReadParameter"
        Me.ReadParameter.Size = New System.Drawing.Size(90, 85)
        Me.ReadParameter.TabIndex = 51
        Me.ReadParameter.Tag = "E"
        Me.ReadParameter.Text = "読込み"
        Me.ReadParameter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ReadParameter.UseVisualStyleBackColor = True
        '
        'SetParameter
        '
        Me.SetParameter.BackColor = System.Drawing.SystemColors.Control
        Me.SetParameter.Image = CType(resources.GetObject("SetParameter.Image"), System.Drawing.Image)
        Me.SetParameter.Location = New System.Drawing.Point(12, 30)
        Me.SetParameter.Name = "SetParameter"
        Me.SetParameter.Size = New System.Drawing.Size(90, 85)
        Me.SetParameter.TabIndex = 50
        Me.SetParameter.Tag = "E"
        Me.SetParameter.Text = "設定"
        Me.SetParameter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SetParameter.UseVisualStyleBackColor = True
        '
        'grpSiteSet
        '
        Me.grpSiteSet.BackColor = System.Drawing.Color.Transparent
        Me.grpSiteSet.Controls.Add(Me.DataGridView2)
        Me.grpSiteSet.Controls.Add(Me.DataGridView1)
        Me.grpSiteSet.Controls.Add(Me.CmdDel)
        Me.grpSiteSet.Controls.Add(Me.CmdAdd)
        Me.grpSiteSet.Controls.Add(Me.CmdSiteChange)
        Me.grpSiteSet.Controls.Add(Me.txtSiteName)
        Me.grpSiteSet.Controls.Add(Me.Option32)
        Me.grpSiteSet.Controls.Add(Me.Option31)
        Me.grpSiteSet.Controls.Add(Me.Option30)
        Me.grpSiteSet.Controls.Add(Me.Option29)
        Me.grpSiteSet.Controls.Add(Me.Option28)
        Me.grpSiteSet.Controls.Add(Me.Option27)
        Me.grpSiteSet.Controls.Add(Me.Option26)
        Me.grpSiteSet.Controls.Add(Me.Option25)
        Me.grpSiteSet.Controls.Add(Me.Option24)
        Me.grpSiteSet.Controls.Add(Me.Option23)
        Me.grpSiteSet.Controls.Add(Me.Option22)
        Me.grpSiteSet.Controls.Add(Me.Option21)
        Me.grpSiteSet.Controls.Add(Me.Option20)
        Me.grpSiteSet.Controls.Add(Me.Option19)
        Me.grpSiteSet.Controls.Add(Me.Option18)
        Me.grpSiteSet.Controls.Add(Me.Option17)
        Me.grpSiteSet.Controls.Add(Me.Option16)
        Me.grpSiteSet.Controls.Add(Me.Option15)
        Me.grpSiteSet.Controls.Add(Me.Option14)
        Me.grpSiteSet.Controls.Add(Me.Option13)
        Me.grpSiteSet.Controls.Add(Me.Option12)
        Me.grpSiteSet.Controls.Add(Me.Option11)
        Me.grpSiteSet.Controls.Add(Me.Option10)
        Me.grpSiteSet.Controls.Add(Me.Option9)
        Me.grpSiteSet.Controls.Add(Me.Option8)
        Me.grpSiteSet.Controls.Add(Me.Option7)
        Me.grpSiteSet.Controls.Add(Me.Option6)
        Me.grpSiteSet.Controls.Add(Me.Option5)
        Me.grpSiteSet.Controls.Add(Me.Option4)
        Me.grpSiteSet.Controls.Add(Me.Option3)
        Me.grpSiteSet.Controls.Add(Me.Option2)
        Me.grpSiteSet.Controls.Add(Me.Option1)
        Me.grpSiteSet.Controls.Add(Me.lbSiteName)
        Me.grpSiteSet.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSiteSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpSiteSet.Location = New System.Drawing.Point(118, 18)
        Me.grpSiteSet.Name = "grpSiteSet"
        Me.grpSiteSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpSiteSet.Size = New System.Drawing.Size(874, 346)
        Me.grpSiteSet.TabIndex = 0
        Me.grpSiteSet.TabStop = False
        Me.grpSiteSet.Text = "ｻｲﾄﾒﾓﾘ設定"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column3, Me.Column4})
        Me.DataGridView2.Enabled = False
        Me.DataGridView2.Location = New System.Drawing.Point(346, 33)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.RowTemplate.Height = 16
        Me.DataGridView2.RowTemplate.ReadOnly = True
        Me.DataGridView2.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(251, 281)
        Me.DataGridView2.TabIndex = 38
        Me.DataGridView2.Tag = "1"
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column4
        '
        Me.Column4.HeaderText = "Column4"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.DataGridView1.Enabled = False
        Me.DataGridView1.Location = New System.Drawing.Point(59, 33)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 16
        Me.DataGridView1.RowTemplate.ReadOnly = True
        Me.DataGridView1.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(251, 281)
        Me.DataGridView1.TabIndex = 32
        Me.DataGridView1.Tag = "1"
        '
        'Column1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.Width = 150
        '
        'CmdDel
        '
        Me.CmdDel.BackColor = System.Drawing.SystemColors.Control
        Me.CmdDel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdDel.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdDel.Location = New System.Drawing.Point(625, 192)
        Me.CmdDel.Name = "CmdDel"
        Me.CmdDel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdDel.Size = New System.Drawing.Size(217, 33)
        Me.CmdDel.TabIndex = 37
        Me.CmdDel.Text = "削除"
        Me.CmdDel.UseVisualStyleBackColor = True
        '
        'CmdAdd
        '
        Me.CmdAdd.BackColor = System.Drawing.SystemColors.Control
        Me.CmdAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdAdd.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdAdd.Location = New System.Drawing.Point(625, 144)
        Me.CmdAdd.Name = "CmdAdd"
        Me.CmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdAdd.Size = New System.Drawing.Size(217, 33)
        Me.CmdAdd.TabIndex = 36
        Me.CmdAdd.Text = "登録"
        Me.CmdAdd.UseVisualStyleBackColor = True
        '
        'CmdSiteChange
        '
        Me.CmdSiteChange.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSiteChange.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdSiteChange.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSiteChange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSiteChange.Location = New System.Drawing.Point(625, 96)
        Me.CmdSiteChange.Name = "CmdSiteChange"
        Me.CmdSiteChange.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdSiteChange.Size = New System.Drawing.Size(217, 33)
        Me.CmdSiteChange.TabIndex = 35
        Me.CmdSiteChange.Text = "サイト名称変更"
        Me.CmdSiteChange.UseVisualStyleBackColor = True
        '
        'txtSiteName
        '
        Me.txtSiteName.AcceptsReturn = True
        Me.txtSiteName.BackColor = System.Drawing.SystemColors.Window
        Me.txtSiteName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSiteName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSiteName.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSiteName.Location = New System.Drawing.Point(625, 56)
        Me.txtSiteName.MaxLength = 0
        Me.txtSiteName.Name = "txtSiteName"
        Me.txtSiteName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSiteName.Size = New System.Drawing.Size(217, 32)
        Me.txtSiteName.TabIndex = 34
        '
        'Option32
        '
        Me.Option32.BackColor = System.Drawing.Color.Transparent
        Me.Option32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option32.Location = New System.Drawing.Point(325, 296)
        Me.Option32.Name = "Option32"
        Me.Option32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option32.Size = New System.Drawing.Size(25, 17)
        Me.Option32.TabIndex = 31
        Me.Option32.TabStop = True
        Me.Option32.UseVisualStyleBackColor = False
        '
        'Option31
        '
        Me.Option31.BackColor = System.Drawing.Color.Transparent
        Me.Option31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option31.Location = New System.Drawing.Point(325, 280)
        Me.Option31.Name = "Option31"
        Me.Option31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option31.Size = New System.Drawing.Size(25, 17)
        Me.Option31.TabIndex = 30
        Me.Option31.TabStop = True
        Me.Option31.UseVisualStyleBackColor = False
        '
        'Option30
        '
        Me.Option30.BackColor = System.Drawing.Color.Transparent
        Me.Option30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option30.Location = New System.Drawing.Point(325, 264)
        Me.Option30.Name = "Option30"
        Me.Option30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option30.Size = New System.Drawing.Size(25, 17)
        Me.Option30.TabIndex = 29
        Me.Option30.TabStop = True
        Me.Option30.UseVisualStyleBackColor = False
        '
        'Option29
        '
        Me.Option29.BackColor = System.Drawing.Color.Transparent
        Me.Option29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option29.Location = New System.Drawing.Point(325, 248)
        Me.Option29.Name = "Option29"
        Me.Option29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option29.Size = New System.Drawing.Size(25, 17)
        Me.Option29.TabIndex = 28
        Me.Option29.TabStop = True
        Me.Option29.UseVisualStyleBackColor = False
        '
        'Option28
        '
        Me.Option28.BackColor = System.Drawing.Color.Transparent
        Me.Option28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option28.Location = New System.Drawing.Point(325, 232)
        Me.Option28.Name = "Option28"
        Me.Option28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option28.Size = New System.Drawing.Size(25, 17)
        Me.Option28.TabIndex = 27
        Me.Option28.TabStop = True
        Me.Option28.UseVisualStyleBackColor = False
        '
        'Option27
        '
        Me.Option27.BackColor = System.Drawing.Color.Transparent
        Me.Option27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option27.Location = New System.Drawing.Point(325, 216)
        Me.Option27.Name = "Option27"
        Me.Option27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option27.Size = New System.Drawing.Size(25, 17)
        Me.Option27.TabIndex = 26
        Me.Option27.TabStop = True
        Me.Option27.UseVisualStyleBackColor = False
        '
        'Option26
        '
        Me.Option26.BackColor = System.Drawing.Color.Transparent
        Me.Option26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option26.Location = New System.Drawing.Point(325, 200)
        Me.Option26.Name = "Option26"
        Me.Option26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option26.Size = New System.Drawing.Size(25, 17)
        Me.Option26.TabIndex = 25
        Me.Option26.TabStop = True
        Me.Option26.UseVisualStyleBackColor = False
        '
        'Option25
        '
        Me.Option25.BackColor = System.Drawing.Color.Transparent
        Me.Option25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option25.Location = New System.Drawing.Point(325, 184)
        Me.Option25.Name = "Option25"
        Me.Option25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option25.Size = New System.Drawing.Size(25, 17)
        Me.Option25.TabIndex = 24
        Me.Option25.TabStop = True
        Me.Option25.UseVisualStyleBackColor = False
        '
        'Option24
        '
        Me.Option24.BackColor = System.Drawing.Color.Transparent
        Me.Option24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option24.Location = New System.Drawing.Point(325, 168)
        Me.Option24.Name = "Option24"
        Me.Option24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option24.Size = New System.Drawing.Size(25, 17)
        Me.Option24.TabIndex = 23
        Me.Option24.TabStop = True
        Me.Option24.UseVisualStyleBackColor = False
        '
        'Option23
        '
        Me.Option23.BackColor = System.Drawing.Color.Transparent
        Me.Option23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option23.Location = New System.Drawing.Point(325, 152)
        Me.Option23.Name = "Option23"
        Me.Option23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option23.Size = New System.Drawing.Size(25, 17)
        Me.Option23.TabIndex = 22
        Me.Option23.TabStop = True
        Me.Option23.UseVisualStyleBackColor = False
        '
        'Option22
        '
        Me.Option22.BackColor = System.Drawing.Color.Transparent
        Me.Option22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option22.Location = New System.Drawing.Point(325, 136)
        Me.Option22.Name = "Option22"
        Me.Option22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option22.Size = New System.Drawing.Size(25, 17)
        Me.Option22.TabIndex = 21
        Me.Option22.TabStop = True
        Me.Option22.UseVisualStyleBackColor = False
        '
        'Option21
        '
        Me.Option21.BackColor = System.Drawing.Color.Transparent
        Me.Option21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option21.Location = New System.Drawing.Point(325, 120)
        Me.Option21.Name = "Option21"
        Me.Option21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option21.Size = New System.Drawing.Size(25, 17)
        Me.Option21.TabIndex = 20
        Me.Option21.TabStop = True
        Me.Option21.UseVisualStyleBackColor = False
        '
        'Option20
        '
        Me.Option20.BackColor = System.Drawing.Color.Transparent
        Me.Option20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option20.Location = New System.Drawing.Point(325, 105)
        Me.Option20.Name = "Option20"
        Me.Option20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option20.Size = New System.Drawing.Size(25, 15)
        Me.Option20.TabIndex = 19
        Me.Option20.TabStop = True
        Me.Option20.UseVisualStyleBackColor = False
        '
        'Option19
        '
        Me.Option19.BackColor = System.Drawing.Color.Transparent
        Me.Option19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option19.Location = New System.Drawing.Point(325, 88)
        Me.Option19.Name = "Option19"
        Me.Option19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option19.Size = New System.Drawing.Size(25, 17)
        Me.Option19.TabIndex = 18
        Me.Option19.TabStop = True
        Me.Option19.UseVisualStyleBackColor = False
        '
        'Option18
        '
        Me.Option18.BackColor = System.Drawing.Color.Transparent
        Me.Option18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option18.Location = New System.Drawing.Point(325, 72)
        Me.Option18.Name = "Option18"
        Me.Option18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option18.Size = New System.Drawing.Size(25, 17)
        Me.Option18.TabIndex = 17
        Me.Option18.TabStop = True
        Me.Option18.UseVisualStyleBackColor = False
        '
        'Option17
        '
        Me.Option17.BackColor = System.Drawing.Color.Transparent
        Me.Option17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option17.Location = New System.Drawing.Point(325, 56)
        Me.Option17.Name = "Option17"
        Me.Option17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option17.Size = New System.Drawing.Size(25, 17)
        Me.Option17.TabIndex = 16
        Me.Option17.TabStop = True
        Me.Option17.UseVisualStyleBackColor = False
        '
        'Option16
        '
        Me.Option16.BackColor = System.Drawing.Color.Transparent
        Me.Option16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option16.Location = New System.Drawing.Point(40, 296)
        Me.Option16.Name = "Option16"
        Me.Option16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option16.Size = New System.Drawing.Size(25, 17)
        Me.Option16.TabIndex = 15
        Me.Option16.TabStop = True
        Me.Option16.UseVisualStyleBackColor = False
        '
        'Option15
        '
        Me.Option15.BackColor = System.Drawing.Color.Transparent
        Me.Option15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option15.Location = New System.Drawing.Point(40, 280)
        Me.Option15.Name = "Option15"
        Me.Option15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option15.Size = New System.Drawing.Size(25, 17)
        Me.Option15.TabIndex = 14
        Me.Option15.TabStop = True
        Me.Option15.UseVisualStyleBackColor = False
        '
        'Option14
        '
        Me.Option14.BackColor = System.Drawing.Color.Transparent
        Me.Option14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option14.Location = New System.Drawing.Point(40, 264)
        Me.Option14.Name = "Option14"
        Me.Option14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option14.Size = New System.Drawing.Size(25, 17)
        Me.Option14.TabIndex = 13
        Me.Option14.TabStop = True
        Me.Option14.UseVisualStyleBackColor = False
        '
        'Option13
        '
        Me.Option13.BackColor = System.Drawing.Color.Transparent
        Me.Option13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option13.Location = New System.Drawing.Point(40, 248)
        Me.Option13.Name = "Option13"
        Me.Option13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option13.Size = New System.Drawing.Size(25, 17)
        Me.Option13.TabIndex = 12
        Me.Option13.TabStop = True
        Me.Option13.UseVisualStyleBackColor = False
        '
        'Option12
        '
        Me.Option12.BackColor = System.Drawing.Color.Transparent
        Me.Option12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option12.Location = New System.Drawing.Point(40, 232)
        Me.Option12.Name = "Option12"
        Me.Option12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option12.Size = New System.Drawing.Size(25, 17)
        Me.Option12.TabIndex = 11
        Me.Option12.TabStop = True
        Me.Option12.UseVisualStyleBackColor = False
        '
        'Option11
        '
        Me.Option11.BackColor = System.Drawing.Color.Transparent
        Me.Option11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option11.Location = New System.Drawing.Point(40, 216)
        Me.Option11.Name = "Option11"
        Me.Option11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option11.Size = New System.Drawing.Size(25, 17)
        Me.Option11.TabIndex = 10
        Me.Option11.TabStop = True
        Me.Option11.UseVisualStyleBackColor = False
        '
        'Option10
        '
        Me.Option10.BackColor = System.Drawing.Color.Transparent
        Me.Option10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option10.Location = New System.Drawing.Point(40, 200)
        Me.Option10.Name = "Option10"
        Me.Option10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option10.Size = New System.Drawing.Size(25, 17)
        Me.Option10.TabIndex = 9
        Me.Option10.TabStop = True
        Me.Option10.UseVisualStyleBackColor = False
        '
        'Option9
        '
        Me.Option9.BackColor = System.Drawing.Color.Transparent
        Me.Option9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option9.Location = New System.Drawing.Point(40, 184)
        Me.Option9.Name = "Option9"
        Me.Option9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option9.Size = New System.Drawing.Size(25, 17)
        Me.Option9.TabIndex = 8
        Me.Option9.TabStop = True
        Me.Option9.UseVisualStyleBackColor = False
        '
        'Option8
        '
        Me.Option8.BackColor = System.Drawing.Color.Transparent
        Me.Option8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option8.Location = New System.Drawing.Point(40, 168)
        Me.Option8.Name = "Option8"
        Me.Option8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option8.Size = New System.Drawing.Size(25, 17)
        Me.Option8.TabIndex = 7
        Me.Option8.TabStop = True
        Me.Option8.UseVisualStyleBackColor = False
        '
        'Option7
        '
        Me.Option7.BackColor = System.Drawing.Color.Transparent
        Me.Option7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option7.Location = New System.Drawing.Point(40, 152)
        Me.Option7.Name = "Option7"
        Me.Option7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option7.Size = New System.Drawing.Size(25, 17)
        Me.Option7.TabIndex = 6
        Me.Option7.TabStop = True
        Me.Option7.UseVisualStyleBackColor = False
        '
        'Option6
        '
        Me.Option6.BackColor = System.Drawing.Color.Transparent
        Me.Option6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option6.Location = New System.Drawing.Point(40, 136)
        Me.Option6.Name = "Option6"
        Me.Option6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option6.Size = New System.Drawing.Size(25, 17)
        Me.Option6.TabIndex = 5
        Me.Option6.TabStop = True
        Me.Option6.UseVisualStyleBackColor = False
        '
        'Option5
        '
        Me.Option5.BackColor = System.Drawing.Color.Transparent
        Me.Option5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option5.Location = New System.Drawing.Point(40, 120)
        Me.Option5.Name = "Option5"
        Me.Option5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option5.Size = New System.Drawing.Size(25, 17)
        Me.Option5.TabIndex = 4
        Me.Option5.TabStop = True
        Me.Option5.UseVisualStyleBackColor = False
        '
        'Option4
        '
        Me.Option4.BackColor = System.Drawing.Color.Transparent
        Me.Option4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option4.Location = New System.Drawing.Point(40, 104)
        Me.Option4.Name = "Option4"
        Me.Option4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option4.Size = New System.Drawing.Size(25, 17)
        Me.Option4.TabIndex = 3
        Me.Option4.TabStop = True
        Me.Option4.UseVisualStyleBackColor = False
        '
        'Option3
        '
        Me.Option3.BackColor = System.Drawing.Color.Transparent
        Me.Option3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option3.Location = New System.Drawing.Point(40, 88)
        Me.Option3.Name = "Option3"
        Me.Option3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option3.Size = New System.Drawing.Size(25, 17)
        Me.Option3.TabIndex = 2
        Me.Option3.TabStop = True
        Me.Option3.UseVisualStyleBackColor = False
        '
        'Option2
        '
        Me.Option2.BackColor = System.Drawing.Color.Transparent
        Me.Option2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option2.Location = New System.Drawing.Point(40, 72)
        Me.Option2.Name = "Option2"
        Me.Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option2.Size = New System.Drawing.Size(25, 17)
        Me.Option2.TabIndex = 1
        Me.Option2.TabStop = True
        Me.Option2.UseVisualStyleBackColor = False
        '
        'Option1
        '
        Me.Option1.BackColor = System.Drawing.Color.Transparent
        Me.Option1.Checked = True
        Me.Option1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option1.Location = New System.Drawing.Point(40, 56)
        Me.Option1.Name = "Option1"
        Me.Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1.Size = New System.Drawing.Size(25, 17)
        Me.Option1.TabIndex = 0
        Me.Option1.TabStop = True
        Me.Option1.UseVisualStyleBackColor = False
        '
        'lbSiteName
        '
        Me.lbSiteName.AutoSize = True
        Me.lbSiteName.BackColor = System.Drawing.Color.Transparent
        Me.lbSiteName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbSiteName.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbSiteName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbSiteName.Location = New System.Drawing.Point(622, 33)
        Me.lbSiteName.Name = "lbSiteName"
        Me.lbSiteName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbSiteName.Size = New System.Drawing.Size(67, 16)
        Me.lbSiteName.TabIndex = 33
        Me.lbSiteName.Text = "ｻｲﾄ名称"
        '
        '_SSTab1_TabPage1
        '
        Me._SSTab1_TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._SSTab1_TabPage1.Controls.Add(Me.SaveParameter2)
        Me._SSTab1_TabPage1.Controls.Add(Me.ReadParameter2)
        Me._SSTab1_TabPage1.Controls.Add(Me.fraSensor)
        Me._SSTab1_TabPage1.Controls.Add(Me.SetParameter2)
        Me._SSTab1_TabPage1.Controls.Add(Me.txtSiteNum)
        Me._SSTab1_TabPage1.Controls.Add(Me.lbSiteNum)
        Me._SSTab1_TabPage1.Controls.Add(Me.chkCheck2)
        Me._SSTab1_TabPage1.Controls.Add(Me._Frame8_0)
        Me._SSTab1_TabPage1.Controls.Add(Me._Frame8_3)
        Me._SSTab1_TabPage1.Location = New System.Drawing.Point(4, 29)
        Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
        Me._SSTab1_TabPage1.Size = New System.Drawing.Size(1012, 642)
        Me._SSTab1_TabPage1.TabIndex = 1
        Me._SSTab1_TabPage1.Text = "設置設定"
        '
        'SaveParameter2
        '
        Me.SaveParameter2.BackColor = System.Drawing.SystemColors.Control
        Me.SaveParameter2.Image = CType(resources.GetObject("SaveParameter2.Image"), System.Drawing.Image)
        Me.SaveParameter2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SaveParameter2.Location = New System.Drawing.Point(12, 212)
        Me.SaveParameter2.Name = "SaveParameter2"
        Me.SaveParameter2.Size = New System.Drawing.Size(90, 85)
        Me.SaveParameter2.TabIndex = 52
        Me.SaveParameter2.Tag = "E"
        Me.SaveParameter2.Text = "保存"
        Me.SaveParameter2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SaveParameter2.UseVisualStyleBackColor = True
        '
        'ReadParameter2
        '
        Me.ReadParameter2.BackColor = System.Drawing.SystemColors.Control
        Me.ReadParameter2.Image = CType(resources.GetObject("ReadParameter2.Image"), System.Drawing.Image)
        Me.ReadParameter2.Location = New System.Drawing.Point(12, 121)
        Me.ReadParameter2.Name = "ReadParameter2"
        Me.ReadParameter2.Size = New System.Drawing.Size(90, 85)
        Me.ReadParameter2.TabIndex = 51
        Me.ReadParameter2.Tag = "E"
        Me.ReadParameter2.Text = "読込み"
        Me.ReadParameter2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ReadParameter2.UseVisualStyleBackColor = True
        '
        'fraSensor
        '
        Me.fraSensor.BackColor = System.Drawing.Color.Transparent
        Me.fraSensor.Controls.Add(Me.SENSOR_TYPECombo)
        Me.fraSensor.Controls.Add(Me.SENSOR_TYPE)
        Me.fraSensor.Controls.Add(Me.TRANS_VOLTAGECombo)
        Me.fraSensor.Controls.Add(Me.SENSOR_MOUNTCombo)
        Me.fraSensor.Controls.Add(Me.SENSOR_MOUNT)
        Me.fraSensor.Controls.Add(Me.TRANS_VOLTAGE)
        Me.fraSensor.Controls.Add(Me._Label8_2)
        Me.fraSensor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraSensor.Location = New System.Drawing.Point(564, 21)
        Me.fraSensor.Name = "fraSensor"
        Me.fraSensor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraSensor.Size = New System.Drawing.Size(440, 161)
        Me.fraSensor.TabIndex = 1
        Me.fraSensor.TabStop = False
        Me.fraSensor.Text = "センサ"
        '
        'SENSOR_TYPECombo
        '
        Me.SENSOR_TYPECombo.BackColor = System.Drawing.SystemColors.Window
        Me.SENSOR_TYPECombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.SENSOR_TYPECombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SENSOR_TYPECombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SENSOR_TYPECombo.Location = New System.Drawing.Point(192, 111)
        Me.SENSOR_TYPECombo.Name = "SENSOR_TYPECombo"
        Me.SENSOR_TYPECombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SENSOR_TYPECombo.Size = New System.Drawing.Size(241, 28)
        Me.SENSOR_TYPECombo.TabIndex = 6
        '
        'SENSOR_TYPE
        '
        Me.SENSOR_TYPE.AutoSize = True
        Me.SENSOR_TYPE.BackColor = System.Drawing.Color.Transparent
        Me.SENSOR_TYPE.Cursor = System.Windows.Forms.Cursors.Default
        Me.SENSOR_TYPE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SENSOR_TYPE.Location = New System.Drawing.Point(8, 115)
        Me.SENSOR_TYPE.Name = "SENSOR_TYPE"
        Me.SENSOR_TYPE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SENSOR_TYPE.Size = New System.Drawing.Size(90, 24)
        Me.SENSOR_TYPE.TabIndex = 5
        Me.SENSOR_TYPE.Text = "ｾﾝｻ種類"
        Me.SENSOR_TYPE.UseVisualStyleBackColor = False
        '
        'TRANS_VOLTAGECombo
        '
        Me.TRANS_VOLTAGECombo.BackColor = System.Drawing.SystemColors.Window
        Me.TRANS_VOLTAGECombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.TRANS_VOLTAGECombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TRANS_VOLTAGECombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TRANS_VOLTAGECombo.Location = New System.Drawing.Point(192, 72)
        Me.TRANS_VOLTAGECombo.Name = "TRANS_VOLTAGECombo"
        Me.TRANS_VOLTAGECombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TRANS_VOLTAGECombo.Size = New System.Drawing.Size(161, 28)
        Me.TRANS_VOLTAGECombo.TabIndex = 3
        '
        'SENSOR_MOUNTCombo
        '
        Me.SENSOR_MOUNTCombo.BackColor = System.Drawing.SystemColors.Window
        Me.SENSOR_MOUNTCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.SENSOR_MOUNTCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SENSOR_MOUNTCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SENSOR_MOUNTCombo.Location = New System.Drawing.Point(192, 32)
        Me.SENSOR_MOUNTCombo.Name = "SENSOR_MOUNTCombo"
        Me.SENSOR_MOUNTCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SENSOR_MOUNTCombo.Size = New System.Drawing.Size(161, 28)
        Me.SENSOR_MOUNTCombo.TabIndex = 1
        '
        'SENSOR_MOUNT
        '
        Me.SENSOR_MOUNT.AutoSize = True
        Me.SENSOR_MOUNT.BackColor = System.Drawing.Color.Transparent
        Me.SENSOR_MOUNT.Cursor = System.Windows.Forms.Cursors.Default
        Me.SENSOR_MOUNT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SENSOR_MOUNT.Location = New System.Drawing.Point(8, 34)
        Me.SENSOR_MOUNT.Name = "SENSOR_MOUNT"
        Me.SENSOR_MOUNT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SENSOR_MOUNT.Size = New System.Drawing.Size(119, 24)
        Me.SENSOR_MOUNT.TabIndex = 0
        Me.SENSOR_MOUNT.Text = "ｾﾝｻ取付け法"
        Me.SENSOR_MOUNT.UseVisualStyleBackColor = False
        '
        'TRANS_VOLTAGE
        '
        Me.TRANS_VOLTAGE.AutoSize = True
        Me.TRANS_VOLTAGE.BackColor = System.Drawing.Color.Transparent
        Me.TRANS_VOLTAGE.Cursor = System.Windows.Forms.Cursors.Default
        Me.TRANS_VOLTAGE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TRANS_VOLTAGE.Location = New System.Drawing.Point(8, 75)
        Me.TRANS_VOLTAGE.Name = "TRANS_VOLTAGE"
        Me.TRANS_VOLTAGE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TRANS_VOLTAGE.Size = New System.Drawing.Size(92, 24)
        Me.TRANS_VOLTAGE.TabIndex = 2
        Me.TRANS_VOLTAGE.Text = "送信電圧"
        Me.TRANS_VOLTAGE.UseVisualStyleBackColor = False
        '
        '_Label8_2
        '
        Me._Label8_2.AutoSize = True
        Me._Label8_2.BackColor = System.Drawing.Color.Transparent
        Me._Label8_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.SetIndex(Me._Label8_2, CType(2, Short))
        Me._Label8_2.Location = New System.Drawing.Point(359, 76)
        Me._Label8_2.Name = "_Label8_2"
        Me._Label8_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_2.Size = New System.Drawing.Size(49, 20)
        Me._Label8_2.TabIndex = 4
        Me._Label8_2.Tag = "1"
        Me._Label8_2.Text = "[Vpp]"
        '
        'SetParameter2
        '
        Me.SetParameter2.BackColor = System.Drawing.SystemColors.Control
        Me.SetParameter2.Image = CType(resources.GetObject("SetParameter2.Image"), System.Drawing.Image)
        Me.SetParameter2.Location = New System.Drawing.Point(12, 30)
        Me.SetParameter2.Name = "SetParameter2"
        Me.SetParameter2.Size = New System.Drawing.Size(90, 85)
        Me.SetParameter2.TabIndex = 50
        Me.SetParameter2.Tag = "E"
        Me.SetParameter2.Text = "設定"
        Me.SetParameter2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SetParameter2.UseVisualStyleBackColor = True
        '
        'txtSiteNum
        '
        Me.txtSiteNum.BackColor = System.Drawing.Color.White
        Me.txtSiteNum.Location = New System.Drawing.Point(848, 388)
        Me.txtSiteNum.Name = "txtSiteNum"
        Me.txtSiteNum.ReadOnly = True
        Me.txtSiteNum.Size = New System.Drawing.Size(133, 32)
        Me.txtSiteNum.TabIndex = 4
        Me.txtSiteNum.Text = "1"
        '
        'lbSiteNum
        '
        Me.lbSiteNum.Location = New System.Drawing.Point(696, 388)
        Me.lbSiteNum.Name = "lbSiteNum"
        Me.lbSiteNum.Size = New System.Drawing.Size(132, 32)
        Me.lbSiteNum.TabIndex = 3
        Me.lbSiteNum.Text = "サイト番号"
        Me.lbSiteNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCheck2
        '
        Me.chkCheck2.BackColor = System.Drawing.Color.Transparent
        Me.chkCheck2.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCheck2.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCheck2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCheck2.Location = New System.Drawing.Point(12, 303)
        Me.chkCheck2.Name = "chkCheck2"
        Me.chkCheck2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCheck2.Size = New System.Drawing.Size(90, 45)
        Me.chkCheck2.TabIndex = 53
        Me.chkCheck2.Tag = "1"
        Me.chkCheck2.Text = "Check ON/OFF"
        Me.chkCheck2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCheck2.UseVisualStyleBackColor = False
        '
        '_Frame8_0
        '
        Me._Frame8_0.BackColor = System.Drawing.Color.Transparent
        Me._Frame8_0.Controls.Add(Me.SENSOR_SPACINGCheck2)
        Me._Frame8_0.Controls.Add(Me.SENSOR_SPACINGText2)
        Me._Frame8_0.Controls.Add(Me.OUTER_DIAMETERText)
        Me._Frame8_0.Controls.Add(Me.OUTER_DIAMETER)
        Me._Frame8_0.Controls.Add(Me.PIPE_MATERIAL)
        Me._Frame8_0.Controls.Add(Me.TRANS_FREQUENCY)
        Me._Frame8_0.Controls.Add(Me.PIPE_MATERIALCombo)
        Me._Frame8_0.Controls.Add(Me.TRANS_FREQUENCYText)
        Me._Frame8_0.Controls.Add(Me.LINING_MATERIAL)
        Me._Frame8_0.Controls.Add(Me.LINING_MATERIALCombo)
        Me._Frame8_0.Controls.Add(Me.LINING_S_V)
        Me._Frame8_0.Controls.Add(Me.LINING_S_VText)
        Me._Frame8_0.Controls.Add(Me.LINING_THICKNESS)
        Me._Frame8_0.Controls.Add(Me.LINING_THICKNESSText)
        Me._Frame8_0.Controls.Add(Me.KIND_OF_FLUID)
        Me._Frame8_0.Controls.Add(Me.FLUID_S_V)
        Me._Frame8_0.Controls.Add(Me.KIND_OF_FLUIDCombo)
        Me._Frame8_0.Controls.Add(Me.FLUID_S_VText)
        Me._Frame8_0.Controls.Add(Me.VISCOSITY)
        Me._Frame8_0.Controls.Add(Me.VISCOSITYText)
        Me._Frame8_0.Controls.Add(Me.SENSOR_SPACINGText)
        Me._Frame8_0.Controls.Add(Me.WALL_THICKNESS)
        Me._Frame8_0.Controls.Add(Me.WALL_THICKNESSText)
        Me._Frame8_0.Controls.Add(Me.SENSOR_SPACINGCheck)
        Me._Frame8_0.Controls.Add(Me.Label4)
        Me._Frame8_0.Controls.Add(Me._Label3_0)
        Me._Frame8_0.Controls.Add(Me._Label8_0)
        Me._Frame8_0.Controls.Add(Me._Label12_0)
        Me._Frame8_0.Controls.Add(Me._Label1_0)
        Me._Frame8_0.Controls.Add(Me._Label2_0)
        Me._Frame8_0.Controls.Add(Me._Label5_0)
        Me._Frame8_0.Controls.Add(Me._Label8_1)
        Me._Frame8_0.Controls.Add(Me._Label1_1)
        Me._Frame8_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.SetIndex(Me._Frame8_0, CType(0, Short))
        Me._Frame8_0.Location = New System.Drawing.Point(112, 21)
        Me._Frame8_0.Name = "_Frame8_0"
        Me._Frame8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_0.Size = New System.Drawing.Size(446, 421)
        Me._Frame8_0.TabIndex = 0
        Me._Frame8_0.TabStop = False
        Me._Frame8_0.Text = "配管仕様"
        '
        'SENSOR_SPACINGCheck2
        '
        Me.SENSOR_SPACINGCheck2.AutoSize = True
        Me.SENSOR_SPACINGCheck2.BackColor = System.Drawing.Color.Transparent
        Me.SENSOR_SPACINGCheck2.Cursor = System.Windows.Forms.Cursors.Default
        Me.SENSOR_SPACINGCheck2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SENSOR_SPACINGCheck2.Location = New System.Drawing.Point(7, 60)
        Me.SENSOR_SPACINGCheck2.Name = "SENSOR_SPACINGCheck2"
        Me.SENSOR_SPACINGCheck2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SENSOR_SPACINGCheck2.Size = New System.Drawing.Size(125, 24)
        Me.SENSOR_SPACINGCheck2.TabIndex = 3
        Me.SENSOR_SPACINGCheck2.Text = "取り付け寸法2"
        Me.SENSOR_SPACINGCheck2.UseVisualStyleBackColor = False
        '
        'SENSOR_SPACINGText2
        '
        Me.SENSOR_SPACINGText2.AcceptsReturn = True
        Me.SENSOR_SPACINGText2.BackColor = System.Drawing.SystemColors.Window
        Me.SENSOR_SPACINGText2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SENSOR_SPACINGText2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SENSOR_SPACINGText2.Location = New System.Drawing.Point(199, 56)
        Me.SENSOR_SPACINGText2.MaxLength = 0
        Me.SENSOR_SPACINGText2.Name = "SENSOR_SPACINGText2"
        Me.SENSOR_SPACINGText2.ReadOnly = True
        Me.SENSOR_SPACINGText2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SENSOR_SPACINGText2.Size = New System.Drawing.Size(145, 32)
        Me.SENSOR_SPACINGText2.TabIndex = 4
        Me.SENSOR_SPACINGText2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OUTER_DIAMETERText
        '
        Me.OUTER_DIAMETERText.AcceptsReturn = True
        Me.OUTER_DIAMETERText.BackColor = System.Drawing.SystemColors.Window
        Me.OUTER_DIAMETERText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.OUTER_DIAMETERText.Enabled = False
        Me.OUTER_DIAMETERText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OUTER_DIAMETERText.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.OUTER_DIAMETERText.Location = New System.Drawing.Point(199, 88)
        Me.OUTER_DIAMETERText.MaxLength = 0
        Me.OUTER_DIAMETERText.Name = "OUTER_DIAMETERText"
        Me.OUTER_DIAMETERText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OUTER_DIAMETERText.Size = New System.Drawing.Size(145, 32)
        Me.OUTER_DIAMETERText.TabIndex = 7
        Me.OUTER_DIAMETERText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OUTER_DIAMETER
        '
        Me.OUTER_DIAMETER.AutoSize = True
        Me.OUTER_DIAMETER.BackColor = System.Drawing.Color.Transparent
        Me.OUTER_DIAMETER.Cursor = System.Windows.Forms.Cursors.Default
        Me.OUTER_DIAMETER.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OUTER_DIAMETER.Location = New System.Drawing.Point(7, 93)
        Me.OUTER_DIAMETER.Name = "OUTER_DIAMETER"
        Me.OUTER_DIAMETER.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OUTER_DIAMETER.Size = New System.Drawing.Size(92, 24)
        Me.OUTER_DIAMETER.TabIndex = 6
        Me.OUTER_DIAMETER.Text = "外径寸法"
        Me.OUTER_DIAMETER.UseVisualStyleBackColor = False
        '
        'PIPE_MATERIAL
        '
        Me.PIPE_MATERIAL.AutoSize = True
        Me.PIPE_MATERIAL.BackColor = System.Drawing.Color.Transparent
        Me.PIPE_MATERIAL.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIPE_MATERIAL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PIPE_MATERIAL.Location = New System.Drawing.Point(7, 124)
        Me.PIPE_MATERIAL.Name = "PIPE_MATERIAL"
        Me.PIPE_MATERIAL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PIPE_MATERIAL.Size = New System.Drawing.Size(92, 24)
        Me.PIPE_MATERIAL.TabIndex = 9
        Me.PIPE_MATERIAL.Text = "配管材質"
        Me.PIPE_MATERIAL.UseVisualStyleBackColor = False
        '
        'TRANS_FREQUENCY
        '
        Me.TRANS_FREQUENCY.AutoSize = True
        Me.TRANS_FREQUENCY.BackColor = System.Drawing.Color.Transparent
        Me.TRANS_FREQUENCY.Cursor = System.Windows.Forms.Cursors.Default
        Me.TRANS_FREQUENCY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TRANS_FREQUENCY.Location = New System.Drawing.Point(7, 156)
        Me.TRANS_FREQUENCY.Name = "TRANS_FREQUENCY"
        Me.TRANS_FREQUENCY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TRANS_FREQUENCY.Size = New System.Drawing.Size(92, 24)
        Me.TRANS_FREQUENCY.TabIndex = 11
        Me.TRANS_FREQUENCY.Text = "配管音速"
        Me.TRANS_FREQUENCY.UseVisualStyleBackColor = False
        '
        'PIPE_MATERIALCombo
        '
        Me.PIPE_MATERIALCombo.BackColor = System.Drawing.SystemColors.Window
        Me.PIPE_MATERIALCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.PIPE_MATERIALCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PIPE_MATERIALCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PIPE_MATERIALCombo.Location = New System.Drawing.Point(199, 120)
        Me.PIPE_MATERIALCombo.Name = "PIPE_MATERIALCombo"
        Me.PIPE_MATERIALCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PIPE_MATERIALCombo.Size = New System.Drawing.Size(185, 28)
        Me.PIPE_MATERIALCombo.TabIndex = 10
        '
        'TRANS_FREQUENCYText
        '
        Me.TRANS_FREQUENCYText.AcceptsReturn = True
        Me.TRANS_FREQUENCYText.BackColor = System.Drawing.SystemColors.Window
        Me.TRANS_FREQUENCYText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TRANS_FREQUENCYText.Enabled = False
        Me.TRANS_FREQUENCYText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TRANS_FREQUENCYText.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TRANS_FREQUENCYText.Location = New System.Drawing.Point(199, 152)
        Me.TRANS_FREQUENCYText.MaxLength = 0
        Me.TRANS_FREQUENCYText.Name = "TRANS_FREQUENCYText"
        Me.TRANS_FREQUENCYText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TRANS_FREQUENCYText.Size = New System.Drawing.Size(145, 32)
        Me.TRANS_FREQUENCYText.TabIndex = 12
        Me.TRANS_FREQUENCYText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LINING_MATERIAL
        '
        Me.LINING_MATERIAL.AutoSize = True
        Me.LINING_MATERIAL.BackColor = System.Drawing.Color.Transparent
        Me.LINING_MATERIAL.Cursor = System.Windows.Forms.Cursors.Default
        Me.LINING_MATERIAL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LINING_MATERIAL.Location = New System.Drawing.Point(7, 220)
        Me.LINING_MATERIAL.Name = "LINING_MATERIAL"
        Me.LINING_MATERIAL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LINING_MATERIAL.Size = New System.Drawing.Size(119, 24)
        Me.LINING_MATERIAL.TabIndex = 17
        Me.LINING_MATERIAL.Text = "ライニング材質"
        Me.LINING_MATERIAL.UseVisualStyleBackColor = False
        '
        'LINING_MATERIALCombo
        '
        Me.LINING_MATERIALCombo.BackColor = System.Drawing.SystemColors.Window
        Me.LINING_MATERIALCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LINING_MATERIALCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LINING_MATERIALCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LINING_MATERIALCombo.Location = New System.Drawing.Point(199, 216)
        Me.LINING_MATERIALCombo.Name = "LINING_MATERIALCombo"
        Me.LINING_MATERIALCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LINING_MATERIALCombo.Size = New System.Drawing.Size(185, 28)
        Me.LINING_MATERIALCombo.TabIndex = 18
        '
        'LINING_S_V
        '
        Me.LINING_S_V.AutoSize = True
        Me.LINING_S_V.BackColor = System.Drawing.Color.Transparent
        Me.LINING_S_V.Cursor = System.Windows.Forms.Cursors.Default
        Me.LINING_S_V.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LINING_S_V.Location = New System.Drawing.Point(7, 253)
        Me.LINING_S_V.Name = "LINING_S_V"
        Me.LINING_S_V.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LINING_S_V.Size = New System.Drawing.Size(119, 24)
        Me.LINING_S_V.TabIndex = 19
        Me.LINING_S_V.Text = "ライニング音速"
        Me.LINING_S_V.UseVisualStyleBackColor = False
        '
        'LINING_S_VText
        '
        Me.LINING_S_VText.AcceptsReturn = True
        Me.LINING_S_VText.BackColor = System.Drawing.SystemColors.Window
        Me.LINING_S_VText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LINING_S_VText.Enabled = False
        Me.LINING_S_VText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LINING_S_VText.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.LINING_S_VText.Location = New System.Drawing.Point(199, 248)
        Me.LINING_S_VText.MaxLength = 0
        Me.LINING_S_VText.Name = "LINING_S_VText"
        Me.LINING_S_VText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LINING_S_VText.Size = New System.Drawing.Size(145, 32)
        Me.LINING_S_VText.TabIndex = 20
        Me.LINING_S_VText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LINING_THICKNESS
        '
        Me.LINING_THICKNESS.AutoSize = True
        Me.LINING_THICKNESS.BackColor = System.Drawing.Color.Transparent
        Me.LINING_THICKNESS.Cursor = System.Windows.Forms.Cursors.Default
        Me.LINING_THICKNESS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LINING_THICKNESS.Location = New System.Drawing.Point(7, 284)
        Me.LINING_THICKNESS.Name = "LINING_THICKNESS"
        Me.LINING_THICKNESS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LINING_THICKNESS.Size = New System.Drawing.Size(114, 24)
        Me.LINING_THICKNESS.TabIndex = 22
        Me.LINING_THICKNESS.Text = "ライニング厚さ"
        Me.LINING_THICKNESS.UseVisualStyleBackColor = False
        '
        'LINING_THICKNESSText
        '
        Me.LINING_THICKNESSText.AcceptsReturn = True
        Me.LINING_THICKNESSText.BackColor = System.Drawing.SystemColors.Window
        Me.LINING_THICKNESSText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LINING_THICKNESSText.Enabled = False
        Me.LINING_THICKNESSText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LINING_THICKNESSText.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.LINING_THICKNESSText.Location = New System.Drawing.Point(199, 280)
        Me.LINING_THICKNESSText.MaxLength = 0
        Me.LINING_THICKNESSText.Name = "LINING_THICKNESSText"
        Me.LINING_THICKNESSText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LINING_THICKNESSText.Size = New System.Drawing.Size(145, 32)
        Me.LINING_THICKNESSText.TabIndex = 23
        Me.LINING_THICKNESSText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'KIND_OF_FLUID
        '
        Me.KIND_OF_FLUID.AutoSize = True
        Me.KIND_OF_FLUID.BackColor = System.Drawing.Color.Transparent
        Me.KIND_OF_FLUID.Cursor = System.Windows.Forms.Cursors.Default
        Me.KIND_OF_FLUID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.KIND_OF_FLUID.Location = New System.Drawing.Point(7, 314)
        Me.KIND_OF_FLUID.Name = "KIND_OF_FLUID"
        Me.KIND_OF_FLUID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.KIND_OF_FLUID.Size = New System.Drawing.Size(92, 24)
        Me.KIND_OF_FLUID.TabIndex = 25
        Me.KIND_OF_FLUID.Text = "流体種類"
        Me.KIND_OF_FLUID.UseVisualStyleBackColor = False
        '
        'FLUID_S_V
        '
        Me.FLUID_S_V.AutoSize = True
        Me.FLUID_S_V.BackColor = System.Drawing.Color.Transparent
        Me.FLUID_S_V.Cursor = System.Windows.Forms.Cursors.Default
        Me.FLUID_S_V.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FLUID_S_V.Location = New System.Drawing.Point(7, 349)
        Me.FLUID_S_V.Name = "FLUID_S_V"
        Me.FLUID_S_V.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLUID_S_V.Size = New System.Drawing.Size(92, 24)
        Me.FLUID_S_V.TabIndex = 27
        Me.FLUID_S_V.Text = "流体音速"
        Me.FLUID_S_V.UseVisualStyleBackColor = False
        '
        'KIND_OF_FLUIDCombo
        '
        Me.KIND_OF_FLUIDCombo.BackColor = System.Drawing.SystemColors.Window
        Me.KIND_OF_FLUIDCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.KIND_OF_FLUIDCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.KIND_OF_FLUIDCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.KIND_OF_FLUIDCombo.Location = New System.Drawing.Point(199, 312)
        Me.KIND_OF_FLUIDCombo.Name = "KIND_OF_FLUIDCombo"
        Me.KIND_OF_FLUIDCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.KIND_OF_FLUIDCombo.Size = New System.Drawing.Size(185, 28)
        Me.KIND_OF_FLUIDCombo.TabIndex = 26
        '
        'FLUID_S_VText
        '
        Me.FLUID_S_VText.AcceptsReturn = True
        Me.FLUID_S_VText.BackColor = System.Drawing.SystemColors.Window
        Me.FLUID_S_VText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FLUID_S_VText.Enabled = False
        Me.FLUID_S_VText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FLUID_S_VText.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.FLUID_S_VText.Location = New System.Drawing.Point(199, 344)
        Me.FLUID_S_VText.MaxLength = 0
        Me.FLUID_S_VText.Name = "FLUID_S_VText"
        Me.FLUID_S_VText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FLUID_S_VText.Size = New System.Drawing.Size(145, 32)
        Me.FLUID_S_VText.TabIndex = 28
        Me.FLUID_S_VText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'VISCOSITY
        '
        Me.VISCOSITY.AutoSize = True
        Me.VISCOSITY.BackColor = System.Drawing.Color.Transparent
        Me.VISCOSITY.Cursor = System.Windows.Forms.Cursors.Default
        Me.VISCOSITY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VISCOSITY.Location = New System.Drawing.Point(7, 381)
        Me.VISCOSITY.Name = "VISCOSITY"
        Me.VISCOSITY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VISCOSITY.Size = New System.Drawing.Size(108, 24)
        Me.VISCOSITY.TabIndex = 30
        Me.VISCOSITY.Text = "動粘性係数"
        Me.VISCOSITY.UseVisualStyleBackColor = False
        '
        'VISCOSITYText
        '
        Me.VISCOSITYText.AcceptsReturn = True
        Me.VISCOSITYText.BackColor = System.Drawing.SystemColors.Window
        Me.VISCOSITYText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.VISCOSITYText.Enabled = False
        Me.VISCOSITYText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VISCOSITYText.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.VISCOSITYText.Location = New System.Drawing.Point(199, 376)
        Me.VISCOSITYText.MaxLength = 0
        Me.VISCOSITYText.Name = "VISCOSITYText"
        Me.VISCOSITYText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VISCOSITYText.Size = New System.Drawing.Size(145, 32)
        Me.VISCOSITYText.TabIndex = 31
        Me.VISCOSITYText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SENSOR_SPACINGText
        '
        Me.SENSOR_SPACINGText.AcceptsReturn = True
        Me.SENSOR_SPACINGText.BackColor = System.Drawing.SystemColors.Window
        Me.SENSOR_SPACINGText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SENSOR_SPACINGText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SENSOR_SPACINGText.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SENSOR_SPACINGText.Location = New System.Drawing.Point(199, 24)
        Me.SENSOR_SPACINGText.MaxLength = 0
        Me.SENSOR_SPACINGText.Name = "SENSOR_SPACINGText"
        Me.SENSOR_SPACINGText.ReadOnly = True
        Me.SENSOR_SPACINGText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SENSOR_SPACINGText.Size = New System.Drawing.Size(145, 32)
        Me.SENSOR_SPACINGText.TabIndex = 1
        Me.SENSOR_SPACINGText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WALL_THICKNESS
        '
        Me.WALL_THICKNESS.AutoSize = True
        Me.WALL_THICKNESS.BackColor = System.Drawing.Color.Transparent
        Me.WALL_THICKNESS.Cursor = System.Windows.Forms.Cursors.Default
        Me.WALL_THICKNESS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WALL_THICKNESS.Location = New System.Drawing.Point(7, 189)
        Me.WALL_THICKNESS.Name = "WALL_THICKNESS"
        Me.WALL_THICKNESS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WALL_THICKNESS.Size = New System.Drawing.Size(87, 24)
        Me.WALL_THICKNESS.TabIndex = 14
        Me.WALL_THICKNESS.Text = "配管厚さ"
        Me.WALL_THICKNESS.UseVisualStyleBackColor = False
        '
        'WALL_THICKNESSText
        '
        Me.WALL_THICKNESSText.AcceptsReturn = True
        Me.WALL_THICKNESSText.BackColor = System.Drawing.SystemColors.Window
        Me.WALL_THICKNESSText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.WALL_THICKNESSText.Enabled = False
        Me.WALL_THICKNESSText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.WALL_THICKNESSText.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.WALL_THICKNESSText.Location = New System.Drawing.Point(199, 184)
        Me.WALL_THICKNESSText.MaxLength = 0
        Me.WALL_THICKNESSText.Name = "WALL_THICKNESSText"
        Me.WALL_THICKNESSText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WALL_THICKNESSText.Size = New System.Drawing.Size(145, 32)
        Me.WALL_THICKNESSText.TabIndex = 15
        Me.WALL_THICKNESSText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SENSOR_SPACINGCheck
        '
        Me.SENSOR_SPACINGCheck.AutoSize = True
        Me.SENSOR_SPACINGCheck.BackColor = System.Drawing.Color.Transparent
        Me.SENSOR_SPACINGCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.SENSOR_SPACINGCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SENSOR_SPACINGCheck.Location = New System.Drawing.Point(7, 26)
        Me.SENSOR_SPACINGCheck.Name = "SENSOR_SPACINGCheck"
        Me.SENSOR_SPACINGCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SENSOR_SPACINGCheck.Size = New System.Drawing.Size(115, 24)
        Me.SENSOR_SPACINGCheck.TabIndex = 0
        Me.SENSOR_SPACINGCheck.Text = "取り付け寸法"
        Me.SENSOR_SPACINGCheck.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(344, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(0, 20)
        Me.Label4.TabIndex = 5
        Me.Label4.Tag = "1"
        '
        '_Label3_0
        '
        Me._Label3_0.AutoSize = True
        Me._Label3_0.BackColor = System.Drawing.Color.Transparent
        Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.SetIndex(Me._Label3_0, CType(0, Short))
        Me._Label3_0.Location = New System.Drawing.Point(344, 382)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_0.Size = New System.Drawing.Size(88, 20)
        Me._Label3_0.TabIndex = 32
        Me._Label3_0.Tag = "1"
        Me._Label3_0.Text = "[E-6m2/s]"
        '
        '_Label8_0
        '
        Me._Label8_0.AutoSize = True
        Me._Label8_0.BackColor = System.Drawing.Color.Transparent
        Me._Label8_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.SetIndex(Me._Label8_0, CType(0, Short))
        Me._Label8_0.Location = New System.Drawing.Point(344, 94)
        Me._Label8_0.Name = "_Label8_0"
        Me._Label8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_0.Size = New System.Drawing.Size(49, 20)
        Me._Label8_0.TabIndex = 8
        Me._Label8_0.Tag = "1"
        Me._Label8_0.Text = "[mm]"
        '
        '_Label12_0
        '
        Me._Label12_0.AutoSize = True
        Me._Label12_0.BackColor = System.Drawing.Color.Transparent
        Me._Label12_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label12_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.SetIndex(Me._Label12_0, CType(0, Short))
        Me._Label12_0.Location = New System.Drawing.Point(344, 157)
        Me._Label12_0.Name = "_Label12_0"
        Me._Label12_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label12_0.Size = New System.Drawing.Size(50, 20)
        Me._Label12_0.TabIndex = 13
        Me._Label12_0.Tag = "1"
        Me._Label12_0.Text = "[m/s]"
        '
        '_Label1_0
        '
        Me._Label1_0.AutoSize = True
        Me._Label1_0.BackColor = System.Drawing.Color.Transparent
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
        Me._Label1_0.Location = New System.Drawing.Point(343, 254)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(50, 20)
        Me._Label1_0.TabIndex = 21
        Me._Label1_0.Tag = "1"
        Me._Label1_0.Text = "[m/s]"
        '
        '_Label2_0
        '
        Me._Label2_0.AutoSize = True
        Me._Label2_0.BackColor = System.Drawing.Color.Transparent
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_0, CType(0, Short))
        Me._Label2_0.Location = New System.Drawing.Point(344, 285)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(49, 20)
        Me._Label2_0.TabIndex = 24
        Me._Label2_0.Tag = "1"
        Me._Label2_0.Text = "[mm]"
        '
        '_Label5_0
        '
        Me._Label5_0.AutoSize = True
        Me._Label5_0.BackColor = System.Drawing.Color.Transparent
        Me._Label5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.SetIndex(Me._Label5_0, CType(0, Short))
        Me._Label5_0.Location = New System.Drawing.Point(343, 29)
        Me._Label5_0.Name = "_Label5_0"
        Me._Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_0.Size = New System.Drawing.Size(49, 20)
        Me._Label5_0.TabIndex = 2
        Me._Label5_0.Tag = "1"
        Me._Label5_0.Text = "[mm]"
        '
        '_Label8_1
        '
        Me._Label8_1.AutoSize = True
        Me._Label8_1.BackColor = System.Drawing.Color.Transparent
        Me._Label8_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label8_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.SetIndex(Me._Label8_1, CType(1, Short))
        Me._Label8_1.Location = New System.Drawing.Point(344, 190)
        Me._Label8_1.Name = "_Label8_1"
        Me._Label8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label8_1.Size = New System.Drawing.Size(49, 20)
        Me._Label8_1.TabIndex = 16
        Me._Label8_1.Tag = "1"
        Me._Label8_1.Text = "[mm]"
        '
        '_Label1_1
        '
        Me._Label1_1.AutoSize = True
        Me._Label1_1.BackColor = System.Drawing.Color.Transparent
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
        Me._Label1_1.Location = New System.Drawing.Point(344, 350)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(50, 20)
        Me._Label1_1.TabIndex = 29
        Me._Label1_1.Tag = "1"
        Me._Label1_1.Text = "[m/s]"
        '
        '_Frame8_3
        '
        Me._Frame8_3.BackColor = System.Drawing.Color.Transparent
        Me._Frame8_3.Controls.Add(Me.CmdBtnClear)
        Me._Frame8_3.Controls.Add(Me.CmdBtnAdjust)
        Me._Frame8_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.SetIndex(Me._Frame8_3, CType(3, Short))
        Me._Frame8_3.Location = New System.Drawing.Point(566, 204)
        Me._Frame8_3.Name = "_Frame8_3"
        Me._Frame8_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_3.Size = New System.Drawing.Size(438, 89)
        Me._Frame8_3.TabIndex = 2
        Me._Frame8_3.TabStop = False
        Me._Frame8_3.Text = "ｾﾞﾛ点校正"
        '
        'CmdBtnClear
        '
        Me.CmdBtnClear.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBtnClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdBtnClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdBtnClear.Location = New System.Drawing.Point(48, 32)
        Me.CmdBtnClear.Name = "CmdBtnClear"
        Me.CmdBtnClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdBtnClear.Size = New System.Drawing.Size(121, 33)
        Me.CmdBtnClear.TabIndex = 0
        Me.CmdBtnClear.Text = "クリア"
        Me.CmdBtnClear.UseVisualStyleBackColor = True
        '
        'CmdBtnAdjust
        '
        Me.CmdBtnAdjust.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBtnAdjust.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdBtnAdjust.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdBtnAdjust.Location = New System.Drawing.Point(248, 32)
        Me.CmdBtnAdjust.Name = "CmdBtnAdjust"
        Me.CmdBtnAdjust.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdBtnAdjust.Size = New System.Drawing.Size(121, 33)
        Me.CmdBtnAdjust.TabIndex = 1
        Me.CmdBtnAdjust.Text = "調整"
        Me.CmdBtnAdjust.UseVisualStyleBackColor = True
        '
        '_SSTab1_TabPage2
        '
        Me._SSTab1_TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._SSTab1_TabPage2.Controls.Add(Me.SaveParameter3)
        Me._SSTab1_TabPage2.Controls.Add(Me.ReadParameter3)
        Me._SSTab1_TabPage2.Controls.Add(Me.grpOutControl)
        Me._SSTab1_TabPage2.Controls.Add(Me.SetParameter3)
        Me._SSTab1_TabPage2.Controls.Add(Me.txtSiteNum2)
        Me._SSTab1_TabPage2.Controls.Add(Me.lbSiteNum2)
        Me._SSTab1_TabPage2.Controls.Add(Me.chkCheck3)
        Me._SSTab1_TabPage2.Controls.Add(Me.grpOutUnit)
        Me._SSTab1_TabPage2.Location = New System.Drawing.Point(4, 29)
        Me._SSTab1_TabPage2.Name = "_SSTab1_TabPage2"
        Me._SSTab1_TabPage2.Size = New System.Drawing.Size(1012, 642)
        Me._SSTab1_TabPage2.TabIndex = 2
        Me._SSTab1_TabPage2.Text = "出力単位 / 出力制御"
        '
        'SaveParameter3
        '
        Me.SaveParameter3.BackColor = System.Drawing.SystemColors.Control
        Me.SaveParameter3.Image = CType(resources.GetObject("SaveParameter3.Image"), System.Drawing.Image)
        Me.SaveParameter3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SaveParameter3.Location = New System.Drawing.Point(12, 212)
        Me.SaveParameter3.Name = "SaveParameter3"
        Me.SaveParameter3.Size = New System.Drawing.Size(90, 85)
        Me.SaveParameter3.TabIndex = 102
        Me.SaveParameter3.Tag = "E"
        Me.SaveParameter3.Text = "保存"
        Me.SaveParameter3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SaveParameter3.UseVisualStyleBackColor = True
        '
        'ReadParameter3
        '
        Me.ReadParameter3.BackColor = System.Drawing.SystemColors.Control
        Me.ReadParameter3.Image = CType(resources.GetObject("ReadParameter3.Image"), System.Drawing.Image)
        Me.ReadParameter3.Location = New System.Drawing.Point(12, 121)
        Me.ReadParameter3.Name = "ReadParameter3"
        Me.ReadParameter3.Size = New System.Drawing.Size(90, 85)
        Me.ReadParameter3.TabIndex = 101
        Me.ReadParameter3.Tag = "E"
        Me.ReadParameter3.Text = "読込み"
        Me.ReadParameter3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ReadParameter3.UseVisualStyleBackColor = True
        '
        'grpOutControl
        '
        Me.grpOutControl.BackColor = System.Drawing.Color.Transparent
        Me.grpOutControl.Controls.Add(Me._Frame8_10)
        Me.grpOutControl.Controls.Add(Me._Frame8_9)
        Me.grpOutControl.Controls.Add(Me._Frame8_8)
        Me.grpOutControl.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOutControl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpOutControl.Location = New System.Drawing.Point(498, 21)
        Me.grpOutControl.Name = "grpOutControl"
        Me.grpOutControl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpOutControl.Size = New System.Drawing.Size(487, 359)
        Me.grpOutControl.TabIndex = 1
        Me.grpOutControl.TabStop = False
        Me.grpOutControl.Text = "出力制御"
        '
        '_Frame8_10
        '
        Me._Frame8_10.BackColor = System.Drawing.Color.Transparent
        Me._Frame8_10.Controls.Add(Me.SPANText)
        Me._Frame8_10.Controls.Add(Me.SPAN)
        Me._Frame8_10.Controls.Add(Me.ZEROText)
        Me._Frame8_10.Controls.Add(Me.ZERO)
        Me._Frame8_10.Controls.Add(Me._Label2_1)
        Me._Frame8_10.Controls.Add(Me._Label2_12)
        Me._Frame8_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.SetIndex(Me._Frame8_10, CType(10, Short))
        Me._Frame8_10.Location = New System.Drawing.Point(16, 190)
        Me._Frame8_10.Name = "_Frame8_10"
        Me._Frame8_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_10.Size = New System.Drawing.Size(456, 154)
        Me._Frame8_10.TabIndex = 2
        Me._Frame8_10.TabStop = False
        Me._Frame8_10.Text = "出力補正"
        '
        'SPANText
        '
        Me.SPANText.AcceptsReturn = True
        Me.SPANText.BackColor = System.Drawing.SystemColors.Window
        Me.SPANText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SPANText.Enabled = False
        Me.SPANText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SPANText.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SPANText.Location = New System.Drawing.Point(183, 88)
        Me.SPANText.MaxLength = 0
        Me.SPANText.Name = "SPANText"
        Me.SPANText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SPANText.Size = New System.Drawing.Size(130, 32)
        Me.SPANText.TabIndex = 4
        Me.SPANText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SPAN
        '
        Me.SPAN.AutoSize = True
        Me.SPAN.BackColor = System.Drawing.Color.Transparent
        Me.SPAN.Cursor = System.Windows.Forms.Cursors.Default
        Me.SPAN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SPAN.Location = New System.Drawing.Point(8, 90)
        Me.SPAN.Name = "SPAN"
        Me.SPAN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SPAN.Size = New System.Drawing.Size(68, 24)
        Me.SPAN.TabIndex = 3
        Me.SPAN.Text = "スパン"
        Me.SPAN.UseVisualStyleBackColor = False
        '
        'ZEROText
        '
        Me.ZEROText.AcceptsReturn = True
        Me.ZEROText.BackColor = System.Drawing.SystemColors.Window
        Me.ZEROText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ZEROText.Enabled = False
        Me.ZEROText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ZEROText.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ZEROText.Location = New System.Drawing.Point(183, 31)
        Me.ZEROText.MaxLength = 0
        Me.ZEROText.Name = "ZEROText"
        Me.ZEROText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ZEROText.Size = New System.Drawing.Size(130, 32)
        Me.ZEROText.TabIndex = 1
        Me.ZEROText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ZERO
        '
        Me.ZERO.AutoSize = True
        Me.ZERO.BackColor = System.Drawing.Color.Transparent
        Me.ZERO.Cursor = System.Windows.Forms.Cursors.Default
        Me.ZERO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ZERO.Location = New System.Drawing.Point(8, 36)
        Me.ZERO.Name = "ZERO"
        Me.ZERO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ZERO.Size = New System.Drawing.Size(55, 24)
        Me.ZERO.TabIndex = 0
        Me.ZERO.Text = "ゼロ"
        Me.ZERO.UseVisualStyleBackColor = False
        '
        '_Label2_1
        '
        Me._Label2_1.AutoSize = True
        Me._Label2_1.BackColor = System.Drawing.Color.Transparent
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_1, CType(1, Short))
        Me._Label2_1.Location = New System.Drawing.Point(319, 92)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(38, 20)
        Me._Label2_1.TabIndex = 5
        Me._Label2_1.Tag = "1"
        Me._Label2_1.Text = "[％]"
        Me._Label2_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label2_12
        '
        Me._Label2_12.AutoSize = True
        Me._Label2_12.BackColor = System.Drawing.Color.Transparent
        Me._Label2_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_12, CType(12, Short))
        Me._Label2_12.Location = New System.Drawing.Point(319, 37)
        Me._Label2_12.Name = "_Label2_12"
        Me._Label2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_12.Size = New System.Drawing.Size(55, 20)
        Me._Label2_12.TabIndex = 2
        Me._Label2_12.Tag = "1"
        Me._Label2_12.Text = "[m/s]"
        Me._Label2_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Frame8_9
        '
        Me._Frame8_9.BackColor = System.Drawing.Color.Transparent
        Me._Frame8_9.Controls.Add(Me.LOW_FLOW_OUTPUT_CUT)
        Me._Frame8_9.Controls.Add(Me.LOW_FLOW_OUTPUT_CUTText)
        Me._Frame8_9.Controls.Add(Me._Label2_9)
        Me._Frame8_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.SetIndex(Me._Frame8_9, CType(9, Short))
        Me._Frame8_9.Location = New System.Drawing.Point(16, 112)
        Me._Frame8_9.Name = "_Frame8_9"
        Me._Frame8_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_9.Size = New System.Drawing.Size(456, 73)
        Me._Frame8_9.TabIndex = 1
        Me._Frame8_9.TabStop = False
        Me._Frame8_9.Text = "低流量カット"
        '
        'LOW_FLOW_OUTPUT_CUT
        '
        Me.LOW_FLOW_OUTPUT_CUT.AutoSize = True
        Me.LOW_FLOW_OUTPUT_CUT.BackColor = System.Drawing.Color.Transparent
        Me.LOW_FLOW_OUTPUT_CUT.Cursor = System.Windows.Forms.Cursors.Default
        Me.LOW_FLOW_OUTPUT_CUT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LOW_FLOW_OUTPUT_CUT.Location = New System.Drawing.Point(8, 27)
        Me.LOW_FLOW_OUTPUT_CUT.Name = "LOW_FLOW_OUTPUT_CUT"
        Me.LOW_FLOW_OUTPUT_CUT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LOW_FLOW_OUTPUT_CUT.Size = New System.Drawing.Size(113, 24)
        Me.LOW_FLOW_OUTPUT_CUT.TabIndex = 0
        Me.LOW_FLOW_OUTPUT_CUT.Text = "低流量カット"
        Me.LOW_FLOW_OUTPUT_CUT.UseVisualStyleBackColor = False
        '
        'LOW_FLOW_OUTPUT_CUTText
        '
        Me.LOW_FLOW_OUTPUT_CUTText.AcceptsReturn = True
        Me.LOW_FLOW_OUTPUT_CUTText.BackColor = System.Drawing.SystemColors.Window
        Me.LOW_FLOW_OUTPUT_CUTText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LOW_FLOW_OUTPUT_CUTText.Enabled = False
        Me.LOW_FLOW_OUTPUT_CUTText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LOW_FLOW_OUTPUT_CUTText.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.LOW_FLOW_OUTPUT_CUTText.Location = New System.Drawing.Point(183, 24)
        Me.LOW_FLOW_OUTPUT_CUTText.MaxLength = 0
        Me.LOW_FLOW_OUTPUT_CUTText.Name = "LOW_FLOW_OUTPUT_CUTText"
        Me.LOW_FLOW_OUTPUT_CUTText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LOW_FLOW_OUTPUT_CUTText.Size = New System.Drawing.Size(130, 32)
        Me.LOW_FLOW_OUTPUT_CUTText.TabIndex = 1
        Me.LOW_FLOW_OUTPUT_CUTText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label2_9
        '
        Me._Label2_9.AutoSize = True
        Me._Label2_9.BackColor = System.Drawing.Color.Transparent
        Me._Label2_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_9, CType(9, Short))
        Me._Label2_9.Location = New System.Drawing.Point(319, 28)
        Me._Label2_9.Name = "_Label2_9"
        Me._Label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_9.Size = New System.Drawing.Size(55, 20)
        Me._Label2_9.TabIndex = 2
        Me._Label2_9.Tag = "1"
        Me._Label2_9.Text = "[m/s]"
        Me._Label2_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Frame8_8
        '
        Me._Frame8_8.BackColor = System.Drawing.Color.Transparent
        Me._Frame8_8.Controls.Add(Me.DAMPINGText)
        Me._Frame8_8.Controls.Add(Me.DAMPING)
        Me._Frame8_8.Controls.Add(Me._Label3_2)
        Me._Frame8_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.SetIndex(Me._Frame8_8, CType(8, Short))
        Me._Frame8_8.Location = New System.Drawing.Point(16, 32)
        Me._Frame8_8.Name = "_Frame8_8"
        Me._Frame8_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_8.Size = New System.Drawing.Size(456, 74)
        Me._Frame8_8.TabIndex = 0
        Me._Frame8_8.TabStop = False
        Me._Frame8_8.Text = "ダンピング"
        '
        'DAMPINGText
        '
        Me.DAMPINGText.AcceptsReturn = True
        Me.DAMPINGText.BackColor = System.Drawing.SystemColors.Window
        Me.DAMPINGText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.DAMPINGText.Enabled = False
        Me.DAMPINGText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DAMPINGText.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DAMPINGText.Location = New System.Drawing.Point(183, 24)
        Me.DAMPINGText.MaxLength = 0
        Me.DAMPINGText.Name = "DAMPINGText"
        Me.DAMPINGText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DAMPINGText.Size = New System.Drawing.Size(130, 32)
        Me.DAMPINGText.TabIndex = 1
        Me.DAMPINGText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DAMPING
        '
        Me.DAMPING.AutoSize = True
        Me.DAMPING.BackColor = System.Drawing.Color.Transparent
        Me.DAMPING.Cursor = System.Windows.Forms.Cursors.Default
        Me.DAMPING.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DAMPING.Location = New System.Drawing.Point(8, 26)
        Me.DAMPING.Name = "DAMPING"
        Me.DAMPING.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DAMPING.Size = New System.Drawing.Size(93, 24)
        Me.DAMPING.TabIndex = 0
        Me.DAMPING.Text = "ダンピング"
        Me.DAMPING.UseVisualStyleBackColor = False
        '
        '_Label3_2
        '
        Me._Label3_2.AutoSize = True
        Me._Label3_2.BackColor = System.Drawing.Color.Transparent
        Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.SetIndex(Me._Label3_2, CType(2, Short))
        Me._Label3_2.Location = New System.Drawing.Point(319, 28)
        Me._Label3_2.Name = "_Label3_2"
        Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_2.Size = New System.Drawing.Size(50, 20)
        Me._Label3_2.TabIndex = 2
        Me._Label3_2.Tag = "1"
        Me._Label3_2.Text = "[sec]"
        Me._Label3_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SetParameter3
        '
        Me.SetParameter3.BackColor = System.Drawing.SystemColors.Control
        Me.SetParameter3.Image = CType(resources.GetObject("SetParameter3.Image"), System.Drawing.Image)
        Me.SetParameter3.Location = New System.Drawing.Point(12, 30)
        Me.SetParameter3.Name = "SetParameter3"
        Me.SetParameter3.Size = New System.Drawing.Size(90, 85)
        Me.SetParameter3.TabIndex = 100
        Me.SetParameter3.Tag = "E"
        Me.SetParameter3.Text = "設定"
        Me.SetParameter3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SetParameter3.UseVisualStyleBackColor = True
        '
        'txtSiteNum2
        '
        Me.txtSiteNum2.BackColor = System.Drawing.Color.White
        Me.txtSiteNum2.Location = New System.Drawing.Point(852, 432)
        Me.txtSiteNum2.Name = "txtSiteNum2"
        Me.txtSiteNum2.ReadOnly = True
        Me.txtSiteNum2.Size = New System.Drawing.Size(133, 32)
        Me.txtSiteNum2.TabIndex = 3
        Me.txtSiteNum2.Text = "1"
        '
        'lbSiteNum2
        '
        Me.lbSiteNum2.Location = New System.Drawing.Point(695, 432)
        Me.lbSiteNum2.Name = "lbSiteNum2"
        Me.lbSiteNum2.Size = New System.Drawing.Size(132, 32)
        Me.lbSiteNum2.TabIndex = 2
        Me.lbSiteNum2.Text = "サイト番号"
        Me.lbSiteNum2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCheck3
        '
        Me.chkCheck3.BackColor = System.Drawing.Color.Transparent
        Me.chkCheck3.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCheck3.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCheck3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCheck3.Location = New System.Drawing.Point(12, 303)
        Me.chkCheck3.Name = "chkCheck3"
        Me.chkCheck3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCheck3.Size = New System.Drawing.Size(90, 45)
        Me.chkCheck3.TabIndex = 103
        Me.chkCheck3.Tag = "1"
        Me.chkCheck3.Text = "Check ON/OFF"
        Me.chkCheck3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCheck3.UseVisualStyleBackColor = False
        '
        'grpOutUnit
        '
        Me.grpOutUnit.BackColor = System.Drawing.Color.Transparent
        Me.grpOutUnit.Controls.Add(Me._Frame8_6)
        Me.grpOutUnit.Controls.Add(Me._Frame8_5)
        Me.grpOutUnit.Controls.Add(Me._Frame8_4)
        Me.grpOutUnit.Controls.Add(Me._Frame8_2)
        Me.grpOutUnit.Controls.Add(Me._Frame8_1)
        Me.grpOutUnit.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOutUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpOutUnit.Location = New System.Drawing.Point(121, 21)
        Me.grpOutUnit.Name = "grpOutUnit"
        Me.grpOutUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpOutUnit.Size = New System.Drawing.Size(359, 440)
        Me.grpOutUnit.TabIndex = 0
        Me.grpOutUnit.TabStop = False
        Me.grpOutUnit.Text = "出力単位"
        '
        '_Frame8_6
        '
        Me._Frame8_6.BackColor = System.Drawing.Color.Transparent
        Me._Frame8_6.Controls.Add(Me.chkNetsuSekisan)
        Me._Frame8_6.Controls.Add(Me.cmbNetsuSekisan)
        Me._Frame8_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.SetIndex(Me._Frame8_6, CType(6, Short))
        Me._Frame8_6.Location = New System.Drawing.Point(22, 350)
        Me._Frame8_6.Name = "_Frame8_6"
        Me._Frame8_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_6.Size = New System.Drawing.Size(317, 73)
        Me._Frame8_6.TabIndex = 2
        Me._Frame8_6.TabStop = False
        '
        'chkNetsuSekisan
        '
        Me.chkNetsuSekisan.AutoSize = True
        Me.chkNetsuSekisan.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNetsuSekisan.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkNetsuSekisan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNetsuSekisan.Location = New System.Drawing.Point(16, 0)
        Me.chkNetsuSekisan.Name = "chkNetsuSekisan"
        Me.chkNetsuSekisan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkNetsuSekisan.Size = New System.Drawing.Size(96, 24)
        Me.chkNetsuSekisan.TabIndex = 0
        Me.chkNetsuSekisan.Text = "熱量積算"
        Me.chkNetsuSekisan.UseVisualStyleBackColor = False
        '
        'cmbNetsuSekisan
        '
        Me.cmbNetsuSekisan.BackColor = System.Drawing.SystemColors.Window
        Me.cmbNetsuSekisan.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbNetsuSekisan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNetsuSekisan.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbNetsuSekisan.Location = New System.Drawing.Point(32, 32)
        Me.cmbNetsuSekisan.Name = "cmbNetsuSekisan"
        Me.cmbNetsuSekisan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbNetsuSekisan.Size = New System.Drawing.Size(161, 28)
        Me.cmbNetsuSekisan.TabIndex = 1
        '
        '_Frame8_5
        '
        Me._Frame8_5.BackColor = System.Drawing.Color.Transparent
        Me._Frame8_5.Controls.Add(Me.cmbNetsuRyuryo)
        Me._Frame8_5.Controls.Add(Me.chkNetsuRyuryo)
        Me._Frame8_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.SetIndex(Me._Frame8_5, CType(5, Short))
        Me._Frame8_5.Location = New System.Drawing.Point(22, 271)
        Me._Frame8_5.Name = "_Frame8_5"
        Me._Frame8_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_5.Size = New System.Drawing.Size(317, 73)
        Me._Frame8_5.TabIndex = 4
        Me._Frame8_5.TabStop = False
        '
        'cmbNetsuRyuryo
        '
        Me.cmbNetsuRyuryo.BackColor = System.Drawing.SystemColors.Window
        Me.cmbNetsuRyuryo.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbNetsuRyuryo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNetsuRyuryo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbNetsuRyuryo.Location = New System.Drawing.Point(32, 32)
        Me.cmbNetsuRyuryo.Name = "cmbNetsuRyuryo"
        Me.cmbNetsuRyuryo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbNetsuRyuryo.Size = New System.Drawing.Size(161, 28)
        Me.cmbNetsuRyuryo.TabIndex = 1
        '
        'chkNetsuRyuryo
        '
        Me.chkNetsuRyuryo.AutoSize = True
        Me.chkNetsuRyuryo.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkNetsuRyuryo.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkNetsuRyuryo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNetsuRyuryo.Location = New System.Drawing.Point(16, 0)
        Me.chkNetsuRyuryo.Name = "chkNetsuRyuryo"
        Me.chkNetsuRyuryo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkNetsuRyuryo.Size = New System.Drawing.Size(79, 24)
        Me.chkNetsuRyuryo.TabIndex = 0
        Me.chkNetsuRyuryo.Text = "熱流量"
        Me.chkNetsuRyuryo.UseVisualStyleBackColor = False
        '
        '_Frame8_4
        '
        Me._Frame8_4.BackColor = System.Drawing.Color.Transparent
        Me._Frame8_4.Controls.Add(Me.chkTemp)
        Me._Frame8_4.Controls.Add(Me.cmbTemp)
        Me._Frame8_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.SetIndex(Me._Frame8_4, CType(4, Short))
        Me._Frame8_4.Location = New System.Drawing.Point(22, 192)
        Me._Frame8_4.Name = "_Frame8_4"
        Me._Frame8_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_4.Size = New System.Drawing.Size(317, 73)
        Me._Frame8_4.TabIndex = 1
        Me._Frame8_4.TabStop = False
        '
        'chkTemp
        '
        Me.chkTemp.AutoSize = True
        Me.chkTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkTemp.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTemp.Location = New System.Drawing.Point(16, 0)
        Me.chkTemp.Name = "chkTemp"
        Me.chkTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTemp.Size = New System.Drawing.Size(62, 24)
        Me.chkTemp.TabIndex = 0
        Me.chkTemp.Text = "温度"
        Me.chkTemp.UseVisualStyleBackColor = False
        '
        'cmbTemp
        '
        Me.cmbTemp.BackColor = System.Drawing.SystemColors.Window
        Me.cmbTemp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbTemp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTemp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbTemp.Location = New System.Drawing.Point(32, 32)
        Me.cmbTemp.Name = "cmbTemp"
        Me.cmbTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbTemp.Size = New System.Drawing.Size(161, 28)
        Me.cmbTemp.TabIndex = 1
        '
        '_Frame8_2
        '
        Me._Frame8_2.BackColor = System.Drawing.Color.Transparent
        Me._Frame8_2.Controls.Add(Me.cmbRyuryoSekisan)
        Me._Frame8_2.Controls.Add(Me.chkRyuryoSekisan)
        Me._Frame8_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.SetIndex(Me._Frame8_2, CType(2, Short))
        Me._Frame8_2.Location = New System.Drawing.Point(22, 112)
        Me._Frame8_2.Name = "_Frame8_2"
        Me._Frame8_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_2.Size = New System.Drawing.Size(317, 73)
        Me._Frame8_2.TabIndex = 3
        Me._Frame8_2.TabStop = False
        '
        'cmbRyuryoSekisan
        '
        Me.cmbRyuryoSekisan.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRyuryoSekisan.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbRyuryoSekisan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRyuryoSekisan.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbRyuryoSekisan.Location = New System.Drawing.Point(32, 32)
        Me.cmbRyuryoSekisan.Name = "cmbRyuryoSekisan"
        Me.cmbRyuryoSekisan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbRyuryoSekisan.Size = New System.Drawing.Size(161, 28)
        Me.cmbRyuryoSekisan.TabIndex = 1
        '
        'chkRyuryoSekisan
        '
        Me.chkRyuryoSekisan.AutoSize = True
        Me.chkRyuryoSekisan.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkRyuryoSekisan.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRyuryoSekisan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRyuryoSekisan.Location = New System.Drawing.Point(16, 0)
        Me.chkRyuryoSekisan.Name = "chkRyuryoSekisan"
        Me.chkRyuryoSekisan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRyuryoSekisan.Size = New System.Drawing.Size(96, 24)
        Me.chkRyuryoSekisan.TabIndex = 0
        Me.chkRyuryoSekisan.Text = "流量積算"
        Me.chkRyuryoSekisan.UseVisualStyleBackColor = False
        '
        '_Frame8_1
        '
        Me._Frame8_1.BackColor = System.Drawing.Color.Transparent
        Me._Frame8_1.Controls.Add(Me.chkRyuryoUnit)
        Me._Frame8_1.Controls.Add(Me.cmbRyuryoUnit)
        Me._Frame8_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.SetIndex(Me._Frame8_1, CType(1, Short))
        Me._Frame8_1.Location = New System.Drawing.Point(22, 33)
        Me._Frame8_1.Name = "_Frame8_1"
        Me._Frame8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_1.Size = New System.Drawing.Size(317, 73)
        Me._Frame8_1.TabIndex = 0
        Me._Frame8_1.TabStop = False
        '
        'chkRyuryoUnit
        '
        Me.chkRyuryoUnit.AutoSize = True
        Me.chkRyuryoUnit.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkRyuryoUnit.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkRyuryoUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRyuryoUnit.Location = New System.Drawing.Point(16, 0)
        Me.chkRyuryoUnit.Name = "chkRyuryoUnit"
        Me.chkRyuryoUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkRyuryoUnit.Size = New System.Drawing.Size(96, 24)
        Me.chkRyuryoUnit.TabIndex = 0
        Me.chkRyuryoUnit.Text = "流量単位"
        Me.chkRyuryoUnit.UseVisualStyleBackColor = False
        '
        'cmbRyuryoUnit
        '
        Me.cmbRyuryoUnit.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRyuryoUnit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbRyuryoUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRyuryoUnit.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbRyuryoUnit.Location = New System.Drawing.Point(32, 32)
        Me.cmbRyuryoUnit.Name = "cmbRyuryoUnit"
        Me.cmbRyuryoUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbRyuryoUnit.Size = New System.Drawing.Size(161, 28)
        Me.cmbRyuryoUnit.TabIndex = 1
        '
        'StatusBar2
        '
        Me.StatusBar2.BackColor = System.Drawing.SystemColors.Control
        Me.StatusBar2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusBar2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar2_Panel1, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel3, Me._StatusBar2_Panel2})
        Me.StatusBar2.Location = New System.Drawing.Point(0, 675)
        Me.StatusBar2.Name = "StatusBar2"
        Me.StatusBar2.Size = New System.Drawing.Size(986, 25)
        Me.StatusBar2.TabIndex = 1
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
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.AutoSize = False
        Me.ToolStripStatusLabel5.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabel5.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(120, 25)
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.AutoSize = False
        Me.ToolStripStatusLabel4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabel4.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(84, 25)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.AutoSize = False
        Me.ToolStripStatusLabel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.ToolStripStatusLabel3.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(84, 25)
        '
        '_StatusBar2_Panel2
        '
        Me._StatusBar2_Panel2.AutoSize = False
        Me._StatusBar2_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._StatusBar2_Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar2_Panel2.Name = "_StatusBar2_Panel2"
        Me._StatusBar2_Panel2.Size = New System.Drawing.Size(70, 25)
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'frmSiteSetting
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
        Me.Name = "frmSiteSetting"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form14"
        Me.SSTab1.ResumeLayout(False)
        Me._SSTab1_TabPage0.ResumeLayout(False)
        Me.grpSiteSet.ResumeLayout(False)
        Me.grpSiteSet.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._SSTab1_TabPage1.ResumeLayout(False)
        Me._SSTab1_TabPage1.PerformLayout()
        Me.fraSensor.ResumeLayout(False)
        Me.fraSensor.PerformLayout()
        Me._Frame8_0.ResumeLayout(False)
        Me._Frame8_0.PerformLayout()
        Me._Frame8_3.ResumeLayout(False)
        Me._SSTab1_TabPage2.ResumeLayout(False)
        Me._SSTab1_TabPage2.PerformLayout()
        Me.grpOutControl.ResumeLayout(False)
        Me._Frame8_10.ResumeLayout(False)
        Me._Frame8_10.PerformLayout()
        Me._Frame8_9.ResumeLayout(False)
        Me._Frame8_9.PerformLayout()
        Me._Frame8_8.ResumeLayout(False)
        Me._Frame8_8.PerformLayout()
        Me.grpOutUnit.ResumeLayout(False)
        Me._Frame8_6.ResumeLayout(False)
        Me._Frame8_6.PerformLayout()
        Me._Frame8_5.ResumeLayout(False)
        Me._Frame8_5.PerformLayout()
        Me._Frame8_4.ResumeLayout(False)
        Me._Frame8_4.PerformLayout()
        Me._Frame8_2.ResumeLayout(False)
        Me._Frame8_2.PerformLayout()
        Me._Frame8_1.ResumeLayout(False)
        Me._Frame8_1.PerformLayout()
        Me.StatusBar2.ResumeLayout(False)
        Me.StatusBar2.PerformLayout()
        CType(Me.Frame8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
