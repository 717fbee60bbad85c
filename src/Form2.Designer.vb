<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
#Region "ｳｨﾝﾄﾞｳ ﾌｫｰﾑ ﾃﾞｰﾀﾞｲｱﾛｸﾞが、ｺﾝﾎﾟｰﾈﾝﾄの一覧をｸﾘｰﾝﾅｯﾌﾟするために、overrides を使用します。"
	Inherits System.Windows.Forms.Form
	'ﾌｫｰﾑが ｺﾝﾎﾟｰﾈﾝﾄの一覧をｸﾘｰﾝﾅｯﾌﾟするために ﾃﾞｨｽﾎﾟｰｽﾞをｵｰﾊﾞｰﾗｲﾄﾞします。
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'ｳｨﾝﾄﾞｳ ﾌｫｰﾑ ﾃﾞｰﾀﾞｲｱﾛｸﾞで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents txtCH2FullScale As System.Windows.Forms.TextBox
    Public WithEvents txtCH2BaseScale As System.Windows.Forms.TextBox
    Public WithEvents chkCH2FullScale As System.Windows.Forms.CheckBox
    Public WithEvents chkCH2BaseScale As System.Windows.Forms.CheckBox
    Public WithEvents txtCH1FullScale As System.Windows.Forms.TextBox
    Public WithEvents txtCH1BaseScale As System.Windows.Forms.TextBox
    Public WithEvents chkCH1FullScale As System.Windows.Forms.CheckBox
    Public WithEvents chkCH1BaseScale As System.Windows.Forms.CheckBox
    Public WithEvents fraInRange As System.Windows.Forms.GroupBox
	'注意: 以下のﾌﾟﾛｼｰｼﾞｬはｳｨﾝﾄﾞｳ ﾌｫｰﾑ ﾃﾞｬｲｱﾛｸﾞに必要です。
	'   ｳｨﾝﾄﾞｳ ﾌｫｰﾑ ﾃﾞｰﾀﾞｲｱﾛｸﾞを使用して修正する必要があります。
	'   ｺｰﾄﾞ エディタを使ってこれを修正しないでください。
    Public WithEvents chkCheck As System.Windows.Forms.CheckBox
    Public WithEvents OUTPUT_BURNOUTCombo As System.Windows.Forms.ComboBox
    Public WithEvents OUTPUT_LIMIT_HighText As System.Windows.Forms.TextBox
    Public WithEvents FULL_SCALE1Text As System.Windows.Forms.TextBox
    Public WithEvents UNIT_SYSTEMCombo As System.Windows.Forms.ComboBox
    Public WithEvents UNIT_SYSTEM As System.Windows.Forms.CheckBox
    Public WithEvents TypeCheck As System.Windows.Forms.CheckBox
    Public WithEvents TypeCheckCombo As System.Windows.Forms.ComboBox
    Public WithEvents OUTPUT_LIMIT_High As System.Windows.Forms.CheckBox
    Public WithEvents OUTPUT_LIMIT_Low As System.Windows.Forms.CheckBox
    Public WithEvents OUTPUT_LIMIT_LowText As System.Windows.Forms.TextBox
    Public WithEvents OUTPUT_BURNOUT As System.Windows.Forms.CheckBox
    Public WithEvents FULL_SCALE1 As System.Windows.Forms.CheckBox
    Public WithEvents BURNOUT_TIMERText As System.Windows.Forms.TextBox
    Public WithEvents BURNOUT_TIMER As System.Windows.Forms.CheckBox
    Public WithEvents _Label2_7 As System.Windows.Forms.Label
    Public WithEvents _Label2_3 As System.Windows.Forms.Label
    Public WithEvents _Label2_2 As System.Windows.Forms.Label
    Public WithEvents _Label3_0 As System.Windows.Forms.Label
    Public WithEvents _Frame8_0 As System.Windows.Forms.GroupBox
    Public WithEvents Frame8 As Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray
    Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label3 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    <System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.fraInRange = New System.Windows.Forms.GroupBox
        Me.txtCH2FullScale = New System.Windows.Forms.TextBox
        Me.txtCH2BaseScale = New System.Windows.Forms.TextBox
        Me.chkCH2FullScale = New System.Windows.Forms.CheckBox
        Me.chkCH2BaseScale = New System.Windows.Forms.CheckBox
        Me.txtCH1FullScale = New System.Windows.Forms.TextBox
        Me.txtCH1BaseScale = New System.Windows.Forms.TextBox
        Me.chkCH1FullScale = New System.Windows.Forms.CheckBox
        Me.chkCH1BaseScale = New System.Windows.Forms.CheckBox
        Me.chkCheck = New System.Windows.Forms.CheckBox
        Me._Frame8_0 = New System.Windows.Forms.GroupBox
        Me.OUTPUT_BURNOUTCombo = New System.Windows.Forms.ComboBox
        Me.OUTPUT_LIMIT_HighText = New System.Windows.Forms.TextBox
        Me.FULL_SCALE1Text = New System.Windows.Forms.TextBox
        Me.UNIT_SYSTEMCombo = New System.Windows.Forms.ComboBox
        Me.UNIT_SYSTEM = New System.Windows.Forms.CheckBox
        Me.TypeCheck = New System.Windows.Forms.CheckBox
        Me.TypeCheckCombo = New System.Windows.Forms.ComboBox
        Me.OUTPUT_LIMIT_High = New System.Windows.Forms.CheckBox
        Me.OUTPUT_LIMIT_Low = New System.Windows.Forms.CheckBox
        Me.OUTPUT_LIMIT_LowText = New System.Windows.Forms.TextBox
        Me.OUTPUT_BURNOUT = New System.Windows.Forms.CheckBox
        Me.FULL_SCALE1 = New System.Windows.Forms.CheckBox
        Me.BURNOUT_TIMERText = New System.Windows.Forms.TextBox
        Me.BURNOUT_TIMER = New System.Windows.Forms.CheckBox
        Me._Label2_7 = New System.Windows.Forms.Label
        Me._Label2_3 = New System.Windows.Forms.Label
        Me._Label2_2 = New System.Windows.Forms.Label
        Me._Label3_0 = New System.Windows.Forms.Label
        Me.Frame8 = New Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray(Me.components)
        Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label3 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.SetParameter = New System.Windows.Forms.Button
        Me.ReadParameter = New System.Windows.Forms.Button
        Me.SaveParameter = New System.Windows.Forms.Button
        Me.fraInRange.SuspendLayout()
        Me._Frame8_0.SuspendLayout()
        CType(Me.Frame8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraInRange
        '
        Me.fraInRange.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.fraInRange.Controls.Add(Me.txtCH2FullScale)
        Me.fraInRange.Controls.Add(Me.txtCH2BaseScale)
        Me.fraInRange.Controls.Add(Me.chkCH2FullScale)
        Me.fraInRange.Controls.Add(Me.chkCH2BaseScale)
        Me.fraInRange.Controls.Add(Me.txtCH1FullScale)
        Me.fraInRange.Controls.Add(Me.txtCH1BaseScale)
        Me.fraInRange.Controls.Add(Me.chkCH1FullScale)
        Me.fraInRange.Controls.Add(Me.chkCH1BaseScale)
        Me.fraInRange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraInRange.Location = New System.Drawing.Point(115, 194)
        Me.fraInRange.Name = "fraInRange"
        Me.fraInRange.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraInRange.Size = New System.Drawing.Size(873, 121)
        Me.fraInRange.TabIndex = 1
        Me.fraInRange.TabStop = False
        Me.fraInRange.Text = "入力ﾚﾝｼﾞ"
        '
        'txtCH2FullScale
        '
        Me.txtCH2FullScale.AcceptsReturn = True
        Me.txtCH2FullScale.BackColor = System.Drawing.SystemColors.Window
        Me.txtCH2FullScale.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCH2FullScale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCH2FullScale.Location = New System.Drawing.Point(664, 80)
        Me.txtCH2FullScale.MaxLength = 0
        Me.txtCH2FullScale.Name = "txtCH2FullScale"
        Me.txtCH2FullScale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCH2FullScale.Size = New System.Drawing.Size(177, 19)
        Me.txtCH2FullScale.TabIndex = 7
        Me.txtCH2FullScale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCH2BaseScale
        '
        Me.txtCH2BaseScale.AcceptsReturn = True
        Me.txtCH2BaseScale.BackColor = System.Drawing.SystemColors.Window
        Me.txtCH2BaseScale.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCH2BaseScale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCH2BaseScale.Location = New System.Drawing.Point(664, 41)
        Me.txtCH2BaseScale.MaxLength = 0
        Me.txtCH2BaseScale.Name = "txtCH2BaseScale"
        Me.txtCH2BaseScale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCH2BaseScale.Size = New System.Drawing.Size(177, 19)
        Me.txtCH2BaseScale.TabIndex = 5
        Me.txtCH2BaseScale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkCH2FullScale
        '
        Me.chkCH2FullScale.BackColor = System.Drawing.Color.Transparent
        Me.chkCH2FullScale.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCH2FullScale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCH2FullScale.Location = New System.Drawing.Point(456, 81)
        Me.chkCH2FullScale.Name = "chkCH2FullScale"
        Me.chkCH2FullScale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCH2FullScale.Size = New System.Drawing.Size(185, 25)
        Me.chkCH2FullScale.TabIndex = 6
        Me.chkCH2FullScale.Text = "CH2 ﾌﾙｽｹｰﾙ"
        Me.chkCH2FullScale.UseVisualStyleBackColor = False
        '
        'chkCH2BaseScale
        '
        Me.chkCH2BaseScale.BackColor = System.Drawing.Color.Transparent
        Me.chkCH2BaseScale.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCH2BaseScale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCH2BaseScale.Location = New System.Drawing.Point(456, 41)
        Me.chkCH2BaseScale.Name = "chkCH2BaseScale"
        Me.chkCH2BaseScale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCH2BaseScale.Size = New System.Drawing.Size(185, 25)
        Me.chkCH2BaseScale.TabIndex = 4
        Me.chkCH2BaseScale.Text = "CH2 ﾍﾞｰｽｽｹｰﾙ"
        Me.chkCH2BaseScale.UseVisualStyleBackColor = False
        '
        'txtCH1FullScale
        '
        Me.txtCH1FullScale.AcceptsReturn = True
        Me.txtCH1FullScale.BackColor = System.Drawing.SystemColors.Window
        Me.txtCH1FullScale.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCH1FullScale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCH1FullScale.Location = New System.Drawing.Point(240, 80)
        Me.txtCH1FullScale.MaxLength = 0
        Me.txtCH1FullScale.Name = "txtCH1FullScale"
        Me.txtCH1FullScale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCH1FullScale.Size = New System.Drawing.Size(177, 19)
        Me.txtCH1FullScale.TabIndex = 3
        Me.txtCH1FullScale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCH1BaseScale
        '
        Me.txtCH1BaseScale.AcceptsReturn = True
        Me.txtCH1BaseScale.BackColor = System.Drawing.SystemColors.Window
        Me.txtCH1BaseScale.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCH1BaseScale.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCH1BaseScale.Location = New System.Drawing.Point(240, 41)
        Me.txtCH1BaseScale.MaxLength = 0
        Me.txtCH1BaseScale.Name = "txtCH1BaseScale"
        Me.txtCH1BaseScale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCH1BaseScale.Size = New System.Drawing.Size(177, 19)
        Me.txtCH1BaseScale.TabIndex = 1
        Me.txtCH1BaseScale.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chkCH1FullScale
        '
        Me.chkCH1FullScale.BackColor = System.Drawing.Color.Transparent
        Me.chkCH1FullScale.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCH1FullScale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCH1FullScale.Location = New System.Drawing.Point(32, 81)
        Me.chkCH1FullScale.Name = "chkCH1FullScale"
        Me.chkCH1FullScale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCH1FullScale.Size = New System.Drawing.Size(185, 25)
        Me.chkCH1FullScale.TabIndex = 2
        Me.chkCH1FullScale.Text = "CH1 ﾌﾙｽｹｰﾙ"
        Me.chkCH1FullScale.UseVisualStyleBackColor = False
        '
        'chkCH1BaseScale
        '
        Me.chkCH1BaseScale.BackColor = System.Drawing.Color.Transparent
        Me.chkCH1BaseScale.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCH1BaseScale.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCH1BaseScale.Location = New System.Drawing.Point(32, 41)
        Me.chkCH1BaseScale.Name = "chkCH1BaseScale"
        Me.chkCH1BaseScale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCH1BaseScale.Size = New System.Drawing.Size(185, 25)
        Me.chkCH1BaseScale.TabIndex = 0
        Me.chkCH1BaseScale.Text = "CH1 ﾍﾞｰｽｽｹｰﾙ"
        Me.chkCH1BaseScale.UseVisualStyleBackColor = False
        '
        'chkCheck
        '
        Me.chkCheck.BackColor = System.Drawing.Color.Transparent
        Me.chkCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCheck.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCheck.Location = New System.Drawing.Point(12, 303)
        Me.chkCheck.Name = "chkCheck"
        Me.chkCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCheck.Size = New System.Drawing.Size(90, 45)
        Me.chkCheck.TabIndex = 23
        Me.chkCheck.Tag = "1"
        Me.chkCheck.Text = "Check ON/OFF"
        Me.chkCheck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkCheck.UseVisualStyleBackColor = False
        '
        '_Frame8_0
        '
        Me._Frame8_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Frame8_0.Controls.Add(Me.OUTPUT_BURNOUTCombo)
        Me._Frame8_0.Controls.Add(Me.OUTPUT_LIMIT_HighText)
        Me._Frame8_0.Controls.Add(Me.FULL_SCALE1Text)
        Me._Frame8_0.Controls.Add(Me.UNIT_SYSTEMCombo)
        Me._Frame8_0.Controls.Add(Me.UNIT_SYSTEM)
        Me._Frame8_0.Controls.Add(Me.TypeCheck)
        Me._Frame8_0.Controls.Add(Me.TypeCheckCombo)
        Me._Frame8_0.Controls.Add(Me.OUTPUT_LIMIT_High)
        Me._Frame8_0.Controls.Add(Me.OUTPUT_LIMIT_Low)
        Me._Frame8_0.Controls.Add(Me.OUTPUT_LIMIT_LowText)
        Me._Frame8_0.Controls.Add(Me.OUTPUT_BURNOUT)
        Me._Frame8_0.Controls.Add(Me.FULL_SCALE1)
        Me._Frame8_0.Controls.Add(Me.BURNOUT_TIMERText)
        Me._Frame8_0.Controls.Add(Me.BURNOUT_TIMER)
        Me._Frame8_0.Controls.Add(Me._Label2_7)
        Me._Frame8_0.Controls.Add(Me._Label2_3)
        Me._Frame8_0.Controls.Add(Me._Label2_2)
        Me._Frame8_0.Controls.Add(Me._Label3_0)
        Me._Frame8_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.SetIndex(Me._Frame8_0, CType(0, Short))
        Me._Frame8_0.Location = New System.Drawing.Point(115, 18)
        Me._Frame8_0.Name = "_Frame8_0"
        Me._Frame8_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Frame8_0.Size = New System.Drawing.Size(873, 153)
        Me._Frame8_0.TabIndex = 0
        Me._Frame8_0.TabStop = False
        Me._Frame8_0.Text = "出力ﾚﾝｼﾞ"
        '
        'OUTPUT_BURNOUTCombo
        '
        Me.OUTPUT_BURNOUTCombo.BackColor = System.Drawing.SystemColors.Window
        Me.OUTPUT_BURNOUTCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.OUTPUT_BURNOUTCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OUTPUT_BURNOUTCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OUTPUT_BURNOUTCombo.Location = New System.Drawing.Point(648, 24)
        Me.OUTPUT_BURNOUTCombo.Name = "OUTPUT_BURNOUTCombo"
        Me.OUTPUT_BURNOUTCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OUTPUT_BURNOUTCombo.Size = New System.Drawing.Size(129, 20)
        Me.OUTPUT_BURNOUTCombo.TabIndex = 8
        '
        'OUTPUT_LIMIT_HighText
        '
        Me.OUTPUT_LIMIT_HighText.AcceptsReturn = True
        Me.OUTPUT_LIMIT_HighText.BackColor = System.Drawing.SystemColors.Window
        Me.OUTPUT_LIMIT_HighText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.OUTPUT_LIMIT_HighText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OUTPUT_LIMIT_HighText.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.OUTPUT_LIMIT_HighText.Location = New System.Drawing.Point(648, 88)
        Me.OUTPUT_LIMIT_HighText.MaxLength = 0
        Me.OUTPUT_LIMIT_HighText.Name = "OUTPUT_LIMIT_HighText"
        Me.OUTPUT_LIMIT_HighText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OUTPUT_LIMIT_HighText.Size = New System.Drawing.Size(113, 19)
        Me.OUTPUT_LIMIT_HighText.TabIndex = 13
        Me.OUTPUT_LIMIT_HighText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FULL_SCALE1Text
        '
        Me.FULL_SCALE1Text.AcceptsReturn = True
        Me.FULL_SCALE1Text.BackColor = System.Drawing.SystemColors.Window
        Me.FULL_SCALE1Text.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.FULL_SCALE1Text.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FULL_SCALE1Text.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.FULL_SCALE1Text.Location = New System.Drawing.Point(160, 88)
        Me.FULL_SCALE1Text.MaxLength = 0
        Me.FULL_SCALE1Text.Name = "FULL_SCALE1Text"
        Me.FULL_SCALE1Text.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FULL_SCALE1Text.Size = New System.Drawing.Size(138, 19)
        Me.FULL_SCALE1Text.TabIndex = 5
        Me.FULL_SCALE1Text.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'UNIT_SYSTEMCombo
        '
        Me.UNIT_SYSTEMCombo.BackColor = System.Drawing.SystemColors.Window
        Me.UNIT_SYSTEMCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.UNIT_SYSTEMCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.UNIT_SYSTEMCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UNIT_SYSTEMCombo.Location = New System.Drawing.Point(160, 24)
        Me.UNIT_SYSTEMCombo.Name = "UNIT_SYSTEMCombo"
        Me.UNIT_SYSTEMCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UNIT_SYSTEMCombo.Size = New System.Drawing.Size(160, 20)
        Me.UNIT_SYSTEMCombo.TabIndex = 1
        '
        'UNIT_SYSTEM
        '
        Me.UNIT_SYSTEM.BackColor = System.Drawing.Color.Transparent
        Me.UNIT_SYSTEM.Cursor = System.Windows.Forms.Cursors.Default
        Me.UNIT_SYSTEM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UNIT_SYSTEM.Location = New System.Drawing.Point(8, 26)
        Me.UNIT_SYSTEM.Name = "UNIT_SYSTEM"
        Me.UNIT_SYSTEM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UNIT_SYSTEM.Size = New System.Drawing.Size(137, 24)
        Me.UNIT_SYSTEM.TabIndex = 0
        Me.UNIT_SYSTEM.Text = "種類"
        Me.UNIT_SYSTEM.UseVisualStyleBackColor = False
        '
        'TypeCheck
        '
        Me.TypeCheck.BackColor = System.Drawing.Color.Transparent
        Me.TypeCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.TypeCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TypeCheck.Location = New System.Drawing.Point(8, 58)
        Me.TypeCheck.Name = "TypeCheck"
        Me.TypeCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TypeCheck.Size = New System.Drawing.Size(137, 25)
        Me.TypeCheck.TabIndex = 2
        Me.TypeCheck.Text = "タイプ"
        Me.TypeCheck.UseVisualStyleBackColor = False
        '
        'TypeCheckCombo
        '
        Me.TypeCheckCombo.BackColor = System.Drawing.SystemColors.Window
        Me.TypeCheckCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.TypeCheckCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TypeCheckCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TypeCheckCombo.Location = New System.Drawing.Point(160, 56)
        Me.TypeCheckCombo.Name = "TypeCheckCombo"
        Me.TypeCheckCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TypeCheckCombo.Size = New System.Drawing.Size(160, 20)
        Me.TypeCheckCombo.TabIndex = 3
        '
        'OUTPUT_LIMIT_High
        '
        Me.OUTPUT_LIMIT_High.BackColor = System.Drawing.Color.Transparent
        Me.OUTPUT_LIMIT_High.Cursor = System.Windows.Forms.Cursors.Default
        Me.OUTPUT_LIMIT_High.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OUTPUT_LIMIT_High.Location = New System.Drawing.Point(408, 90)
        Me.OUTPUT_LIMIT_High.Name = "OUTPUT_LIMIT_High"
        Me.OUTPUT_LIMIT_High.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OUTPUT_LIMIT_High.Size = New System.Drawing.Size(193, 26)
        Me.OUTPUT_LIMIT_High.TabIndex = 12
        Me.OUTPUT_LIMIT_High.Text = "出力上限"
        Me.OUTPUT_LIMIT_High.UseVisualStyleBackColor = False
        '
        'OUTPUT_LIMIT_Low
        '
        Me.OUTPUT_LIMIT_Low.BackColor = System.Drawing.Color.Transparent
        Me.OUTPUT_LIMIT_Low.Cursor = System.Windows.Forms.Cursors.Default
        Me.OUTPUT_LIMIT_Low.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OUTPUT_LIMIT_Low.Location = New System.Drawing.Point(408, 122)
        Me.OUTPUT_LIMIT_Low.Name = "OUTPUT_LIMIT_Low"
        Me.OUTPUT_LIMIT_Low.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OUTPUT_LIMIT_Low.Size = New System.Drawing.Size(193, 24)
        Me.OUTPUT_LIMIT_Low.TabIndex = 15
        Me.OUTPUT_LIMIT_Low.Text = "出力下限"
        Me.OUTPUT_LIMIT_Low.UseVisualStyleBackColor = False
        '
        'OUTPUT_LIMIT_LowText
        '
        Me.OUTPUT_LIMIT_LowText.AcceptsReturn = True
        Me.OUTPUT_LIMIT_LowText.BackColor = System.Drawing.SystemColors.Window
        Me.OUTPUT_LIMIT_LowText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.OUTPUT_LIMIT_LowText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OUTPUT_LIMIT_LowText.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.OUTPUT_LIMIT_LowText.Location = New System.Drawing.Point(648, 120)
        Me.OUTPUT_LIMIT_LowText.MaxLength = 0
        Me.OUTPUT_LIMIT_LowText.Name = "OUTPUT_LIMIT_LowText"
        Me.OUTPUT_LIMIT_LowText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OUTPUT_LIMIT_LowText.Size = New System.Drawing.Size(113, 19)
        Me.OUTPUT_LIMIT_LowText.TabIndex = 16
        Me.OUTPUT_LIMIT_LowText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'OUTPUT_BURNOUT
        '
        Me.OUTPUT_BURNOUT.BackColor = System.Drawing.Color.Transparent
        Me.OUTPUT_BURNOUT.Cursor = System.Windows.Forms.Cursors.Default
        Me.OUTPUT_BURNOUT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OUTPUT_BURNOUT.Location = New System.Drawing.Point(408, 26)
        Me.OUTPUT_BURNOUT.Name = "OUTPUT_BURNOUT"
        Me.OUTPUT_BURNOUT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OUTPUT_BURNOUT.Size = New System.Drawing.Size(233, 24)
        Me.OUTPUT_BURNOUT.TabIndex = 7
        Me.OUTPUT_BURNOUT.Text = "バーンアウト"
        Me.OUTPUT_BURNOUT.UseVisualStyleBackColor = False
        '
        'FULL_SCALE1
        '
        Me.FULL_SCALE1.BackColor = System.Drawing.Color.Transparent
        Me.FULL_SCALE1.Cursor = System.Windows.Forms.Cursors.Default
        Me.FULL_SCALE1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FULL_SCALE1.Location = New System.Drawing.Point(8, 91)
        Me.FULL_SCALE1.Name = "FULL_SCALE1"
        Me.FULL_SCALE1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FULL_SCALE1.Size = New System.Drawing.Size(145, 24)
        Me.FULL_SCALE1.TabIndex = 4
        Me.FULL_SCALE1.Text = "フルスケール"
        Me.FULL_SCALE1.UseVisualStyleBackColor = False
        '
        'BURNOUT_TIMERText
        '
        Me.BURNOUT_TIMERText.AcceptsReturn = True
        Me.BURNOUT_TIMERText.BackColor = System.Drawing.SystemColors.Window
        Me.BURNOUT_TIMERText.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.BURNOUT_TIMERText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.BURNOUT_TIMERText.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.BURNOUT_TIMERText.Location = New System.Drawing.Point(648, 56)
        Me.BURNOUT_TIMERText.MaxLength = 0
        Me.BURNOUT_TIMERText.Name = "BURNOUT_TIMERText"
        Me.BURNOUT_TIMERText.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BURNOUT_TIMERText.Size = New System.Drawing.Size(113, 19)
        Me.BURNOUT_TIMERText.TabIndex = 10
        Me.BURNOUT_TIMERText.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'BURNOUT_TIMER
        '
        Me.BURNOUT_TIMER.BackColor = System.Drawing.Color.Transparent
        Me.BURNOUT_TIMER.Cursor = System.Windows.Forms.Cursors.Default
        Me.BURNOUT_TIMER.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BURNOUT_TIMER.Location = New System.Drawing.Point(408, 58)
        Me.BURNOUT_TIMER.Name = "BURNOUT_TIMER"
        Me.BURNOUT_TIMER.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BURNOUT_TIMER.Size = New System.Drawing.Size(241, 24)
        Me.BURNOUT_TIMER.TabIndex = 9
        Me.BURNOUT_TIMER.Text = "バーンアウトタイマ"
        Me.BURNOUT_TIMER.UseVisualStyleBackColor = False
        '
        '_Label2_7
        '
        Me._Label2_7.BackColor = System.Drawing.Color.Transparent
        Me._Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_7, CType(7, Short))
        Me._Label2_7.Location = New System.Drawing.Point(304, 90)
        Me._Label2_7.Name = "_Label2_7"
        Me._Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_7.Size = New System.Drawing.Size(98, 19)
        Me._Label2_7.TabIndex = 6
        Me._Label2_7.Tag = "1"
        Me._Label2_7.Text = "[ﾚﾝｼﾞ単位]"
        Me._Label2_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label2_3
        '
        Me._Label2_3.BackColor = System.Drawing.Color.Transparent
        Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_3, CType(3, Short))
        Me._Label2_3.Location = New System.Drawing.Point(768, 91)
        Me._Label2_3.Name = "_Label2_3"
        Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3.Size = New System.Drawing.Size(49, 17)
        Me._Label2_3.TabIndex = 14
        Me._Label2_3.Tag = "1"
        Me._Label2_3.Text = "[％]"
        Me._Label2_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label2_2
        '
        Me._Label2_2.BackColor = System.Drawing.Color.Transparent
        Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_2, CType(2, Short))
        Me._Label2_2.Location = New System.Drawing.Point(768, 123)
        Me._Label2_2.Name = "_Label2_2"
        Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_2.Size = New System.Drawing.Size(49, 17)
        Me._Label2_2.TabIndex = 17
        Me._Label2_2.Tag = "1"
        Me._Label2_2.Text = "[％]"
        Me._Label2_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_Label3_0
        '
        Me._Label3_0.BackColor = System.Drawing.Color.Transparent
        Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.SetIndex(Me._Label3_0, CType(0, Short))
        Me._Label3_0.Location = New System.Drawing.Point(767, 59)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_0.Size = New System.Drawing.Size(65, 17)
        Me._Label3_0.TabIndex = 11
        Me._Label3_0.Tag = "1"
        Me._Label3_0.Text = "[sec]"
        Me._Label3_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SetParameter
        '
        Me.SetParameter.Image = CType(resources.GetObject("SetParameter.Image"), System.Drawing.Image)
        Me.SetParameter.Location = New System.Drawing.Point(12, 30)
        Me.SetParameter.Name = "SetParameter"
        Me.SetParameter.Size = New System.Drawing.Size(90, 85)
        Me.SetParameter.TabIndex = 20
        Me.SetParameter.Tag = "E"
        Me.SetParameter.Text = "設定"
        Me.SetParameter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SetParameter.UseVisualStyleBackColor = True
        '
        'ReadParameter
        '
        Me.ReadParameter.Image = CType(resources.GetObject("ReadParameter.Image"), System.Drawing.Image)
        Me.ReadParameter.Location = New System.Drawing.Point(12, 121)
        Me.ReadParameter.Name = "ReadParameter"
        Me.ReadParameter.Size = New System.Drawing.Size(90, 85)
        Me.ReadParameter.TabIndex = 21
        Me.ReadParameter.Tag = "E"
        Me.ReadParameter.Text = "読込み"
        Me.ReadParameter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ReadParameter.UseVisualStyleBackColor = True
        '
        'SaveParameter
        '
        Me.SaveParameter.Image = CType(resources.GetObject("SaveParameter.Image"), System.Drawing.Image)
        Me.SaveParameter.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SaveParameter.Location = New System.Drawing.Point(12, 212)
        Me.SaveParameter.Name = "SaveParameter"
        Me.SaveParameter.Size = New System.Drawing.Size(90, 85)
        Me.SaveParameter.TabIndex = 22
        Me.SaveParameter.Tag = "E"
        Me.SaveParameter.Text = "保存"
        Me.SaveParameter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SaveParameter.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1000, 491)
        Me.Controls.Add(Me.SaveParameter)
        Me.Controls.Add(Me.ReadParameter)
        Me.Controls.Add(Me.SetParameter)
        Me.Controls.Add(Me.fraInRange)
        Me.Controls.Add(Me.chkCheck)
        Me.Controls.Add(Me._Frame8_0)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "Form2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "レンジ"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.fraInRange.ResumeLayout(False)
        Me.fraInRange.PerformLayout()
        Me._Frame8_0.ResumeLayout(False)
        Me._Frame8_0.PerformLayout()
        CType(Me.Frame8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SetParameter As System.Windows.Forms.Button
    Friend WithEvents ReadParameter As System.Windows.Forms.Button
    Friend WithEvents SaveParameter As System.Windows.Forms.Button
#End Region
End Class
