<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalc
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'フォームが Windows フォーム デザイナで必要です。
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
	Public WithEvents txtResult2Text As System.Windows.Forms.TextBox
	Public WithEvents txtResult1Text As System.Windows.Forms.TextBox
	Public WithEvents ExecuteCalc As System.Windows.Forms.Button
	Public WithEvents SENSOR_TYPECombo As System.Windows.Forms.ComboBox
	Public WithEvents SENSOR_MOUNTCombo As System.Windows.Forms.ComboBox
	Public WithEvents OUTER_DIAMETERText As System.Windows.Forms.TextBox
	Public WithEvents PIPE_MATERIALCombo As System.Windows.Forms.ComboBox
	Public WithEvents TRANS_FREQUENCYText As System.Windows.Forms.TextBox
	Public WithEvents LINING_MATERIALCombo As System.Windows.Forms.ComboBox
	Public WithEvents LINING_S_VText As System.Windows.Forms.TextBox
	Public WithEvents LINING_THICKNESSText As System.Windows.Forms.TextBox
	Public WithEvents KIND_OF_FLUIDCombo As System.Windows.Forms.ComboBox
	Public WithEvents FLUID_S_VText As System.Windows.Forms.TextBox
	Public WithEvents WALL_THICKNESSText As System.Windows.Forms.TextBox
	Public WithEvents lblMount2Sensor As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents MOUNT_SIZE2 As System.Windows.Forms.Label
	Public WithEvents MOUNT_SIZE1 As System.Windows.Forms.Label
	Public WithEvents fraResult As System.Windows.Forms.GroupBox
	Public WithEvents _lblRequired_10 As System.Windows.Forms.Label
	Public WithEvents _lblRequired_9 As System.Windows.Forms.Label
	Public WithEvents _lblRequired_8 As System.Windows.Forms.Label
	Public WithEvents _lblRequired_7 As System.Windows.Forms.Label
	Public WithEvents _lblRequired_6 As System.Windows.Forms.Label
	Public WithEvents _lblRequired_5 As System.Windows.Forms.Label
	Public WithEvents _lblRequired_4 As System.Windows.Forms.Label
	Public WithEvents _lblRequired_3 As System.Windows.Forms.Label
	Public WithEvents _lblRequired_2 As System.Windows.Forms.Label
	Public WithEvents _lblRequired_1 As System.Windows.Forms.Label
	Public WithEvents _lblRequired_0 As System.Windows.Forms.Label
	Public WithEvents lblInputRequired As System.Windows.Forms.Label
	Public WithEvents FLUID_S_V_RANGE As System.Windows.Forms.Label
	Public WithEvents LINING_S_V_RANGE As System.Windows.Forms.Label
	Public WithEvents LINING_THICKNESS_RANGE As System.Windows.Forms.Label
	Public WithEvents WALL_THICKNESS_RANGE As System.Windows.Forms.Label
	Public WithEvents TRANS_FREQUENCY_RANGE As System.Windows.Forms.Label
	Public WithEvents OUTER_DIAMETER_RANGE As System.Windows.Forms.Label
	Public WithEvents FLUID_S_V As System.Windows.Forms.Label
	Public WithEvents KIND_OF_FLUID As System.Windows.Forms.Label
	Public WithEvents LINING_THICKNESS As System.Windows.Forms.Label
	Public WithEvents SENSOR_TYPE As System.Windows.Forms.Label
	Public WithEvents SENSOR_MOUNT As System.Windows.Forms.Label
	Public WithEvents LINING_S_V As System.Windows.Forms.Label
	Public WithEvents LINING_MATERIAL As System.Windows.Forms.Label
	Public WithEvents WALL_THICKNESS As System.Windows.Forms.Label
	Public WithEvents TRANS_FREQUENCY As System.Windows.Forms.Label
	Public WithEvents PIPE_MATERIAL As System.Windows.Forms.Label
	Public WithEvents OUTER_DIAMETER As System.Windows.Forms.Label
	Public WithEvents _Label8_0 As System.Windows.Forms.Label
	Public WithEvents _Label12_0 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents _Label8_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label12 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label8 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblRequired As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalc))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
