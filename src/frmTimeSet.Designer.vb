<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmTimeSet
#Region "Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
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
    Public WithEvents CmdCancel As System.Windows.Forms.Button
    Public WithEvents CmdSetting As System.Windows.Forms.Button
    Public WithEvents txtMinute As System.Windows.Forms.TextBox
    Public WithEvents txtTimeHour As System.Windows.Forms.TextBox
    Public WithEvents txtTimeDay As System.Windows.Forms.TextBox
    Public WithEvents txtTimeMonth As System.Windows.Forms.TextBox
    Public WithEvents txtTimeYear As System.Windows.Forms.TextBox
    Public WithEvents lbMinute As System.Windows.Forms.Label
    Public WithEvents lbTimeHour As System.Windows.Forms.Label
    Public WithEvents lbTimeDay As System.Windows.Forms.Label
    Public WithEvents lbTimeMonth As System.Windows.Forms.Label
    Public WithEvents lbTimeYear As System.Windows.Forms.Label
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTimeSet))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.CmdSetting = New System.Windows.Forms.Button
        Me.txtMinute = New System.Windows.Forms.TextBox
        Me.txtTimeHour = New System.Windows.Forms.TextBox
        Me.txtTimeDay = New System.Windows.Forms.TextBox
        Me.txtTimeMonth = New System.Windows.Forms.TextBox
        Me.txtTimeYear = New System.Windows.Forms.TextBox
        Me.lbMinute = New System.Windows.Forms.Label
        Me.lbTimeHour = New System.Windows.Forms.Label
        Me.lbTimeDay = New System.Windows.Forms.Label
        Me.lbTimeMonth = New System.Windows.Forms.Label
        Me.lbTimeYear = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'CmdCancel
        '
        Me.CmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdCancel.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdCancel.Location = New System.Drawing.Point(336, 88)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdCancel.Size = New System.Drawing.Size(105, 25)
        Me.CmdCancel.TabIndex = 11
        Me.CmdCancel.Text = "キャンセル"
        Me.CmdCancel.UseVisualStyleBackColor = True
        '
        'CmdSetting
        '
        Me.CmdSetting.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSetting.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdSetting.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSetting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSetting.Location = New System.Drawing.Point(224, 88)
        Me.CmdSetting.Name = "CmdSetting"
        Me.CmdSetting.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdSetting.Size = New System.Drawing.Size(105, 25)
        Me.CmdSetting.TabIndex = 10
        Me.CmdSetting.Text = "設定"
        Me.CmdSetting.UseVisualStyleBackColor = True
        '
        'txtMinute
        '
        Me.txtMinute.AcceptsReturn = True
        Me.txtMinute.BackColor = System.Drawing.SystemColors.Window
        Me.txtMinute.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMinute.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMinute.Location = New System.Drawing.Point(224, 40)
        Me.txtMinute.MaxLength = 0
        Me.txtMinute.Name = "txtMinute"
        Me.txtMinute.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMinute.Size = New System.Drawing.Size(105, 19)
        Me.txtMinute.TabIndex = 8
        Me.txtMinute.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTimeHour
        '
        Me.txtTimeHour.AcceptsReturn = True
        Me.txtTimeHour.BackColor = System.Drawing.SystemColors.Window
        Me.txtTimeHour.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTimeHour.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTimeHour.Location = New System.Drawing.Point(224, 8)
        Me.txtTimeHour.MaxLength = 0
        Me.txtTimeHour.Name = "txtTimeHour"
        Me.txtTimeHour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTimeHour.Size = New System.Drawing.Size(105, 19)
        Me.txtTimeHour.TabIndex = 6
        Me.txtTimeHour.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTimeDay
        '
        Me.txtTimeDay.AcceptsReturn = True
        Me.txtTimeDay.BackColor = System.Drawing.SystemColors.Window
        Me.txtTimeDay.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTimeDay.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTimeDay.Location = New System.Drawing.Point(8, 72)
        Me.txtTimeDay.MaxLength = 0
        Me.txtTimeDay.Name = "txtTimeDay"
        Me.txtTimeDay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTimeDay.Size = New System.Drawing.Size(105, 19)
        Me.txtTimeDay.TabIndex = 4
        Me.txtTimeDay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTimeMonth
        '
        Me.txtTimeMonth.AcceptsReturn = True
        Me.txtTimeMonth.BackColor = System.Drawing.SystemColors.Window
        Me.txtTimeMonth.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTimeMonth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTimeMonth.Location = New System.Drawing.Point(8, 40)
        Me.txtTimeMonth.MaxLength = 0
        Me.txtTimeMonth.Name = "txtTimeMonth"
        Me.txtTimeMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTimeMonth.Size = New System.Drawing.Size(105, 19)
        Me.txtTimeMonth.TabIndex = 2
        Me.txtTimeMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTimeYear
        '
        Me.txtTimeYear.AcceptsReturn = True
        Me.txtTimeYear.BackColor = System.Drawing.SystemColors.Window
        Me.txtTimeYear.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTimeYear.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTimeYear.Location = New System.Drawing.Point(8, 8)
        Me.txtTimeYear.MaxLength = 0
        Me.txtTimeYear.Name = "txtTimeYear"
        Me.txtTimeYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTimeYear.Size = New System.Drawing.Size(105, 19)
        Me.txtTimeYear.TabIndex = 0
        Me.txtTimeYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbMinute
        '
        Me.lbMinute.AutoSize = True
        Me.lbMinute.BackColor = System.Drawing.Color.Transparent
        Me.lbMinute.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbMinute.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbMinute.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbMinute.Location = New System.Drawing.Point(336, 40)
        Me.lbMinute.Name = "lbMinute"
        Me.lbMinute.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbMinute.Size = New System.Drawing.Size(20, 16)
        Me.lbMinute.TabIndex = 9
        Me.lbMinute.Text = "分"
        Me.lbMinute.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTimeHour
        '
        Me.lbTimeHour.AutoSize = True
        Me.lbTimeHour.BackColor = System.Drawing.Color.Transparent
        Me.lbTimeHour.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbTimeHour.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbTimeHour.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbTimeHour.Location = New System.Drawing.Point(336, 8)
        Me.lbTimeHour.Name = "lbTimeHour"
        Me.lbTimeHour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbTimeHour.Size = New System.Drawing.Size(20, 16)
        Me.lbTimeHour.TabIndex = 7
        Me.lbTimeHour.Text = "時"
        Me.lbTimeHour.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTimeDay
        '
        Me.lbTimeDay.AutoSize = True
        Me.lbTimeDay.BackColor = System.Drawing.Color.Transparent
        Me.lbTimeDay.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbTimeDay.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbTimeDay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbTimeDay.Location = New System.Drawing.Point(128, 72)
        Me.lbTimeDay.Name = "lbTimeDay"
        Me.lbTimeDay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbTimeDay.Size = New System.Drawing.Size(20, 16)
        Me.lbTimeDay.TabIndex = 5
        Me.lbTimeDay.Text = "日"
        Me.lbTimeDay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTimeMonth
        '
        Me.lbTimeMonth.AutoSize = True
        Me.lbTimeMonth.BackColor = System.Drawing.Color.Transparent
        Me.lbTimeMonth.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbTimeMonth.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbTimeMonth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbTimeMonth.Location = New System.Drawing.Point(128, 40)
        Me.lbTimeMonth.Name = "lbTimeMonth"
        Me.lbTimeMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbTimeMonth.Size = New System.Drawing.Size(20, 16)
        Me.lbTimeMonth.TabIndex = 3
        Me.lbTimeMonth.Text = "月"
        Me.lbTimeMonth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbTimeYear
        '
        Me.lbTimeYear.AutoSize = True
        Me.lbTimeYear.BackColor = System.Drawing.Color.Transparent
        Me.lbTimeYear.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbTimeYear.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbTimeYear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbTimeYear.Location = New System.Drawing.Point(128, 8)
        Me.lbTimeYear.Name = "lbTimeYear"
        Me.lbTimeYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbTimeYear.Size = New System.Drawing.Size(20, 16)
        Me.lbTimeYear.TabIndex = 1
        Me.lbTimeYear.Text = "年"
        Me.lbTimeYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmTimeSet
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(451, 126)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmdSetting)
        Me.Controls.Add(Me.txtMinute)
        Me.Controls.Add(Me.txtTimeHour)
        Me.Controls.Add(Me.txtTimeDay)
        Me.Controls.Add(Me.txtTimeMonth)
        Me.Controls.Add(Me.txtTimeYear)
        Me.Controls.Add(Me.lbMinute)
        Me.Controls.Add(Me.lbTimeHour)
        Me.Controls.Add(Me.lbTimeDay)
        Me.Controls.Add(Me.lbTimeMonth)
        Me.Controls.Add(Me.lbTimeYear)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTimeSet"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "時計"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
