Partial Class Form9
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form9))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdConfScale = New System.Windows.Forms.Button()
        Me.SaveCSV = New System.Windows.Forms.Button()
        Me.Start = New System.Windows.Forms.Button()
        Me.Stop_Renamed = New System.Windows.Forms.Button()
        Me.StatusBar2 = New System.Windows.Forms.StatusStrip()
        Me._StatusBar2_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._StatusBar2_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._StatusBar2_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._StatusBar2_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._StatusBar2_Panel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.txtDiffTemp = New System.Windows.Forms.TextBox()
        Me.txtRTemp = New System.Windows.Forms.TextBox()
        Me.txtNetsuRyuryoPer = New System.Windows.Forms.TextBox()
        Me.txtMNetsuSekisan = New System.Windows.Forms.TextBox()
        Me.txtPNetsuSekisan = New System.Windows.Forms.TextBox()
        Me.txtNetsuRyuryo = New System.Windows.Forms.TextBox()
        Me.txtSTemp = New System.Windows.Forms.TextBox()
        Me.txtMinusSekisanPulse = New System.Windows.Forms.TextBox()
        Me.txtMinusSekisan = New System.Windows.Forms.TextBox()
        Me.txtPlusSekisanPulse = New System.Windows.Forms.TextBox()
        Me.txtPlusSekisan = New System.Windows.Forms.TextBox()
        Me.txtRAS = New System.Windows.Forms.TextBox()
        Me.txtRyusoku = New System.Windows.Forms.TextBox()
        Me.txtRyuryoPer = New System.Windows.Forms.TextBox()
        Me.txtRyuryo = New System.Windows.Forms.TextBox()
        Me.Frame6 = New System.Windows.Forms.GroupBox()
        Me._cmbSelect_1 = New System.Windows.Forms.ComboBox()
        Me._cmbSelect_0 = New System.Windows.Forms.ComboBox()
        Me._lblSelect_1 = New System.Windows.Forms.Label()
        Me._lblSelect_0 = New System.Windows.Forms.Label()
        Me._lblTempUnit_2 = New System.Windows.Forms.Label()
        Me.lblDiffTemp = New System.Windows.Forms.Label()
        Me._lblTempUnit_1 = New System.Windows.Forms.Label()
        Me.lblRTemp = New System.Windows.Forms.Label()
        Me._lblPerUnit_1 = New System.Windows.Forms.Label()
        Me.lblNetsuRyuryoPer = New System.Windows.Forms.Label()
        Me._NetsuSekisanUnit_1 = New System.Windows.Forms.Label()
        Me.lblMNetsuSekisan = New System.Windows.Forms.Label()
        Me.lblPNetsuSekisan = New System.Windows.Forms.Label()
        Me._NetsuSekisanUnit_0 = New System.Windows.Forms.Label()
        Me.lblNetsuRyuryo = New System.Windows.Forms.Label()
        Me.lblNetsuRyuryoUnit = New System.Windows.Forms.Label()
        Me.lblSTemp = New System.Windows.Forms.Label()
        Me._lblTempUnit_0 = New System.Windows.Forms.Label()
        Me.lblMinusSekisanPulse = New System.Windows.Forms.Label()
        Me._lblSekisanUnit_1 = New System.Windows.Forms.Label()
        Me.lblMinusSekisan = New System.Windows.Forms.Label()
        Me.lblPlusSekisanPulse = New System.Windows.Forms.Label()
        Me._lblSekisanUnit_0 = New System.Windows.Forms.Label()
        Me.lblPlusSekisan = New System.Windows.Forms.Label()
        Me.lblRAS = New System.Windows.Forms.Label()
        Me.lblRyusokuUnit = New System.Windows.Forms.Label()
        Me.lblRyusoku = New System.Windows.Forms.Label()
        Me._lblPerUnit_0 = New System.Windows.Forms.Label()
        Me.lblRyuryoUnit = New System.Windows.Forms.Label()
        Me.lblRyuryoPer = New System.Windows.Forms.Label()
        Me.lblRyuryo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog()
        Me.CycleTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblPath = New System.Windows.Forms.Label()
        Me.NetsuSekisanUnit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.cmbSelect = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(Me.components)
        Me.lblPerUnit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblSekisanUnit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblSelect = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblTempUnit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.C1Chart1 = New C1.Win.C1Chart.C1Chart()
        Me.StatusBar2.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame6.SuspendLayout()
        CType(Me.NetsuSekisanUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPerUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSekisanUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTempUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdConfScale
        '
        Me.cmdConfScale.BackColor = System.Drawing.SystemColors.Control
        Me.cmdConfScale.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdConfScale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdConfScale.Location = New System.Drawing.Point(208, 165)
        Me.cmdConfScale.Name = "cmdConfScale"
        Me.cmdConfScale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdConfScale.Size = New System.Drawing.Size(94, 41)
        Me.cmdConfScale.TabIndex = 3
        Me.cmdConfScale.Tag = "E"
        Me.cmdConfScale.Text = "ｽｹｰﾙ設定"
        Me.cmdConfScale.UseVisualStyleBackColor = True
        '
        'SaveCSV
        '
        Me.SaveCSV.BackColor = System.Drawing.SystemColors.Control
        Me.SaveCSV.Cursor = System.Windows.Forms.Cursors.Default
        Me.SaveCSV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SaveCSV.Location = New System.Drawing.Point(308, 165)
        Me.SaveCSV.Name = "SaveCSV"
        Me.SaveCSV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SaveCSV.Size = New System.Drawing.Size(93, 41)
        Me.SaveCSV.TabIndex = 4
        Me.SaveCSV.Tag = "E"
        Me.SaveCSV.Text = "CSV保存"
        Me.SaveCSV.UseVisualStyleBackColor = True
        '
        'Start
        '
        Me.Start.BackColor = System.Drawing.SystemColors.Control
        Me.Start.Cursor = System.Windows.Forms.Cursors.Default
        Me.Start.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Start.Image = CType(resources.GetObject("Start.Image"), System.Drawing.Image)
        Me.Start.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Start.Location = New System.Drawing.Point(9, 165)
        Me.Start.Name = "Start"
        Me.Start.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Start.Size = New System.Drawing.Size(94, 41)
        Me.Start.TabIndex = 1
        Me.Start.Text = "開始"
        Me.Start.UseVisualStyleBackColor = True
        '
        'Stop_Renamed
        '
        Me.Stop_Renamed.BackColor = System.Drawing.SystemColors.Control
        Me.Stop_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.Stop_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Stop_Renamed.Image = CType(resources.GetObject("Stop_Renamed.Image"), System.Drawing.Image)
        Me.Stop_Renamed.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Stop_Renamed.Location = New System.Drawing.Point(109, 165)
        Me.Stop_Renamed.Name = "Stop_Renamed"
        Me.Stop_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Stop_Renamed.Size = New System.Drawing.Size(93, 41)
        Me.Stop_Renamed.TabIndex = 2
        Me.Stop_Renamed.Text = "停止"
        Me.Stop_Renamed.UseVisualStyleBackColor = True
        '
        'StatusBar2
        '
        Me.StatusBar2.BackColor = System.Drawing.SystemColors.Control
        Me.StatusBar2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusBar2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar2_Panel1, Me._StatusBar2_Panel2, Me._StatusBar2_Panel3, Me._StatusBar2_Panel4, Me._StatusBar2_Panel5})
        Me.StatusBar2.Location = New System.Drawing.Point(0, 675)
        Me.StatusBar2.Name = "StatusBar2"
        Me.StatusBar2.Size = New System.Drawing.Size(950, 25)
        Me.StatusBar2.SizingGrip = False
        Me.StatusBar2.TabIndex = 7
        '
        '_StatusBar2_Panel1
        '
        Me._StatusBar2_Panel1.AutoSize = False
        Me._StatusBar2_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._StatusBar2_Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar2_Panel1.Name = "_StatusBar2_Panel1"
        Me._StatusBar2_Panel1.Size = New System.Drawing.Size(540, 25)
        Me._StatusBar2_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_StatusBar2_Panel2
        '
        Me._StatusBar2_Panel2.AutoSize = False
        Me._StatusBar2_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me._StatusBar2_Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar2_Panel2.Name = "_StatusBar2_Panel2"
        Me._StatusBar2_Panel2.Size = New System.Drawing.Size(130, 25)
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
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.Color.Transparent
        Me.Frame5.Controls.Add(Me.txtDiffTemp)
        Me.Frame5.Controls.Add(Me.SaveCSV)
        Me.Frame5.Controls.Add(Me.Stop_Renamed)
        Me.Frame5.Controls.Add(Me.Start)
        Me.Frame5.Controls.Add(Me.cmdConfScale)
        Me.Frame5.Controls.Add(Me.txtRTemp)
        Me.Frame5.Controls.Add(Me.txtNetsuRyuryoPer)
        Me.Frame5.Controls.Add(Me.txtMNetsuSekisan)
        Me.Frame5.Controls.Add(Me.txtPNetsuSekisan)
        Me.Frame5.Controls.Add(Me.txtNetsuRyuryo)
        Me.Frame5.Controls.Add(Me.txtSTemp)
        Me.Frame5.Controls.Add(Me.txtMinusSekisanPulse)
        Me.Frame5.Controls.Add(Me.txtMinusSekisan)
        Me.Frame5.Controls.Add(Me.txtPlusSekisanPulse)
        Me.Frame5.Controls.Add(Me.txtPlusSekisan)
        Me.Frame5.Controls.Add(Me.txtRAS)
        Me.Frame5.Controls.Add(Me.txtRyusoku)
        Me.Frame5.Controls.Add(Me.txtRyuryoPer)
        Me.Frame5.Controls.Add(Me.txtRyuryo)
        Me.Frame5.Controls.Add(Me.Frame6)
        Me.Frame5.Controls.Add(Me._lblTempUnit_2)
        Me.Frame5.Controls.Add(Me.lblDiffTemp)
        Me.Frame5.Controls.Add(Me._lblTempUnit_1)
        Me.Frame5.Controls.Add(Me.lblRTemp)
        Me.Frame5.Controls.Add(Me._lblPerUnit_1)
        Me.Frame5.Controls.Add(Me.lblNetsuRyuryoPer)
        Me.Frame5.Controls.Add(Me._NetsuSekisanUnit_1)
        Me.Frame5.Controls.Add(Me.lblMNetsuSekisan)
        Me.Frame5.Controls.Add(Me.lblPNetsuSekisan)
        Me.Frame5.Controls.Add(Me._NetsuSekisanUnit_0)
        Me.Frame5.Controls.Add(Me.lblNetsuRyuryo)
        Me.Frame5.Controls.Add(Me.lblNetsuRyuryoUnit)
        Me.Frame5.Controls.Add(Me.lblSTemp)
        Me.Frame5.Controls.Add(Me._lblTempUnit_0)
        Me.Frame5.Controls.Add(Me.lblMinusSekisanPulse)
        Me.Frame5.Controls.Add(Me._lblSekisanUnit_1)
        Me.Frame5.Controls.Add(Me.lblMinusSekisan)
        Me.Frame5.Controls.Add(Me.lblPlusSekisanPulse)
        Me.Frame5.Controls.Add(Me._lblSekisanUnit_0)
        Me.Frame5.Controls.Add(Me.lblPlusSekisan)
        Me.Frame5.Controls.Add(Me.lblRAS)
        Me.Frame5.Controls.Add(Me.lblRyusokuUnit)
        Me.Frame5.Controls.Add(Me.lblRyusoku)
        Me.Frame5.Controls.Add(Me._lblPerUnit_0)
        Me.Frame5.Controls.Add(Me.lblRyuryoUnit)
        Me.Frame5.Controls.Add(Me.lblRyuryoPer)
        Me.Frame5.Controls.Add(Me.lblRyuryo)
        Me.Frame5.Controls.Add(Me.Label1)
        Me.Frame5.Controls.Add(Me.Label2)
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(8, 0)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame5.Size = New System.Drawing.Size(937, 217)
        Me.Frame5.TabIndex = 0
        Me.Frame5.TabStop = False
        '
        'txtDiffTemp
        '
        Me.txtDiffTemp.AcceptsReturn = True
        Me.txtDiffTemp.BackColor = System.Drawing.SystemColors.Window
        Me.txtDiffTemp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDiffTemp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDiffTemp.Location = New System.Drawing.Point(760, 176)
        Me.txtDiffTemp.MaxLength = 0
        Me.txtDiffTemp.Name = "txtDiffTemp"
        Me.txtDiffTemp.ReadOnly = True
        Me.txtDiffTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDiffTemp.Size = New System.Drawing.Size(105, 19)
        Me.txtDiffTemp.TabIndex = 45
        Me.txtDiffTemp.TabStop = False
        Me.txtDiffTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRTemp
        '
        Me.txtRTemp.AcceptsReturn = True
        Me.txtRTemp.BackColor = System.Drawing.SystemColors.Window
        Me.txtRTemp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRTemp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRTemp.Location = New System.Drawing.Point(584, 176)
        Me.txtRTemp.MaxLength = 0
        Me.txtRTemp.Name = "txtRTemp"
        Me.txtRTemp.ReadOnly = True
        Me.txtRTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRTemp.Size = New System.Drawing.Size(105, 19)
        Me.txtRTemp.TabIndex = 42
        Me.txtRTemp.TabStop = False
        Me.txtRTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNetsuRyuryoPer
        '
        Me.txtNetsuRyuryoPer.AcceptsReturn = True
        Me.txtNetsuRyuryoPer.BackColor = System.Drawing.SystemColors.Window
        Me.txtNetsuRyuryoPer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNetsuRyuryoPer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNetsuRyuryoPer.Location = New System.Drawing.Point(408, 128)
        Me.txtNetsuRyuryoPer.MaxLength = 0
        Me.txtNetsuRyuryoPer.Name = "txtNetsuRyuryoPer"
        Me.txtNetsuRyuryoPer.ReadOnly = True
        Me.txtNetsuRyuryoPer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNetsuRyuryoPer.Size = New System.Drawing.Size(105, 19)
        Me.txtNetsuRyuryoPer.TabIndex = 30
        Me.txtNetsuRyuryoPer.TabStop = False
        Me.txtNetsuRyuryoPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMNetsuSekisan
        '
        Me.txtMNetsuSekisan.AcceptsReturn = True
        Me.txtMNetsuSekisan.BackColor = System.Drawing.SystemColors.Window
        Me.txtMNetsuSekisan.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMNetsuSekisan.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMNetsuSekisan.Location = New System.Drawing.Point(760, 128)
        Me.txtMNetsuSekisan.MaxLength = 0
        Me.txtMNetsuSekisan.Name = "txtMNetsuSekisan"
        Me.txtMNetsuSekisan.ReadOnly = True
        Me.txtMNetsuSekisan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMNetsuSekisan.Size = New System.Drawing.Size(105, 19)
        Me.txtMNetsuSekisan.TabIndex = 36
        Me.txtMNetsuSekisan.TabStop = False
        Me.txtMNetsuSekisan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPNetsuSekisan
        '
        Me.txtPNetsuSekisan.AcceptsReturn = True
        Me.txtPNetsuSekisan.BackColor = System.Drawing.SystemColors.Window
        Me.txtPNetsuSekisan.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPNetsuSekisan.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPNetsuSekisan.Location = New System.Drawing.Point(584, 128)
        Me.txtPNetsuSekisan.MaxLength = 0
        Me.txtPNetsuSekisan.Name = "txtPNetsuSekisan"
        Me.txtPNetsuSekisan.ReadOnly = True
        Me.txtPNetsuSekisan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPNetsuSekisan.Size = New System.Drawing.Size(105, 19)
        Me.txtPNetsuSekisan.TabIndex = 33
        Me.txtPNetsuSekisan.TabStop = False
        Me.txtPNetsuSekisan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNetsuRyuryo
        '
        Me.txtNetsuRyuryo.AcceptsReturn = True
        Me.txtNetsuRyuryo.BackColor = System.Drawing.SystemColors.Window
        Me.txtNetsuRyuryo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNetsuRyuryo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNetsuRyuryo.Location = New System.Drawing.Point(232, 128)
        Me.txtNetsuRyuryo.MaxLength = 0
        Me.txtNetsuRyuryo.Name = "txtNetsuRyuryo"
        Me.txtNetsuRyuryo.ReadOnly = True
        Me.txtNetsuRyuryo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNetsuRyuryo.Size = New System.Drawing.Size(105, 19)
        Me.txtNetsuRyuryo.TabIndex = 27
        Me.txtNetsuRyuryo.TabStop = False
        Me.txtNetsuRyuryo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSTemp
        '
        Me.txtSTemp.AcceptsReturn = True
        Me.txtSTemp.BackColor = System.Drawing.SystemColors.Window
        Me.txtSTemp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSTemp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSTemp.Location = New System.Drawing.Point(408, 176)
        Me.txtSTemp.MaxLength = 0
        Me.txtSTemp.Name = "txtSTemp"
        Me.txtSTemp.ReadOnly = True
        Me.txtSTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSTemp.Size = New System.Drawing.Size(105, 19)
        Me.txtSTemp.TabIndex = 39
        Me.txtSTemp.TabStop = False
        Me.txtSTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMinusSekisanPulse
        '
        Me.txtMinusSekisanPulse.AcceptsReturn = True
        Me.txtMinusSekisanPulse.BackColor = System.Drawing.SystemColors.Window
        Me.txtMinusSekisanPulse.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMinusSekisanPulse.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMinusSekisanPulse.Location = New System.Drawing.Point(760, 80)
        Me.txtMinusSekisanPulse.MaxLength = 0
        Me.txtMinusSekisanPulse.Name = "txtMinusSekisanPulse"
        Me.txtMinusSekisanPulse.ReadOnly = True
        Me.txtMinusSekisanPulse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMinusSekisanPulse.Size = New System.Drawing.Size(105, 19)
        Me.txtMinusSekisanPulse.TabIndex = 25
        Me.txtMinusSekisanPulse.TabStop = False
        Me.txtMinusSekisanPulse.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMinusSekisan
        '
        Me.txtMinusSekisan.AcceptsReturn = True
        Me.txtMinusSekisan.BackColor = System.Drawing.SystemColors.Window
        Me.txtMinusSekisan.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMinusSekisan.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMinusSekisan.Location = New System.Drawing.Point(760, 32)
        Me.txtMinusSekisan.MaxLength = 0
        Me.txtMinusSekisan.Name = "txtMinusSekisan"
        Me.txtMinusSekisan.ReadOnly = True
        Me.txtMinusSekisan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMinusSekisan.Size = New System.Drawing.Size(105, 19)
        Me.txtMinusSekisan.TabIndex = 15
        Me.txtMinusSekisan.TabStop = False
        Me.txtMinusSekisan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPlusSekisanPulse
        '
        Me.txtPlusSekisanPulse.AcceptsReturn = True
        Me.txtPlusSekisanPulse.BackColor = System.Drawing.SystemColors.Window
        Me.txtPlusSekisanPulse.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPlusSekisanPulse.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPlusSekisanPulse.Location = New System.Drawing.Point(584, 80)
        Me.txtPlusSekisanPulse.MaxLength = 0
        Me.txtPlusSekisanPulse.Name = "txtPlusSekisanPulse"
        Me.txtPlusSekisanPulse.ReadOnly = True
        Me.txtPlusSekisanPulse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPlusSekisanPulse.Size = New System.Drawing.Size(105, 19)
        Me.txtPlusSekisanPulse.TabIndex = 23
        Me.txtPlusSekisanPulse.TabStop = False
        Me.txtPlusSekisanPulse.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPlusSekisan
        '
        Me.txtPlusSekisan.AcceptsReturn = True
        Me.txtPlusSekisan.BackColor = System.Drawing.SystemColors.Window
        Me.txtPlusSekisan.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPlusSekisan.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPlusSekisan.Location = New System.Drawing.Point(584, 32)
        Me.txtPlusSekisan.MaxLength = 0
        Me.txtPlusSekisan.Name = "txtPlusSekisan"
        Me.txtPlusSekisan.ReadOnly = True
        Me.txtPlusSekisan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPlusSekisan.Size = New System.Drawing.Size(105, 19)
        Me.txtPlusSekisan.TabIndex = 12
        Me.txtPlusSekisan.TabStop = False
        Me.txtPlusSekisan.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRAS
        '
        Me.txtRAS.AcceptsReturn = True
        Me.txtRAS.BackColor = System.Drawing.SystemColors.Window
        Me.txtRAS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRAS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRAS.Location = New System.Drawing.Point(408, 80)
        Me.txtRAS.MaxLength = 0
        Me.txtRAS.Name = "txtRAS"
        Me.txtRAS.ReadOnly = True
        Me.txtRAS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRAS.Size = New System.Drawing.Size(161, 19)
        Me.txtRAS.TabIndex = 21
        Me.txtRAS.TabStop = False
        '
        'txtRyusoku
        '
        Me.txtRyusoku.AcceptsReturn = True
        Me.txtRyusoku.BackColor = System.Drawing.SystemColors.Window
        Me.txtRyusoku.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRyusoku.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRyusoku.Location = New System.Drawing.Point(408, 32)
        Me.txtRyusoku.MaxLength = 0
        Me.txtRyusoku.Name = "txtRyusoku"
        Me.txtRyusoku.ReadOnly = True
        Me.txtRyusoku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRyusoku.Size = New System.Drawing.Size(105, 19)
        Me.txtRyusoku.TabIndex = 9
        Me.txtRyusoku.TabStop = False
        Me.txtRyusoku.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRyuryoPer
        '
        Me.txtRyuryoPer.AcceptsReturn = True
        Me.txtRyuryoPer.BackColor = System.Drawing.SystemColors.Window
        Me.txtRyuryoPer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRyuryoPer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRyuryoPer.Location = New System.Drawing.Point(232, 80)
        Me.txtRyuryoPer.MaxLength = 0
        Me.txtRyuryoPer.Name = "txtRyuryoPer"
        Me.txtRyuryoPer.ReadOnly = True
        Me.txtRyuryoPer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRyuryoPer.Size = New System.Drawing.Size(105, 19)
        Me.txtRyuryoPer.TabIndex = 18
        Me.txtRyuryoPer.TabStop = False
        Me.txtRyuryoPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRyuryo
        '
        Me.txtRyuryo.AcceptsReturn = True
        Me.txtRyuryo.BackColor = System.Drawing.SystemColors.Window
        Me.txtRyuryo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRyuryo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRyuryo.Location = New System.Drawing.Point(232, 32)
        Me.txtRyuryo.MaxLength = 0
        Me.txtRyuryo.Name = "txtRyuryo"
        Me.txtRyuryo.ReadOnly = True
        Me.txtRyuryo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRyuryo.Size = New System.Drawing.Size(105, 19)
        Me.txtRyuryo.TabIndex = 6
        Me.txtRyuryo.TabStop = False
        Me.txtRyuryo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.Color.Transparent
        Me.Frame6.Controls.Add(Me._cmbSelect_1)
        Me.Frame6.Controls.Add(Me._cmbSelect_0)
        Me.Frame6.Controls.Add(Me._lblSelect_1)
        Me.Frame6.Controls.Add(Me._lblSelect_0)
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(8, 16)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame6.Size = New System.Drawing.Size(213, 131)
        Me.Frame6.TabIndex = 0
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "瞬時値"
        '
        '_cmbSelect_1
        '
        Me._cmbSelect_1.BackColor = System.Drawing.SystemColors.Window
        Me._cmbSelect_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmbSelect_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmbSelect_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSelect.SetIndex(Me._cmbSelect_1, CType(1, Short))
        Me._cmbSelect_1.Location = New System.Drawing.Point(6, 96)
        Me._cmbSelect_1.Name = "_cmbSelect_1"
        Me._cmbSelect_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmbSelect_1.Size = New System.Drawing.Size(201, 20)
        Me._cmbSelect_1.TabIndex = 3
        '
        '_cmbSelect_0
        '
        Me._cmbSelect_0.BackColor = System.Drawing.SystemColors.Window
        Me._cmbSelect_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmbSelect_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._cmbSelect_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSelect.SetIndex(Me._cmbSelect_0, CType(0, Short))
        Me._cmbSelect_0.Location = New System.Drawing.Point(6, 40)
        Me._cmbSelect_0.Name = "_cmbSelect_0"
        Me._cmbSelect_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmbSelect_0.Size = New System.Drawing.Size(201, 20)
        Me._cmbSelect_0.TabIndex = 1
        '
        '_lblSelect_1
        '
        Me._lblSelect_1.AutoSize = True
        Me._lblSelect_1.BackColor = System.Drawing.Color.Transparent
        Me._lblSelect_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSelect_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSelect.SetIndex(Me._lblSelect_1, CType(1, Short))
        Me._lblSelect_1.Location = New System.Drawing.Point(6, 72)
        Me._lblSelect_1.Name = "_lblSelect_1"
        Me._lblSelect_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSelect_1.Size = New System.Drawing.Size(35, 12)
        Me._lblSelect_1.TabIndex = 2
        Me._lblSelect_1.Tag = "3"
        Me._lblSelect_1.Text = "表示2"
        Me._lblSelect_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblSelect_0
        '
        Me._lblSelect_0.AutoSize = True
        Me._lblSelect_0.BackColor = System.Drawing.Color.Transparent
        Me._lblSelect_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSelect_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSelect.SetIndex(Me._lblSelect_0, CType(0, Short))
        Me._lblSelect_0.Location = New System.Drawing.Point(6, 19)
        Me._lblSelect_0.Name = "_lblSelect_0"
        Me._lblSelect_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSelect_0.Size = New System.Drawing.Size(35, 12)
        Me._lblSelect_0.TabIndex = 0
        Me._lblSelect_0.Tag = "3"
        Me._lblSelect_0.Text = "表示1"
        Me._lblSelect_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblTempUnit_2
        '
        Me._lblTempUnit_2.BackColor = System.Drawing.Color.Transparent
        Me._lblTempUnit_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTempUnit_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTempUnit.SetIndex(Me._lblTempUnit_2, CType(2, Short))
        Me._lblTempUnit_2.Location = New System.Drawing.Point(872, 180)
        Me._lblTempUnit_2.Name = "_lblTempUnit_2"
        Me._lblTempUnit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTempUnit_2.Size = New System.Drawing.Size(41, 17)
        Me._lblTempUnit_2.TabIndex = 46
        Me._lblTempUnit_2.Tag = "2"
        Me._lblTempUnit_2.Text = "[℃]"
        '
        'lblDiffTemp
        '
        Me.lblDiffTemp.AutoSize = True
        Me.lblDiffTemp.BackColor = System.Drawing.Color.Transparent
        Me.lblDiffTemp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDiffTemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDiffTemp.Location = New System.Drawing.Point(760, 156)
        Me.lblDiffTemp.Name = "lblDiffTemp"
        Me.lblDiffTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDiffTemp.Size = New System.Drawing.Size(41, 12)
        Me.lblDiffTemp.TabIndex = 44
        Me.lblDiffTemp.Tag = "1"
        Me.lblDiffTemp.Text = "温度差"
        '
        '_lblTempUnit_1
        '
        Me._lblTempUnit_1.BackColor = System.Drawing.Color.Transparent
        Me._lblTempUnit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTempUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTempUnit.SetIndex(Me._lblTempUnit_1, CType(1, Short))
        Me._lblTempUnit_1.Location = New System.Drawing.Point(696, 179)
        Me._lblTempUnit_1.Name = "_lblTempUnit_1"
        Me._lblTempUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTempUnit_1.Size = New System.Drawing.Size(41, 17)
        Me._lblTempUnit_1.TabIndex = 43
        Me._lblTempUnit_1.Tag = "2"
        Me._lblTempUnit_1.Text = "[℃]"
        '
        'lblRTemp
        '
        Me.lblRTemp.AutoSize = True
        Me.lblRTemp.BackColor = System.Drawing.Color.Transparent
        Me.lblRTemp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRTemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRTemp.Location = New System.Drawing.Point(582, 156)
        Me.lblRTemp.Name = "lblRTemp"
        Me.lblRTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRTemp.Size = New System.Drawing.Size(49, 12)
        Me.lblRTemp.TabIndex = 41
        Me.lblRTemp.Tag = "1"
        Me.lblRTemp.Text = "返り温度"
        '
        '_lblPerUnit_1
        '
        Me._lblPerUnit_1.BackColor = System.Drawing.Color.Transparent
        Me._lblPerUnit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPerUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPerUnit.SetIndex(Me._lblPerUnit_1, CType(1, Short))
        Me._lblPerUnit_1.Location = New System.Drawing.Point(520, 136)
        Me._lblPerUnit_1.Name = "_lblPerUnit_1"
        Me._lblPerUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPerUnit_1.Size = New System.Drawing.Size(41, 17)
        Me._lblPerUnit_1.TabIndex = 31
        Me._lblPerUnit_1.Tag = "2"
        Me._lblPerUnit_1.Text = "[%]"
        '
        'lblNetsuRyuryoPer
        '
        Me.lblNetsuRyuryoPer.AutoSize = True
        Me.lblNetsuRyuryoPer.BackColor = System.Drawing.Color.Transparent
        Me.lblNetsuRyuryoPer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNetsuRyuryoPer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNetsuRyuryoPer.Location = New System.Drawing.Point(408, 112)
        Me.lblNetsuRyuryoPer.Name = "lblNetsuRyuryoPer"
        Me.lblNetsuRyuryoPer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNetsuRyuryoPer.Size = New System.Drawing.Size(47, 12)
        Me.lblNetsuRyuryoPer.TabIndex = 29
        Me.lblNetsuRyuryoPer.Tag = "1"
        Me.lblNetsuRyuryoPer.Text = "熱流量%"
        '
        '_NetsuSekisanUnit_1
        '
        Me._NetsuSekisanUnit_1.BackColor = System.Drawing.Color.Transparent
        Me._NetsuSekisanUnit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._NetsuSekisanUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NetsuSekisanUnit.SetIndex(Me._NetsuSekisanUnit_1, CType(1, Short))
        Me._NetsuSekisanUnit_1.Location = New System.Drawing.Point(872, 136)
        Me._NetsuSekisanUnit_1.Name = "_NetsuSekisanUnit_1"
        Me._NetsuSekisanUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._NetsuSekisanUnit_1.Size = New System.Drawing.Size(41, 17)
        Me._NetsuSekisanUnit_1.TabIndex = 37
        Me._NetsuSekisanUnit_1.Tag = "2"
        Me._NetsuSekisanUnit_1.Text = "[MJ]"
        '
        'lblMNetsuSekisan
        '
        Me.lblMNetsuSekisan.AutoSize = True
        Me.lblMNetsuSekisan.BackColor = System.Drawing.Color.Transparent
        Me.lblMNetsuSekisan.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMNetsuSekisan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMNetsuSekisan.Location = New System.Drawing.Point(760, 112)
        Me.lblMNetsuSekisan.Name = "lblMNetsuSekisan"
        Me.lblMNetsuSekisan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMNetsuSekisan.Size = New System.Drawing.Size(65, 12)
        Me.lblMNetsuSekisan.TabIndex = 35
        Me.lblMNetsuSekisan.Tag = "1"
        Me.lblMNetsuSekisan.Text = "－熱量積算"
        '
        'lblPNetsuSekisan
        '
        Me.lblPNetsuSekisan.AutoSize = True
        Me.lblPNetsuSekisan.BackColor = System.Drawing.Color.Transparent
        Me.lblPNetsuSekisan.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPNetsuSekisan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPNetsuSekisan.Location = New System.Drawing.Point(584, 112)
        Me.lblPNetsuSekisan.Name = "lblPNetsuSekisan"
        Me.lblPNetsuSekisan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPNetsuSekisan.Size = New System.Drawing.Size(65, 12)
        Me.lblPNetsuSekisan.TabIndex = 32
        Me.lblPNetsuSekisan.Tag = "1"
        Me.lblPNetsuSekisan.Text = "＋熱量積算"
        '
        '_NetsuSekisanUnit_0
        '
        Me._NetsuSekisanUnit_0.BackColor = System.Drawing.Color.Transparent
        Me._NetsuSekisanUnit_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._NetsuSekisanUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NetsuSekisanUnit.SetIndex(Me._NetsuSekisanUnit_0, CType(0, Short))
        Me._NetsuSekisanUnit_0.Location = New System.Drawing.Point(696, 136)
        Me._NetsuSekisanUnit_0.Name = "_NetsuSekisanUnit_0"
        Me._NetsuSekisanUnit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._NetsuSekisanUnit_0.Size = New System.Drawing.Size(41, 17)
        Me._NetsuSekisanUnit_0.TabIndex = 34
        Me._NetsuSekisanUnit_0.Tag = "2"
        Me._NetsuSekisanUnit_0.Text = "[MJ]"
        '
        'lblNetsuRyuryo
        '
        Me.lblNetsuRyuryo.AutoSize = True
        Me.lblNetsuRyuryo.BackColor = System.Drawing.Color.Transparent
        Me.lblNetsuRyuryo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNetsuRyuryo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNetsuRyuryo.Location = New System.Drawing.Point(232, 112)
        Me.lblNetsuRyuryo.Name = "lblNetsuRyuryo"
        Me.lblNetsuRyuryo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNetsuRyuryo.Size = New System.Drawing.Size(41, 12)
        Me.lblNetsuRyuryo.TabIndex = 26
        Me.lblNetsuRyuryo.Tag = "1"
        Me.lblNetsuRyuryo.Text = "熱流量"
        '
        'lblNetsuRyuryoUnit
        '
        Me.lblNetsuRyuryoUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblNetsuRyuryoUnit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNetsuRyuryoUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNetsuRyuryoUnit.Location = New System.Drawing.Point(344, 136)
        Me.lblNetsuRyuryoUnit.Name = "lblNetsuRyuryoUnit"
        Me.lblNetsuRyuryoUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNetsuRyuryoUnit.Size = New System.Drawing.Size(55, 17)
        Me.lblNetsuRyuryoUnit.TabIndex = 28
        Me.lblNetsuRyuryoUnit.Tag = "2"
        Me.lblNetsuRyuryoUnit.Text = "[MJ/h]"
        '
        'lblSTemp
        '
        Me.lblSTemp.AutoSize = True
        Me.lblSTemp.BackColor = System.Drawing.Color.Transparent
        Me.lblSTemp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSTemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSTemp.Location = New System.Drawing.Point(408, 156)
        Me.lblSTemp.Name = "lblSTemp"
        Me.lblSTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSTemp.Size = New System.Drawing.Size(49, 12)
        Me.lblSTemp.TabIndex = 38
        Me.lblSTemp.Tag = "1"
        Me.lblSTemp.Text = "送り温度"
        '
        '_lblTempUnit_0
        '
        Me._lblTempUnit_0.BackColor = System.Drawing.Color.Transparent
        Me._lblTempUnit_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblTempUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTempUnit.SetIndex(Me._lblTempUnit_0, CType(0, Short))
        Me._lblTempUnit_0.Location = New System.Drawing.Point(520, 180)
        Me._lblTempUnit_0.Name = "_lblTempUnit_0"
        Me._lblTempUnit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblTempUnit_0.Size = New System.Drawing.Size(41, 17)
        Me._lblTempUnit_0.TabIndex = 40
        Me._lblTempUnit_0.Tag = "2"
        Me._lblTempUnit_0.Text = "[℃]"
        '
        'lblMinusSekisanPulse
        '
        Me.lblMinusSekisanPulse.AutoSize = True
        Me.lblMinusSekisanPulse.BackColor = System.Drawing.Color.Transparent
        Me.lblMinusSekisanPulse.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMinusSekisanPulse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMinusSekisanPulse.Location = New System.Drawing.Point(760, 64)
        Me.lblMinusSekisanPulse.Name = "lblMinusSekisanPulse"
        Me.lblMinusSekisanPulse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMinusSekisanPulse.Size = New System.Drawing.Size(66, 12)
        Me.lblMinusSekisanPulse.TabIndex = 24
        Me.lblMinusSekisanPulse.Tag = "1"
        Me.lblMinusSekisanPulse.Text = "ｱﾅﾛｸﾞ入力2"
        '
        '_lblSekisanUnit_1
        '
        Me._lblSekisanUnit_1.BackColor = System.Drawing.Color.Transparent
        Me._lblSekisanUnit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSekisanUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSekisanUnit.SetIndex(Me._lblSekisanUnit_1, CType(1, Short))
        Me._lblSekisanUnit_1.Location = New System.Drawing.Point(872, 40)
        Me._lblSekisanUnit_1.Name = "_lblSekisanUnit_1"
        Me._lblSekisanUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSekisanUnit_1.Size = New System.Drawing.Size(57, 17)
        Me._lblSekisanUnit_1.TabIndex = 16
        Me._lblSekisanUnit_1.Tag = "2"
        Me._lblSekisanUnit_1.Text = "[積算単位]"
        '
        'lblMinusSekisan
        '
        Me.lblMinusSekisan.AutoSize = True
        Me.lblMinusSekisan.BackColor = System.Drawing.Color.Transparent
        Me.lblMinusSekisan.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMinusSekisan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMinusSekisan.Location = New System.Drawing.Point(760, 16)
        Me.lblMinusSekisan.Name = "lblMinusSekisan"
        Me.lblMinusSekisan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMinusSekisan.Size = New System.Drawing.Size(65, 12)
        Me.lblMinusSekisan.TabIndex = 14
        Me.lblMinusSekisan.Tag = "1"
        Me.lblMinusSekisan.Text = "－積算流量"
        '
        'lblPlusSekisanPulse
        '
        Me.lblPlusSekisanPulse.AutoSize = True
        Me.lblPlusSekisanPulse.BackColor = System.Drawing.Color.Transparent
        Me.lblPlusSekisanPulse.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlusSekisanPulse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlusSekisanPulse.Location = New System.Drawing.Point(584, 64)
        Me.lblPlusSekisanPulse.Name = "lblPlusSekisanPulse"
        Me.lblPlusSekisanPulse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlusSekisanPulse.Size = New System.Drawing.Size(66, 12)
        Me.lblPlusSekisanPulse.TabIndex = 22
        Me.lblPlusSekisanPulse.Tag = "1"
        Me.lblPlusSekisanPulse.Text = "ｱﾅﾛｸﾞ入力1"
        '
        '_lblSekisanUnit_0
        '
        Me._lblSekisanUnit_0.BackColor = System.Drawing.Color.Transparent
        Me._lblSekisanUnit_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSekisanUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSekisanUnit.SetIndex(Me._lblSekisanUnit_0, CType(0, Short))
        Me._lblSekisanUnit_0.Location = New System.Drawing.Point(696, 40)
        Me._lblSekisanUnit_0.Name = "_lblSekisanUnit_0"
        Me._lblSekisanUnit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSekisanUnit_0.Size = New System.Drawing.Size(57, 17)
        Me._lblSekisanUnit_0.TabIndex = 13
        Me._lblSekisanUnit_0.Tag = "2"
        Me._lblSekisanUnit_0.Text = "[積算単位]"
        '
        'lblPlusSekisan
        '
        Me.lblPlusSekisan.AutoSize = True
        Me.lblPlusSekisan.BackColor = System.Drawing.Color.Transparent
        Me.lblPlusSekisan.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlusSekisan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlusSekisan.Location = New System.Drawing.Point(582, 15)
        Me.lblPlusSekisan.Name = "lblPlusSekisan"
        Me.lblPlusSekisan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlusSekisan.Size = New System.Drawing.Size(65, 12)
        Me.lblPlusSekisan.TabIndex = 11
        Me.lblPlusSekisan.Tag = "1"
        Me.lblPlusSekisan.Text = "＋積算流量"
        '
        'lblRAS
        '
        Me.lblRAS.AutoSize = True
        Me.lblRAS.BackColor = System.Drawing.Color.Transparent
        Me.lblRAS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRAS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRAS.Location = New System.Drawing.Point(408, 64)
        Me.lblRAS.Name = "lblRAS"
        Me.lblRAS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRAS.Size = New System.Drawing.Size(28, 12)
        Me.lblRAS.TabIndex = 20
        Me.lblRAS.Tag = "1"
        Me.lblRAS.Text = "RAS"
        '
        'lblRyusokuUnit
        '
        Me.lblRyusokuUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblRyusokuUnit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRyusokuUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRyusokuUnit.Location = New System.Drawing.Point(520, 40)
        Me.lblRyusokuUnit.Name = "lblRyusokuUnit"
        Me.lblRyusokuUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRyusokuUnit.Size = New System.Drawing.Size(49, 17)
        Me.lblRyusokuUnit.TabIndex = 10
        Me.lblRyusokuUnit.Tag = "2"
        Me.lblRyusokuUnit.Text = "[m/s]"
        '
        'lblRyusoku
        '
        Me.lblRyusoku.AutoSize = True
        Me.lblRyusoku.BackColor = System.Drawing.Color.Transparent
        Me.lblRyusoku.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRyusoku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRyusoku.Location = New System.Drawing.Point(408, 15)
        Me.lblRyusoku.Name = "lblRyusoku"
        Me.lblRyusoku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRyusoku.Size = New System.Drawing.Size(29, 12)
        Me.lblRyusoku.TabIndex = 8
        Me.lblRyusoku.Tag = "1"
        Me.lblRyusoku.Text = "流速"
        '
        '_lblPerUnit_0
        '
        Me._lblPerUnit_0.BackColor = System.Drawing.Color.Transparent
        Me._lblPerUnit_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblPerUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPerUnit.SetIndex(Me._lblPerUnit_0, CType(0, Short))
        Me._lblPerUnit_0.Location = New System.Drawing.Point(344, 88)
        Me._lblPerUnit_0.Name = "_lblPerUnit_0"
        Me._lblPerUnit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblPerUnit_0.Size = New System.Drawing.Size(41, 17)
        Me._lblPerUnit_0.TabIndex = 19
        Me._lblPerUnit_0.Tag = "2"
        Me._lblPerUnit_0.Text = "[%]"
        '
        'lblRyuryoUnit
        '
        Me.lblRyuryoUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblRyuryoUnit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRyuryoUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRyuryoUnit.Location = New System.Drawing.Point(344, 40)
        Me.lblRyuryoUnit.Name = "lblRyuryoUnit"
        Me.lblRyuryoUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRyuryoUnit.Size = New System.Drawing.Size(63, 17)
        Me.lblRyuryoUnit.TabIndex = 7
        Me.lblRyuryoUnit.Tag = "2"
        Me.lblRyuryoUnit.Text = "[流量単位]"
        '
        'lblRyuryoPer
        '
        Me.lblRyuryoPer.AutoSize = True
        Me.lblRyuryoPer.BackColor = System.Drawing.Color.Transparent
        Me.lblRyuryoPer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRyuryoPer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRyuryoPer.Location = New System.Drawing.Point(232, 64)
        Me.lblRyuryoPer.Name = "lblRyuryoPer"
        Me.lblRyuryoPer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRyuryoPer.Size = New System.Drawing.Size(35, 12)
        Me.lblRyuryoPer.TabIndex = 17
        Me.lblRyuryoPer.Tag = "1"
        Me.lblRyuryoPer.Text = "流量%"
        '
        'lblRyuryo
        '
        Me.lblRyuryo.AutoSize = True
        Me.lblRyuryo.BackColor = System.Drawing.Color.Transparent
        Me.lblRyuryo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRyuryo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRyuryo.Location = New System.Drawing.Point(232, 15)
        Me.lblRyuryo.Name = "lblRyuryo"
        Me.lblRyuryo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRyuryo.Size = New System.Drawing.Size(29, 12)
        Me.lblRyuryo.TabIndex = 5
        Me.lblRyuryo.Tag = "1"
        Me.lblRyuryo.Text = "流量"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(480, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(145, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(504, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(73, 17)
        Me.Label2.TabIndex = 6
        Me.Label2.Visible = False
        '
        'CycleTimer
        '
        Me.CycleTimer.Interval = 1
        '
        'lblPath
        '
        Me.lblPath.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPath.Location = New System.Drawing.Point(304, 184)
        Me.lblPath.Name = "lblPath"
        Me.lblPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPath.Size = New System.Drawing.Size(89, 17)
        Me.lblPath.TabIndex = 45
        Me.lblPath.Text = "CSVﾌｧｲﾙ保存先"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'C1Chart1
        '
        Me.C1Chart1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.C1Chart1.Location = New System.Drawing.Point(-16, 223)
        Me.C1Chart1.Name = "C1Chart1"
        Me.C1Chart1.PropBag = resources.GetString("C1Chart1.PropBag")
        Me.C1Chart1.Size = New System.Drawing.Size(979, 451)
        Me.C1Chart1.TabIndex = 46
        Me.C1Chart1.Tag = "E"
        '
        'Form9
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(950, 700)
        Me.Controls.Add(Me.StatusBar2)
        Me.Controls.Add(Me.C1Chart1)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.lblPath)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "Form9"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "計測"
        Me.StatusBar2.ResumeLayout(False)
        Me.StatusBar2.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame6.ResumeLayout(False)
        Me.Frame6.PerformLayout()
        CType(Me.NetsuSekisanUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPerUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSekisanUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTempUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