Me.txtResult2Text = New System.Windows.Forms.TextBox
Me.txtResult1Text = New System.Windows.Forms.TextBox
Me.ExecuteCalc = New System.Windows.Forms.Button
Me.SENSOR_TYPECombo = New System.Windows.Forms.ComboBox
Me.SENSOR_MOUNTCombo = New System.Windows.Forms.ComboBox
Me.OUTER_DIAMETERText = New System.Windows.Forms.TextBox
Me.PIPE_MATERIALCombo = New System.Windows.Forms.ComboBox
Me.TRANS_FREQUENCYText = New System.Windows.Forms.TextBox
Me.LINING_MATERIALCombo = New System.Windows.Forms.ComboBox
Me.LINING_S_VText = New System.Windows.Forms.TextBox
Me.LINING_THICKNESSText = New System.Windows.Forms.TextBox
Me.KIND_OF_FLUIDCombo = New System.Windows.Forms.ComboBox
Me.FLUID_S_VText = New System.Windows.Forms.TextBox
Me.WALL_THICKNESSText = New System.Windows.Forms.TextBox
Me.fraResult = New System.Windows.Forms.GroupBox
Me.lblMount2Sensor = New System.Windows.Forms.Label
Me.Label4 = New System.Windows.Forms.Label
Me.MOUNT_SIZE2 = New System.Windows.Forms.Label
Me.MOUNT_SIZE1 = New System.Windows.Forms.Label
Me._lblRequired_10 = New System.Windows.Forms.Label
Me._lblRequired_9 = New System.Windows.Forms.Label
Me._lblRequired_8 = New System.Windows.Forms.Label
Me._lblRequired_7 = New System.Windows.Forms.Label
Me._lblRequired_6 = New System.Windows.Forms.Label
Me._lblRequired_5 = New System.Windows.Forms.Label
Me._lblRequired_4 = New System.Windows.Forms.Label
Me._lblRequired_3 = New System.Windows.Forms.Label
Me._lblRequired_2 = New System.Windows.Forms.Label
Me._lblRequired_1 = New System.Windows.Forms.Label
Me._lblRequired_0 = New System.Windows.Forms.Label
Me.lblInputRequired = New System.Windows.Forms.Label
Me.FLUID_S_V_RANGE = New System.Windows.Forms.Label
Me.LINING_S_V_RANGE = New System.Windows.Forms.Label
Me.LINING_THICKNESS_RANGE = New System.Windows.Forms.Label
Me.WALL_THICKNESS_RANGE = New System.Windows.Forms.Label
Me.TRANS_FREQUENCY_RANGE = New System.Windows.Forms.Label
Me.OUTER_DIAMETER_RANGE = New System.Windows.Forms.Label
Me.FLUID_S_V = New System.Windows.Forms.Label
Me.KIND_OF_FLUID = New System.Windows.Forms.Label
Me.LINING_THICKNESS = New System.Windows.Forms.Label
Me.SENSOR_TYPE = New System.Windows.Forms.Label
Me.SENSOR_MOUNT = New System.Windows.Forms.Label
Me.LINING_S_V = New System.Windows.Forms.Label
Me.LINING_MATERIAL = New System.Windows.Forms.Label
Me.WALL_THICKNESS = New System.Windows.Forms.Label
Me.TRANS_FREQUENCY = New System.Windows.Forms.Label
Me.PIPE_MATERIAL = New System.Windows.Forms.Label
Me.OUTER_DIAMETER = New System.Windows.Forms.Label
Me._Label8_0 = New System.Windows.Forms.Label
Me._Label12_0 = New System.Windows.Forms.Label
Me._Label1_0 = New System.Windows.Forms.Label
Me._Label2_0 = New System.Windows.Forms.Label
Me._Label8_1 = New System.Windows.Forms.Label
Me._Label1_1 = New System.Windows.Forms.Label
Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.Label12 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.Label8 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.lblRequired = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.fraResult.SuspendLayout()
CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.lblRequired, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'txtResult2Text
'
Me.txtResult2Text.AcceptsReturn = True
Me.txtResult2Text.BackColor = System.Drawing.SystemColors.Control
Me.txtResult2Text.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtResult2Text.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.txtResult2Text.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtResult2Text.Location = New System.Drawing.Point(224, 400)
Me.txtResult2Text.MaxLength = 0
Me.txtResult2Text.Name = "txtResult2Text"
Me.txtResult2Text.ReadOnly = True
Me.txtResult2Text.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtResult2Text.Size = New System.Drawing.Size(217, 26)
Me.txtResult2Text.TabIndex = 48
Me.txtResult2Text.TabStop = False
Me.txtResult2Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
'
'txtResult1Text
'
Me.txtResult1Text.AcceptsReturn = True
Me.txtResult1Text.BackColor = System.Drawing.SystemColors.Control
Me.txtResult1Text.Cursor = System.Windows.Forms.Cursors.IBeam
Me.txtResult1Text.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.txtResult1Text.ForeColor = System.Drawing.SystemColors.WindowText
Me.txtResult1Text.Location = New System.Drawing.Point(224, 352)
Me.txtResult1Text.MaxLength = 0
Me.txtResult1Text.Name = "txtResult1Text"
Me.txtResult1Text.ReadOnly = True
Me.txtResult1Text.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.txtResult1Text.Size = New System.Drawing.Size(217, 26)
Me.txtResult1Text.TabIndex = 47
Me.txtResult1Text.TabStop = False
Me.txtResult1Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
'
'ExecuteCalc
'
Me.ExecuteCalc.BackColor = System.Drawing.SystemColors.Control
Me.ExecuteCalc.Cursor = System.Windows.Forms.Cursors.Default
Me.ExecuteCalc.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.ExecuteCalc.ForeColor = System.Drawing.SystemColors.ControlText
Me.ExecuteCalc.Location = New System.Drawing.Point(656, 336)
Me.ExecuteCalc.Name = "ExecuteCalc"
Me.ExecuteCalc.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.ExecuteCalc.Size = New System.Drawing.Size(241, 81)
Me.ExecuteCalc.TabIndex = 49
Me.ExecuteCalc.Text = "実行"
Me.ExecuteCalc.UseVisualStyleBackColor = True
'
'SENSOR_TYPECombo
'
Me.SENSOR_TYPECombo.BackColor = System.Drawing.SystemColors.Window
Me.SENSOR_TYPECombo.Cursor = System.Windows.Forms.Cursors.Default
Me.SENSOR_TYPECombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.SENSOR_TYPECombo.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SENSOR_TYPECombo.ForeColor = System.Drawing.SystemColors.WindowText
Me.SENSOR_TYPECombo.Location = New System.Drawing.Point(216, 272)
Me.SENSOR_TYPECombo.Name = "SENSOR_TYPECombo"
Me.SENSOR_TYPECombo.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.SENSOR_TYPECombo.Size = New System.Drawing.Size(161, 24)
Me.SENSOR_TYPECombo.TabIndex = 23
'
'SENSOR_MOUNTCombo
'
Me.SENSOR_MOUNTCombo.BackColor = System.Drawing.SystemColors.Window
Me.SENSOR_MOUNTCombo.Cursor = System.Windows.Forms.Cursors.Default
Me.SENSOR_MOUNTCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.SENSOR_MOUNTCombo.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SENSOR_MOUNTCombo.ForeColor = System.Drawing.SystemColors.WindowText
Me.SENSOR_MOUNTCombo.Location = New System.Drawing.Point(216, 224)
Me.SENSOR_MOUNTCombo.Name = "SENSOR_MOUNTCombo"
Me.SENSOR_MOUNTCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.SENSOR_MOUNTCombo.Size = New System.Drawing.Size(161, 24)
Me.SENSOR_MOUNTCombo.TabIndex = 20
'
'OUTER_DIAMETERText
'
Me.OUTER_DIAMETERText.AcceptsReturn = True
Me.OUTER_DIAMETERText.BackColor = System.Drawing.SystemColors.Window
Me.OUTER_DIAMETERText.Cursor = System.Windows.Forms.Cursors.IBeam
Me.OUTER_DIAMETERText.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.OUTER_DIAMETERText.ForeColor = System.Drawing.SystemColors.WindowText
Me.OUTER_DIAMETERText.ImeMode = System.Windows.Forms.ImeMode.Disable
Me.OUTER_DIAMETERText.Location = New System.Drawing.Point(216, 32)
Me.OUTER_DIAMETERText.MaxLength = 0
Me.OUTER_DIAMETERText.Name = "OUTER_DIAMETERText"
Me.OUTER_DIAMETERText.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.OUTER_DIAMETERText.Size = New System.Drawing.Size(161, 26)
Me.OUTER_DIAMETERText.TabIndex = 2
Me.OUTER_DIAMETERText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
'
'PIPE_MATERIALCombo
'
Me.PIPE_MATERIALCombo.BackColor = System.Drawing.SystemColors.Window
Me.PIPE_MATERIALCombo.Cursor = System.Windows.Forms.Cursors.Default
Me.PIPE_MATERIALCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.PIPE_MATERIALCombo.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.PIPE_MATERIALCombo.ForeColor = System.Drawing.SystemColors.WindowText
Me.PIPE_MATERIALCombo.Location = New System.Drawing.Point(216, 80)
Me.PIPE_MATERIALCombo.Name = "PIPE_MATERIALCombo"
Me.PIPE_MATERIALCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.PIPE_MATERIALCombo.Size = New System.Drawing.Size(217, 24)
Me.PIPE_MATERIALCombo.TabIndex = 7
'
'TRANS_FREQUENCYText
'
Me.TRANS_FREQUENCYText.AcceptsReturn = True
Me.TRANS_FREQUENCYText.BackColor = System.Drawing.SystemColors.Window
Me.TRANS_FREQUENCYText.Cursor = System.Windows.Forms.Cursors.IBeam
Me.TRANS_FREQUENCYText.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TRANS_FREQUENCYText.ForeColor = System.Drawing.SystemColors.WindowText
Me.TRANS_FREQUENCYText.ImeMode = System.Windows.Forms.ImeMode.Disable
Me.TRANS_FREQUENCYText.Location = New System.Drawing.Point(216, 128)
Me.TRANS_FREQUENCYText.MaxLength = 0
Me.TRANS_FREQUENCYText.Name = "TRANS_FREQUENCYText"
Me.TRANS_FREQUENCYText.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TRANS_FREQUENCYText.Size = New System.Drawing.Size(161, 26)
Me.TRANS_FREQUENCYText.TabIndex = 10
Me.TRANS_FREQUENCYText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
'
'LINING_MATERIALCombo
'
Me.LINING_MATERIALCombo.BackColor = System.Drawing.SystemColors.Window
Me.LINING_MATERIALCombo.Cursor = System.Windows.Forms.Cursors.Default
Me.LINING_MATERIALCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.LINING_MATERIALCombo.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LINING_MATERIALCombo.ForeColor = System.Drawing.SystemColors.WindowText
Me.LINING_MATERIALCombo.Location = New System.Drawing.Point(688, 32)
Me.LINING_MATERIALCombo.Name = "LINING_MATERIALCombo"
Me.LINING_MATERIALCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LINING_MATERIALCombo.Size = New System.Drawing.Size(217, 24)
Me.LINING_MATERIALCombo.TabIndex = 26
'
'LINING_S_VText
'
Me.LINING_S_VText.AcceptsReturn = True
Me.LINING_S_VText.BackColor = System.Drawing.SystemColors.Window
Me.LINING_S_VText.Cursor = System.Windows.Forms.Cursors.IBeam
Me.LINING_S_VText.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LINING_S_VText.ForeColor = System.Drawing.SystemColors.WindowText
Me.LINING_S_VText.ImeMode = System.Windows.Forms.ImeMode.Disable
Me.LINING_S_VText.Location = New System.Drawing.Point(688, 80)
Me.LINING_S_VText.MaxLength = 0
Me.LINING_S_VText.Name = "LINING_S_VText"
Me.LINING_S_VText.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LINING_S_VText.Size = New System.Drawing.Size(161, 26)
Me.LINING_S_VText.TabIndex = 29
Me.LINING_S_VText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
'
'LINING_THICKNESSText
'
Me.LINING_THICKNESSText.AcceptsReturn = True
Me.LINING_THICKNESSText.BackColor = System.Drawing.SystemColors.Window
Me.LINING_THICKNESSText.Cursor = System.Windows.Forms.Cursors.IBeam
Me.LINING_THICKNESSText.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LINING_THICKNESSText.ForeColor = System.Drawing.SystemColors.WindowText
Me.LINING_THICKNESSText.ImeMode = System.Windows.Forms.ImeMode.Disable
Me.LINING_THICKNESSText.Location = New System.Drawing.Point(688, 128)
Me.LINING_THICKNESSText.MaxLength = 0
Me.LINING_THICKNESSText.Name = "LINING_THICKNESSText"
Me.LINING_THICKNESSText.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LINING_THICKNESSText.Size = New System.Drawing.Size(161, 26)
Me.LINING_THICKNESSText.TabIndex = 34
Me.LINING_THICKNESSText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
'
'KIND_OF_FLUIDCombo
'
Me.KIND_OF_FLUIDCombo.BackColor = System.Drawing.SystemColors.Window
Me.KIND_OF_FLUIDCombo.Cursor = System.Windows.Forms.Cursors.Default
Me.KIND_OF_FLUIDCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.KIND_OF_FLUIDCombo.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.KIND_OF_FLUIDCombo.ForeColor = System.Drawing.SystemColors.WindowText
Me.KIND_OF_FLUIDCombo.Location = New System.Drawing.Point(688, 176)
Me.KIND_OF_FLUIDCombo.Name = "KIND_OF_FLUIDCombo"
Me.KIND_OF_FLUIDCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.KIND_OF_FLUIDCombo.Size = New System.Drawing.Size(217, 24)
Me.KIND_OF_FLUIDCombo.TabIndex = 39
'
'FLUID_S_VText
'
Me.FLUID_S_VText.AcceptsReturn = True
Me.FLUID_S_VText.BackColor = System.Drawing.SystemColors.Window
Me.FLUID_S_VText.Cursor = System.Windows.Forms.Cursors.IBeam
Me.FLUID_S_VText.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.FLUID_S_VText.ForeColor = System.Drawing.SystemColors.WindowText
Me.FLUID_S_VText.ImeMode = System.Windows.Forms.ImeMode.Disable
Me.FLUID_S_VText.Location = New System.Drawing.Point(688, 224)
Me.FLUID_S_VText.MaxLength = 0
Me.FLUID_S_VText.Name = "FLUID_S_VText"
Me.FLUID_S_VText.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.FLUID_S_VText.Size = New System.Drawing.Size(161, 26)
Me.FLUID_S_VText.TabIndex = 42
Me.FLUID_S_VText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
'
'WALL_THICKNESSText
'
Me.WALL_THICKNESSText.AcceptsReturn = True
Me.WALL_THICKNESSText.BackColor = System.Drawing.SystemColors.Window
Me.WALL_THICKNESSText.Cursor = System.Windows.Forms.Cursors.IBeam
Me.WALL_THICKNESSText.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.WALL_THICKNESSText.ForeColor = System.Drawing.SystemColors.WindowText
Me.WALL_THICKNESSText.ImeMode = System.Windows.Forms.ImeMode.Disable
Me.WALL_THICKNESSText.Location = New System.Drawing.Point(216, 176)
Me.WALL_THICKNESSText.MaxLength = 0
Me.WALL_THICKNESSText.Name = "WALL_THICKNESSText"
Me.WALL_THICKNESSText.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.WALL_THICKNESSText.Size = New System.Drawing.Size(161, 26)
Me.WALL_THICKNESSText.TabIndex = 15
Me.WALL_THICKNESSText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
'
'fraResult
'
Me.fraResult.BackColor = System.Drawing.Color.Transparent
Me.fraResult.Controls.Add(Me.lblMount2Sensor)
Me.fraResult.Controls.Add(Me.Label4)
Me.fraResult.Controls.Add(Me.MOUNT_SIZE2)
Me.fraResult.Controls.Add(Me.MOUNT_SIZE1)
Me.fraResult.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.fraResult.ForeColor = System.Drawing.SystemColors.ControlText
Me.fraResult.Location = New System.Drawing.Point(16, 320)
Me.fraResult.Name = "fraResult"
Me.fraResult.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.fraResult.Size = New System.Drawing.Size(569, 121)
Me.fraResult.TabIndex = 46
Me.fraResult.TabStop = False
Me.fraResult.Text = "計算結果"
'
'lblMount2Sensor
'
Me.lblMount2Sensor.BackColor = System.Drawing.Color.Transparent
Me.lblMount2Sensor.Cursor = System.Windows.Forms.Cursors.Default
Me.lblMount2Sensor.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblMount2Sensor.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblMount2Sensor.Location = New System.Drawing.Point(440, 88)
Me.lblMount2Sensor.Name = "lblMount2Sensor"
Me.lblMount2Sensor.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblMount2Sensor.Size = New System.Drawing.Size(129, 25)
Me.lblMount2Sensor.TabIndex = 3
Me.lblMount2Sensor.Tag = "1"
Me.lblMount2Sensor.Text = "(FLS_12,FLS_22)"
'
'Label4
'
Me.Label4.BackColor = System.Drawing.Color.Transparent
Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
Me.Label4.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label4.Location = New System.Drawing.Point(440, 40)
Me.Label4.Name = "Label4"
Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label4.Size = New System.Drawing.Size(49, 17)
Me.Label4.TabIndex = 1
Me.Label4.Tag = "1"
Me.Label4.Text = "[mm]"
'
'MOUNT_SIZE2
'
Me.MOUNT_SIZE2.BackColor = System.Drawing.Color.Transparent
Me.MOUNT_SIZE2.Cursor = System.Windows.Forms.Cursors.Default
Me.MOUNT_SIZE2.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.MOUNT_SIZE2.ForeColor = System.Drawing.SystemColors.ControlText
Me.MOUNT_SIZE2.Location = New System.Drawing.Point(16, 83)
Me.MOUNT_SIZE2.Name = "MOUNT_SIZE2"
Me.MOUNT_SIZE2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.MOUNT_SIZE2.Size = New System.Drawing.Size(177, 17)
Me.MOUNT_SIZE2.TabIndex = 2
Me.MOUNT_SIZE2.Text = "取付け寸法２"
'
'MOUNT_SIZE1
'
Me.MOUNT_SIZE1.BackColor = System.Drawing.Color.Transparent
Me.MOUNT_SIZE1.Cursor = System.Windows.Forms.Cursors.Default
Me.MOUNT_SIZE1.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.MOUNT_SIZE1.ForeColor = System.Drawing.SystemColors.ControlText
Me.MOUNT_SIZE1.Location = New System.Drawing.Point(16, 35)
Me.MOUNT_SIZE1.Name = "MOUNT_SIZE1"
Me.MOUNT_SIZE1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.MOUNT_SIZE1.Size = New System.Drawing.Size(177, 17)
Me.MOUNT_SIZE1.TabIndex = 0
Me.MOUNT_SIZE1.Text = "取付け寸法１"
'
'_lblRequired_10
'
Me._lblRequired_10.BackColor = System.Drawing.Color.Transparent
Me._lblRequired_10.Cursor = System.Windows.Forms.Cursors.Default
Me._lblRequired_10.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._lblRequired_10.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRequired.SetIndex(Me._lblRequired_10, CType(10, Short))
Me._lblRequired_10.Location = New System.Drawing.Point(664, 232)
Me._lblRequired_10.Name = "_lblRequired_10"
Me._lblRequired_10.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblRequired_10.Size = New System.Drawing.Size(17, 17)
Me._lblRequired_10.TabIndex = 41
Me._lblRequired_10.Text = "*"
'
'_lblRequired_9
'
Me._lblRequired_9.BackColor = System.Drawing.Color.Transparent
Me._lblRequired_9.Cursor = System.Windows.Forms.Cursors.Default
Me._lblRequired_9.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._lblRequired_9.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRequired.SetIndex(Me._lblRequired_9, CType(9, Short))
Me._lblRequired_9.Location = New System.Drawing.Point(664, 184)
Me._lblRequired_9.Name = "_lblRequired_9"
Me._lblRequired_9.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblRequired_9.Size = New System.Drawing.Size(17, 17)
Me._lblRequired_9.TabIndex = 38
Me._lblRequired_9.Text = "*"
'
'_lblRequired_8
'
Me._lblRequired_8.BackColor = System.Drawing.Color.Transparent
Me._lblRequired_8.Cursor = System.Windows.Forms.Cursors.Default
Me._lblRequired_8.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._lblRequired_8.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRequired.SetIndex(Me._lblRequired_8, CType(8, Short))
Me._lblRequired_8.Location = New System.Drawing.Point(664, 136)
Me._lblRequired_8.Name = "_lblRequired_8"
Me._lblRequired_8.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblRequired_8.Size = New System.Drawing.Size(17, 17)
Me._lblRequired_8.TabIndex = 33
Me._lblRequired_8.Text = "*"
'
'_lblRequired_7
'
Me._lblRequired_7.BackColor = System.Drawing.Color.Transparent
Me._lblRequired_7.Cursor = System.Windows.Forms.Cursors.Default
Me._lblRequired_7.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._lblRequired_7.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRequired.SetIndex(Me._lblRequired_7, CType(7, Short))
Me._lblRequired_7.Location = New System.Drawing.Point(664, 88)
Me._lblRequired_7.Name = "_lblRequired_7"
Me._lblRequired_7.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblRequired_7.Size = New System.Drawing.Size(17, 17)
Me._lblRequired_7.TabIndex = 28
Me._lblRequired_7.Text = "*"
'
'_lblRequired_6
'
Me._lblRequired_6.BackColor = System.Drawing.Color.Transparent
Me._lblRequired_6.Cursor = System.Windows.Forms.Cursors.Default
Me._lblRequired_6.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._lblRequired_6.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRequired.SetIndex(Me._lblRequired_6, CType(6, Short))
Me._lblRequired_6.Location = New System.Drawing.Point(664, 40)
Me._lblRequired_6.Name = "_lblRequired_6"
Me._lblRequired_6.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblRequired_6.Size = New System.Drawing.Size(17, 17)
Me._lblRequired_6.TabIndex = 25
Me._lblRequired_6.Text = "*"
'
'_lblRequired_5
'
Me._lblRequired_5.BackColor = System.Drawing.Color.Transparent
Me._lblRequired_5.Cursor = System.Windows.Forms.Cursors.Default
Me._lblRequired_5.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._lblRequired_5.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRequired.SetIndex(Me._lblRequired_5, CType(5, Short))
Me._lblRequired_5.Location = New System.Drawing.Point(192, 280)
Me._lblRequired_5.Name = "_lblRequired_5"
Me._lblRequired_5.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblRequired_5.Size = New System.Drawing.Size(17, 17)
Me._lblRequired_5.TabIndex = 22
Me._lblRequired_5.Text = "*"
'
'_lblRequired_4
'
Me._lblRequired_4.BackColor = System.Drawing.Color.Transparent
Me._lblRequired_4.Cursor = System.Windows.Forms.Cursors.Default
Me._lblRequired_4.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._lblRequired_4.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRequired.SetIndex(Me._lblRequired_4, CType(4, Short))
Me._lblRequired_4.Location = New System.Drawing.Point(192, 232)
Me._lblRequired_4.Name = "_lblRequired_4"
Me._lblRequired_4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblRequired_4.Size = New System.Drawing.Size(17, 17)
Me._lblRequired_4.TabIndex = 19
Me._lblRequired_4.Text = "*"
'
'_lblRequired_3
'
Me._lblRequired_3.BackColor = System.Drawing.Color.Transparent
Me._lblRequired_3.Cursor = System.Windows.Forms.Cursors.Default
Me._lblRequired_3.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._lblRequired_3.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRequired.SetIndex(Me._lblRequired_3, CType(3, Short))
Me._lblRequired_3.Location = New System.Drawing.Point(192, 184)
Me._lblRequired_3.Name = "_lblRequired_3"
Me._lblRequired_3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblRequired_3.Size = New System.Drawing.Size(17, 17)
Me._lblRequired_3.TabIndex = 14
Me._lblRequired_3.Text = "*"
'
'_lblRequired_2
'
Me._lblRequired_2.BackColor = System.Drawing.Color.Transparent
Me._lblRequired_2.Cursor = System.Windows.Forms.Cursors.Default
Me._lblRequired_2.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._lblRequired_2.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRequired.SetIndex(Me._lblRequired_2, CType(2, Short))
Me._lblRequired_2.Location = New System.Drawing.Point(192, 136)
Me._lblRequired_2.Name = "_lblRequired_2"
Me._lblRequired_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblRequired_2.Size = New System.Drawing.Size(17, 17)
Me._lblRequired_2.TabIndex = 9
Me._lblRequired_2.Text = "*"
'
'_lblRequired_1
'
Me._lblRequired_1.BackColor = System.Drawing.Color.Transparent
Me._lblRequired_1.Cursor = System.Windows.Forms.Cursors.Default
Me._lblRequired_1.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._lblRequired_1.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRequired.SetIndex(Me._lblRequired_1, CType(1, Short))
Me._lblRequired_1.Location = New System.Drawing.Point(192, 88)
Me._lblRequired_1.Name = "_lblRequired_1"
Me._lblRequired_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblRequired_1.Size = New System.Drawing.Size(17, 17)
Me._lblRequired_1.TabIndex = 6
Me._lblRequired_1.Text = "*"
'
'_lblRequired_0
'
Me._lblRequired_0.BackColor = System.Drawing.Color.Transparent
Me._lblRequired_0.Cursor = System.Windows.Forms.Cursors.Default
Me._lblRequired_0.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._lblRequired_0.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblRequired.SetIndex(Me._lblRequired_0, CType(0, Short))
Me._lblRequired_0.Location = New System.Drawing.Point(192, 40)
Me._lblRequired_0.Name = "_lblRequired_0"
Me._lblRequired_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._lblRequired_0.Size = New System.Drawing.Size(17, 17)
Me._lblRequired_0.TabIndex = 1
Me._lblRequired_0.Text = "*"
'
'lblInputRequired
'
Me.lblInputRequired.BackColor = System.Drawing.Color.Transparent
Me.lblInputRequired.Cursor = System.Windows.Forms.Cursors.Default
Me.lblInputRequired.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.lblInputRequired.ForeColor = System.Drawing.SystemColors.ControlText
Me.lblInputRequired.Location = New System.Drawing.Point(600, 280)
Me.lblInputRequired.Name = "lblInputRequired"
Me.lblInputRequired.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblInputRequired.Size = New System.Drawing.Size(81, 25)
Me.lblInputRequired.TabIndex = 45
Me.lblInputRequired.Text = "* : 入力"
'
'FLUID_S_V_RANGE
'
Me.FLUID_S_V_RANGE.BackColor = System.Drawing.Color.Transparent
Me.FLUID_S_V_RANGE.Cursor = System.Windows.Forms.Cursors.Default
Me.FLUID_S_V_RANGE.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.FLUID_S_V_RANGE.ForeColor = System.Drawing.SystemColors.ControlText
Me.FLUID_S_V_RANGE.Location = New System.Drawing.Point(688, 252)
Me.FLUID_S_V_RANGE.Name = "FLUID_S_V_RANGE"
Me.FLUID_S_V_RANGE.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.FLUID_S_V_RANGE.Size = New System.Drawing.Size(161, 17)
Me.FLUID_S_V_RANGE.TabIndex = 44
Me.FLUID_S_V_RANGE.Tag = "2"
Me.FLUID_S_V_RANGE.Text = "300～2500m/s"
Me.FLUID_S_V_RANGE.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'LINING_S_V_RANGE
'
Me.LINING_S_V_RANGE.BackColor = System.Drawing.Color.Transparent
Me.LINING_S_V_RANGE.Cursor = System.Windows.Forms.Cursors.Default
Me.LINING_S_V_RANGE.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LINING_S_V_RANGE.ForeColor = System.Drawing.SystemColors.ControlText
Me.LINING_S_V_RANGE.Location = New System.Drawing.Point(688, 108)
Me.LINING_S_V_RANGE.Name = "LINING_S_V_RANGE"
Me.LINING_S_V_RANGE.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LINING_S_V_RANGE.Size = New System.Drawing.Size(161, 17)
Me.LINING_S_V_RANGE.TabIndex = 31
Me.LINING_S_V_RANGE.Tag = "2"
Me.LINING_S_V_RANGE.Text = "1000～3700m/s"
Me.LINING_S_V_RANGE.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'LINING_THICKNESS_RANGE
'
Me.LINING_THICKNESS_RANGE.BackColor = System.Drawing.Color.Transparent
Me.LINING_THICKNESS_RANGE.Cursor = System.Windows.Forms.Cursors.Default
Me.LINING_THICKNESS_RANGE.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LINING_THICKNESS_RANGE.ForeColor = System.Drawing.SystemColors.ControlText
Me.LINING_THICKNESS_RANGE.Location = New System.Drawing.Point(688, 156)
Me.LINING_THICKNESS_RANGE.Name = "LINING_THICKNESS_RANGE"
Me.LINING_THICKNESS_RANGE.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LINING_THICKNESS_RANGE.Size = New System.Drawing.Size(161, 17)
Me.LINING_THICKNESS_RANGE.TabIndex = 36
Me.LINING_THICKNESS_RANGE.Tag = "2"
Me.LINING_THICKNESS_RANGE.Text = "0.10～100.00mm"
Me.LINING_THICKNESS_RANGE.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'WALL_THICKNESS_RANGE
'
Me.WALL_THICKNESS_RANGE.BackColor = System.Drawing.Color.Transparent
Me.WALL_THICKNESS_RANGE.Cursor = System.Windows.Forms.Cursors.Default
Me.WALL_THICKNESS_RANGE.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.WALL_THICKNESS_RANGE.ForeColor = System.Drawing.SystemColors.ControlText
Me.WALL_THICKNESS_RANGE.Location = New System.Drawing.Point(216, 204)
Me.WALL_THICKNESS_RANGE.Name = "WALL_THICKNESS_RANGE"
Me.WALL_THICKNESS_RANGE.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.WALL_THICKNESS_RANGE.Size = New System.Drawing.Size(161, 17)
Me.WALL_THICKNESS_RANGE.TabIndex = 17
Me.WALL_THICKNESS_RANGE.Tag = "2"
Me.WALL_THICKNESS_RANGE.Text = "0.10～100.00mm"
Me.WALL_THICKNESS_RANGE.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'TRANS_FREQUENCY_RANGE
'
Me.TRANS_FREQUENCY_RANGE.BackColor = System.Drawing.Color.Transparent
Me.TRANS_FREQUENCY_RANGE.Cursor = System.Windows.Forms.Cursors.Default
Me.TRANS_FREQUENCY_RANGE.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TRANS_FREQUENCY_RANGE.ForeColor = System.Drawing.SystemColors.ControlText
Me.TRANS_FREQUENCY_RANGE.Location = New System.Drawing.Point(216, 156)
Me.TRANS_FREQUENCY_RANGE.Name = "TRANS_FREQUENCY_RANGE"
Me.TRANS_FREQUENCY_RANGE.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TRANS_FREQUENCY_RANGE.Size = New System.Drawing.Size(161, 17)
Me.TRANS_FREQUENCY_RANGE.TabIndex = 12
Me.TRANS_FREQUENCY_RANGE.Tag = "2"
Me.TRANS_FREQUENCY_RANGE.Text = "1000～3700m/s"
Me.TRANS_FREQUENCY_RANGE.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'OUTER_DIAMETER_RANGE
'
Me.OUTER_DIAMETER_RANGE.BackColor = System.Drawing.Color.Transparent
Me.OUTER_DIAMETER_RANGE.Cursor = System.Windows.Forms.Cursors.Default
Me.OUTER_DIAMETER_RANGE.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.OUTER_DIAMETER_RANGE.ForeColor = System.Drawing.SystemColors.ControlText
Me.OUTER_DIAMETER_RANGE.Location = New System.Drawing.Point(216, 60)
Me.OUTER_DIAMETER_RANGE.Name = "OUTER_DIAMETER_RANGE"
Me.OUTER_DIAMETER_RANGE.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.OUTER_DIAMETER_RANGE.Size = New System.Drawing.Size(161, 17)
Me.OUTER_DIAMETER_RANGE.TabIndex = 4
Me.OUTER_DIAMETER_RANGE.Tag = "2"
Me.OUTER_DIAMETER_RANGE.Text = "6.00～6200.00mm"
Me.OUTER_DIAMETER_RANGE.TextAlign = System.Drawing.ContentAlignment.TopRight
'
'FLUID_S_V
'
Me.FLUID_S_V.BackColor = System.Drawing.Color.Transparent
Me.FLUID_S_V.Cursor = System.Windows.Forms.Cursors.Default
Me.FLUID_S_V.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.FLUID_S_V.ForeColor = System.Drawing.SystemColors.ControlText
Me.FLUID_S_V.Location = New System.Drawing.Point(448, 227)
Me.FLUID_S_V.Name = "FLUID_S_V"
Me.FLUID_S_V.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.FLUID_S_V.Size = New System.Drawing.Size(201, 17)
Me.FLUID_S_V.TabIndex = 40
Me.FLUID_S_V.Text = "流体音速"
'
'KIND_OF_FLUID
'
Me.KIND_OF_FLUID.BackColor = System.Drawing.Color.Transparent
Me.KIND_OF_FLUID.Cursor = System.Windows.Forms.Cursors.Default
Me.KIND_OF_FLUID.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.KIND_OF_FLUID.ForeColor = System.Drawing.SystemColors.ControlText
Me.KIND_OF_FLUID.Location = New System.Drawing.Point(448, 179)
Me.KIND_OF_FLUID.Name = "KIND_OF_FLUID"
Me.KIND_OF_FLUID.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.KIND_OF_FLUID.Size = New System.Drawing.Size(201, 17)
Me.KIND_OF_FLUID.TabIndex = 37
Me.KIND_OF_FLUID.Text = "流体種類"
'
'LINING_THICKNESS
'
Me.LINING_THICKNESS.BackColor = System.Drawing.Color.Transparent
Me.LINING_THICKNESS.Cursor = System.Windows.Forms.Cursors.Default
Me.LINING_THICKNESS.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LINING_THICKNESS.ForeColor = System.Drawing.SystemColors.ControlText
Me.LINING_THICKNESS.Location = New System.Drawing.Point(448, 131)
Me.LINING_THICKNESS.Name = "LINING_THICKNESS"
Me.LINING_THICKNESS.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LINING_THICKNESS.Size = New System.Drawing.Size(201, 17)
Me.LINING_THICKNESS.TabIndex = 32
Me.LINING_THICKNESS.Text = "ライニング厚さ"
'
'SENSOR_TYPE
'
Me.SENSOR_TYPE.BackColor = System.Drawing.Color.Transparent
Me.SENSOR_TYPE.Cursor = System.Windows.Forms.Cursors.Default
Me.SENSOR_TYPE.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SENSOR_TYPE.ForeColor = System.Drawing.SystemColors.ControlText
Me.SENSOR_TYPE.Location = New System.Drawing.Point(16, 275)
Me.SENSOR_TYPE.Name = "SENSOR_TYPE"
Me.SENSOR_TYPE.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.SENSOR_TYPE.Size = New System.Drawing.Size(161, 17)
Me.SENSOR_TYPE.TabIndex = 21
Me.SENSOR_TYPE.Text = "ｾﾝｻ種類"
'
'SENSOR_MOUNT
'
Me.SENSOR_MOUNT.BackColor = System.Drawing.Color.Transparent
Me.SENSOR_MOUNT.Cursor = System.Windows.Forms.Cursors.Default
Me.SENSOR_MOUNT.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.SENSOR_MOUNT.ForeColor = System.Drawing.SystemColors.ControlText
Me.SENSOR_MOUNT.Location = New System.Drawing.Point(16, 227)
Me.SENSOR_MOUNT.Name = "SENSOR_MOUNT"
Me.SENSOR_MOUNT.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.SENSOR_MOUNT.Size = New System.Drawing.Size(161, 17)
Me.SENSOR_MOUNT.TabIndex = 18
Me.SENSOR_MOUNT.Text = "ｾﾝｻ取付け法"
'
'LINING_S_V
'
Me.LINING_S_V.BackColor = System.Drawing.Color.Transparent
Me.LINING_S_V.Cursor = System.Windows.Forms.Cursors.Default
Me.LINING_S_V.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LINING_S_V.ForeColor = System.Drawing.SystemColors.ControlText
Me.LINING_S_V.Location = New System.Drawing.Point(448, 83)
Me.LINING_S_V.Name = "LINING_S_V"
Me.LINING_S_V.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LINING_S_V.Size = New System.Drawing.Size(201, 17)
Me.LINING_S_V.TabIndex = 27
Me.LINING_S_V.Text = "ライニング音速"
'
'LINING_MATERIAL
'
Me.LINING_MATERIAL.BackColor = System.Drawing.Color.Transparent
Me.LINING_MATERIAL.Cursor = System.Windows.Forms.Cursors.Default
Me.LINING_MATERIAL.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.LINING_MATERIAL.ForeColor = System.Drawing.SystemColors.ControlText
Me.LINING_MATERIAL.Location = New System.Drawing.Point(448, 35)
Me.LINING_MATERIAL.Name = "LINING_MATERIAL"
Me.LINING_MATERIAL.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LINING_MATERIAL.Size = New System.Drawing.Size(201, 17)
Me.LINING_MATERIAL.TabIndex = 24
Me.LINING_MATERIAL.Text = "ライニング材質"
'
'WALL_THICKNESS
'
Me.WALL_THICKNESS.BackColor = System.Drawing.Color.Transparent
Me.WALL_THICKNESS.Cursor = System.Windows.Forms.Cursors.Default
Me.WALL_THICKNESS.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.WALL_THICKNESS.ForeColor = System.Drawing.SystemColors.ControlText
Me.WALL_THICKNESS.Location = New System.Drawing.Point(16, 179)
Me.WALL_THICKNESS.Name = "WALL_THICKNESS"
Me.WALL_THICKNESS.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.WALL_THICKNESS.Size = New System.Drawing.Size(161, 17)
Me.WALL_THICKNESS.TabIndex = 13
Me.WALL_THICKNESS.Text = "配管厚さ"
'
'TRANS_FREQUENCY
'
Me.TRANS_FREQUENCY.BackColor = System.Drawing.Color.Transparent
Me.TRANS_FREQUENCY.Cursor = System.Windows.Forms.Cursors.Default
Me.TRANS_FREQUENCY.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.TRANS_FREQUENCY.ForeColor = System.Drawing.SystemColors.ControlText
Me.TRANS_FREQUENCY.Location = New System.Drawing.Point(16, 131)
Me.TRANS_FREQUENCY.Name = "TRANS_FREQUENCY"
Me.TRANS_FREQUENCY.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.TRANS_FREQUENCY.Size = New System.Drawing.Size(161, 17)
Me.TRANS_FREQUENCY.TabIndex = 8
Me.TRANS_FREQUENCY.Text = "配管音速"
'
'PIPE_MATERIAL
'
Me.PIPE_MATERIAL.BackColor = System.Drawing.Color.Transparent
Me.PIPE_MATERIAL.Cursor = System.Windows.Forms.Cursors.Default
Me.PIPE_MATERIAL.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.PIPE_MATERIAL.ForeColor = System.Drawing.SystemColors.ControlText
Me.PIPE_MATERIAL.Location = New System.Drawing.Point(16, 83)
Me.PIPE_MATERIAL.Name = "PIPE_MATERIAL"
Me.PIPE_MATERIAL.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.PIPE_MATERIAL.Size = New System.Drawing.Size(161, 17)
Me.PIPE_MATERIAL.TabIndex = 5
Me.PIPE_MATERIAL.Text = "配管材質"
'
'OUTER_DIAMETER
'
Me.OUTER_DIAMETER.BackColor = System.Drawing.Color.Transparent
Me.OUTER_DIAMETER.Cursor = System.Windows.Forms.Cursors.Default
Me.OUTER_DIAMETER.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.OUTER_DIAMETER.ForeColor = System.Drawing.SystemColors.ControlText
Me.OUTER_DIAMETER.Location = New System.Drawing.Point(16, 35)
Me.OUTER_DIAMETER.Name = "OUTER_DIAMETER"
Me.OUTER_DIAMETER.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.OUTER_DIAMETER.Size = New System.Drawing.Size(161, 17)
Me.OUTER_DIAMETER.TabIndex = 0
Me.OUTER_DIAMETER.Text = "外形寸法"
'
'_Label8_0
'
Me._Label8_0.BackColor = System.Drawing.Color.Transparent
Me._Label8_0.Cursor = System.Windows.Forms.Cursors.Default
Me._Label8_0.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._Label8_0.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label8.SetIndex(Me._Label8_0, CType(0, Short))
Me._Label8_0.Location = New System.Drawing.Point(384, 40)
Me._Label8_0.Name = "_Label8_0"
Me._Label8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label8_0.Size = New System.Drawing.Size(49, 17)
Me._Label8_0.TabIndex = 3
Me._Label8_0.Tag = "2"
Me._Label8_0.Text = "[mm]"
'
'_Label12_0
'
Me._Label12_0.BackColor = System.Drawing.Color.Transparent
Me._Label12_0.Cursor = System.Windows.Forms.Cursors.Default
Me._Label12_0.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._Label12_0.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label12.SetIndex(Me._Label12_0, CType(0, Short))
Me._Label12_0.Location = New System.Drawing.Point(384, 136)
Me._Label12_0.Name = "_Label12_0"
Me._Label12_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label12_0.Size = New System.Drawing.Size(49, 17)
Me._Label12_0.TabIndex = 11
Me._Label12_0.Tag = "2"
Me._Label12_0.Text = "[m/s]"
'
'_Label1_0
'
Me._Label1_0.BackColor = System.Drawing.Color.Transparent
Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
Me._Label1_0.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
Me._Label1_0.Location = New System.Drawing.Point(856, 88)
Me._Label1_0.Name = "_Label1_0"
Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label1_0.Size = New System.Drawing.Size(49, 17)
Me._Label1_0.TabIndex = 30
Me._Label1_0.Tag = "2"
Me._Label1_0.Text = "[m/s]"
'
'_Label2_0
'
Me._Label2_0.BackColor = System.Drawing.Color.Transparent
Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
Me._Label2_0.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label2.SetIndex(Me._Label2_0, CType(0, Short))
Me._Label2_0.Location = New System.Drawing.Point(856, 136)
Me._Label2_0.Name = "_Label2_0"
Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label2_0.Size = New System.Drawing.Size(49, 17)
Me._Label2_0.TabIndex = 35
Me._Label2_0.Tag = "2"
Me._Label2_0.Text = "[mm]"
'
'_Label8_1
'
Me._Label8_1.BackColor = System.Drawing.Color.Transparent
Me._Label8_1.Cursor = System.Windows.Forms.Cursors.Default
Me._Label8_1.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._Label8_1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label8.SetIndex(Me._Label8_1, CType(1, Short))
Me._Label8_1.Location = New System.Drawing.Point(384, 184)
Me._Label8_1.Name = "_Label8_1"
Me._Label8_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label8_1.Size = New System.Drawing.Size(49, 17)
Me._Label8_1.TabIndex = 16
Me._Label8_1.Tag = "2"
Me._Label8_1.Text = "[mm]"
'
'_Label1_1
'
Me._Label1_1.BackColor = System.Drawing.Color.Transparent
Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
Me._Label1_1.Font = New System.Drawing.Font("Lucida Sans Unicode", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
Me._Label1_1.Location = New System.Drawing.Point(856, 232)
Me._Label1_1.Name = "_Label1_1"
Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Label1_1.Size = New System.Drawing.Size(49, 17)
Me._Label1_1.TabIndex = 43
Me._Label1_1.Tag = "2"
Me._Label1_1.Text = "[m/s]"
'
'frmCalc
'
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
Me.ClientSize = New System.Drawing.Size(926, 469)
Me.Controls.Add(Me.txtResult2Text)
Me.Controls.Add(Me.txtResult1Text)
Me.Controls.Add(Me.ExecuteCalc)
Me.Controls.Add(Me.SENSOR_TYPECombo)
Me.Controls.Add(Me.SENSOR_MOUNTCombo)
Me.Controls.Add(Me.OUTER_DIAMETERText)
Me.Controls.Add(Me.PIPE_MATERIALCombo)
Me.Controls.Add(Me.TRANS_FREQUENCYText)
Me.Controls.Add(Me.LINING_MATERIALCombo)
Me.Controls.Add(Me.LINING_S_VText)
Me.Controls.Add(Me.LINING_THICKNESSText)
Me.Controls.Add(Me.KIND_OF_FLUIDCombo)
Me.Controls.Add(Me.FLUID_S_VText)
Me.Controls.Add(Me.WALL_THICKNESSText)
Me.Controls.Add(Me.fraResult)
Me.Controls.Add(Me._lblRequired_10)
Me.Controls.Add(Me._lblRequired_9)
Me.Controls.Add(Me._lblRequired_8)
Me.Controls.Add(Me._lblRequired_7)
Me.Controls.Add(Me._lblRequired_6)
Me.Controls.Add(Me._lblRequired_5)
Me.Controls.Add(Me._lblRequired_4)
Me.Controls.Add(Me._lblRequired_3)
Me.Controls.Add(Me._lblRequired_2)
Me.Controls.Add(Me._lblRequired_1)
Me.Controls.Add(Me._lblRequired_0)
Me.Controls.Add(Me.lblInputRequired)
Me.Controls.Add(Me.FLUID_S_V_RANGE)
Me.Controls.Add(Me.LINING_S_V_RANGE)
Me.Controls.Add(Me.LINING_THICKNESS_RANGE)
Me.Controls.Add(Me.WALL_THICKNESS_RANGE)
Me.Controls.Add(Me.TRANS_FREQUENCY_RANGE)
Me.Controls.Add(Me.OUTER_DIAMETER_RANGE)
Me.Controls.Add(Me.FLUID_S_V)
Me.Controls.Add(Me.KIND_OF_FLUID)
Me.Controls.Add(Me.LINING_THICKNESS)
Me.Controls.Add(Me.SENSOR_TYPE)
Me.Controls.Add(Me.SENSOR_MOUNT)
Me.Controls.Add(Me.LINING_S_V)
Me.Controls.Add(Me.LINING_MATERIAL)
Me.Controls.Add(Me.WALL_THICKNESS)
Me.Controls.Add(Me.TRANS_FREQUENCY)
Me.Controls.Add(Me.PIPE_MATERIAL)
Me.Controls.Add(Me.OUTER_DIAMETER)
Me.Controls.Add(Me._Label8_0)
Me.Controls.Add(Me._Label12_0)
Me.Controls.Add(Me._Label1_0)
Me.Controls.Add(Me._Label2_0)
Me.Controls.Add(Me._Label8_1)
Me.Controls.Add(Me._Label1_1)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Location = New System.Drawing.Point(4, 30)
Me.MaximizeBox = False
Me.Name = "frmCalc"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = "取付け寸法計算"
Me.fraResult.ResumeLayout(False)
CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.lblRequired, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)
Me.PerformLayout()

	End Sub
#End Region 
End Class
