<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmLogger
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdSaveFile As System.Windows.Forms.Button
    Public WithEvents txtSaveFile As System.Windows.Forms.TextBox
    Public WithEvents lbSaveFile As System.Windows.Forms.Label
    Public WithEvents grpReadData As System.Windows.Forms.GroupBox
    Public WithEvents cmdLoggerList As System.Windows.Forms.Button
    Public WithEvents txtSetLoggerNum As System.Windows.Forms.TextBox
    Public WithEvents txtSetLogger As System.Windows.Forms.TextBox
    Public WithEvents lbSetLoggerNum As System.Windows.Forms.Label
    Public WithEvents lbSetLogger As System.Windows.Forms.Label
    Public WithEvents grpLoggerSet As System.Windows.Forms.GroupBox
    Public WithEvents txtLoggerNum As System.Windows.Forms.TextBox
    Public WithEvents lbLoggerNum As System.Windows.Forms.Label
    Public WithEvents lbLoggerList As System.Windows.Forms.Label
    Public WithEvents grpLogger As System.Windows.Forms.GroupBox
    Public WithEvents CmdSDReadGo As System.Windows.Forms.Button
    Public WithEvents CmdSDSave As System.Windows.Forms.Button
    Public WithEvents txtSDPath As System.Windows.Forms.TextBox
    Public WithEvents lbSDPath As System.Windows.Forms.Label
    Public WithEvents grpSD As System.Windows.Forms.GroupBox
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents lstLoggerList As System.Windows.Forms.CheckedListBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ReadParameter As System.Windows.Forms.Button
    Friend WithEvents CmdLogClear As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogger))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.grpReadData = New System.Windows.Forms.GroupBox()
        Me.cmdSaveFile = New System.Windows.Forms.Button()
        Me.txtSaveFile = New System.Windows.Forms.TextBox()
        Me.lbSaveFile = New System.Windows.Forms.Label()
        Me.grpLogger = New System.Windows.Forms.GroupBox()
        Me.lstLoggerList = New System.Windows.Forms.CheckedListBox()
        Me.grpLoggerSet = New System.Windows.Forms.GroupBox()
        Me.CmdLogClear = New System.Windows.Forms.Button()
        Me.cmdLoggerList = New System.Windows.Forms.Button()
        Me.txtSetLoggerNum = New System.Windows.Forms.TextBox()
        Me.txtSetLogger = New System.Windows.Forms.TextBox()
        Me.lbSetLoggerNum = New System.Windows.Forms.Label()
        Me.lbSetLogger = New System.Windows.Forms.Label()
        Me.txtLoggerNum = New System.Windows.Forms.TextBox()
        Me.lbLoggerNum = New System.Windows.Forms.Label()
        Me.lbLoggerList = New System.Windows.Forms.Label()
        Me.grpSD = New System.Windows.Forms.GroupBox()
        Me.CmdSDReadGo = New System.Windows.Forms.Button()
        Me.CmdSDSave = New System.Windows.Forms.Button()
        Me.txtSDPath = New System.Windows.Forms.TextBox()
        Me.lbSDPath = New System.Windows.Forms.Label()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ReadParameter = New System.Windows.Forms.Button()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.grpReadData.SuspendLayout()
        Me.grpLogger.SuspendLayout()
        Me.grpLoggerSet.SuspendLayout()
        Me.grpSD.SuspendLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpReadData
        '
        Me.grpReadData.BackColor = System.Drawing.Color.Transparent
        Me.grpReadData.Controls.Add(Me.cmdSaveFile)
        Me.grpReadData.Controls.Add(Me.txtSaveFile)
        Me.grpReadData.Controls.Add(Me.lbSaveFile)
        Me.grpReadData.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpReadData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpReadData.Location = New System.Drawing.Point(112, 295)
        Me.grpReadData.Name = "grpReadData"
        Me.grpReadData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpReadData.Size = New System.Drawing.Size(865, 89)
        Me.grpReadData.TabIndex = 1
        Me.grpReadData.TabStop = False
        Me.grpReadData.Text = "ﾛｶﾞﾃﾞｰﾀ読込み"
        '
        'cmdSaveFile
        '
        Me.cmdSaveFile.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSaveFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSaveFile.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSaveFile.Location = New System.Drawing.Point(656, 30)
        Me.cmdSaveFile.Name = "cmdSaveFile"
        Me.cmdSaveFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSaveFile.Size = New System.Drawing.Size(145, 35)
        Me.cmdSaveFile.TabIndex = 2
        Me.cmdSaveFile.Text = "保存先"
        Me.cmdSaveFile.UseVisualStyleBackColor = True
        '
        'txtSaveFile
        '
        Me.txtSaveFile.AcceptsReturn = True
        Me.txtSaveFile.BackColor = System.Drawing.SystemColors.Window
        Me.txtSaveFile.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSaveFile.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSaveFile.Location = New System.Drawing.Point(168, 37)
        Me.txtSaveFile.MaxLength = 0
        Me.txtSaveFile.Name = "txtSaveFile"
        Me.txtSaveFile.ReadOnly = True
        Me.txtSaveFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSaveFile.Size = New System.Drawing.Size(457, 32)
        Me.txtSaveFile.TabIndex = 1
        '
        'lbSaveFile
        '
        Me.lbSaveFile.AutoSize = True
        Me.lbSaveFile.BackColor = System.Drawing.Color.Transparent
        Me.lbSaveFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbSaveFile.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSaveFile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbSaveFile.Location = New System.Drawing.Point(6, 40)
        Me.lbSaveFile.Name = "lbSaveFile"
        Me.lbSaveFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbSaveFile.Size = New System.Drawing.Size(109, 20)
        Me.lbSaveFile.TabIndex = 0
        Me.lbSaveFile.Tag = ""
        Me.lbSaveFile.Text = "保存ファイル名"
        '
        'grpLogger
        '
        Me.grpLogger.BackColor = System.Drawing.Color.Transparent
        Me.grpLogger.Controls.Add(Me.lstLoggerList)
        Me.grpLogger.Controls.Add(Me.grpLoggerSet)
        Me.grpLogger.Controls.Add(Me.txtLoggerNum)
        Me.grpLogger.Controls.Add(Me.lbLoggerNum)
        Me.grpLogger.Controls.Add(Me.lbLoggerList)
        Me.grpLogger.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLogger.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpLogger.Location = New System.Drawing.Point(112, 30)
        Me.grpLogger.Name = "grpLogger"
        Me.grpLogger.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpLogger.Size = New System.Drawing.Size(865, 259)
        Me.grpLogger.TabIndex = 0
        Me.grpLogger.TabStop = False
        Me.grpLogger.Text = "ﾛｶﾞﾃﾞｰﾀ"
        '
        'lstLoggerList
        '
        Me.lstLoggerList.CheckOnClick = True
        Me.lstLoggerList.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLoggerList.FormattingEnabled = True
        Me.lstLoggerList.Location = New System.Drawing.Point(18, 71)
        Me.lstLoggerList.Name = "lstLoggerList"
        Me.lstLoggerList.ScrollAlwaysVisible = True
        Me.lstLoggerList.Size = New System.Drawing.Size(446, 158)
        Me.lstLoggerList.TabIndex = 3
        '
        'grpLoggerSet
        '
        Me.grpLoggerSet.BackColor = System.Drawing.Color.Transparent
        Me.grpLoggerSet.Controls.Add(Me.CmdLogClear)
        Me.grpLoggerSet.Controls.Add(Me.cmdLoggerList)
        Me.grpLoggerSet.Controls.Add(Me.txtSetLoggerNum)
        Me.grpLoggerSet.Controls.Add(Me.txtSetLogger)
        Me.grpLoggerSet.Controls.Add(Me.lbSetLoggerNum)
        Me.grpLoggerSet.Controls.Add(Me.lbSetLogger)
        Me.grpLoggerSet.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLoggerSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpLoggerSet.Location = New System.Drawing.Point(480, 24)
        Me.grpLoggerSet.Name = "grpLoggerSet"
        Me.grpLoggerSet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grpLoggerSet.Size = New System.Drawing.Size(362, 219)
        Me.grpLoggerSet.TabIndex = 4
        Me.grpLoggerSet.TabStop = False
        Me.grpLoggerSet.Text = "ﾛｶﾞﾃﾞｰﾀﾘｽﾄ表示設定"
        '
        'CmdLogClear
        '
        Me.CmdLogClear.Location = New System.Drawing.Point(16, 181)
        Me.CmdLogClear.Name = "CmdLogClear"
        Me.CmdLogClear.Size = New System.Drawing.Size(252, 32)
        Me.CmdLogClear.TabIndex = 5
        Me.CmdLogClear.Text = "ﾛｶﾞﾃﾞｰﾀﾘｽﾄクリア"
        Me.CmdLogClear.UseVisualStyleBackColor = True
        '
        'cmdLoggerList
        '
        Me.cmdLoggerList.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLoggerList.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLoggerList.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLoggerList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLoggerList.Location = New System.Drawing.Point(16, 142)
        Me.cmdLoggerList.Name = "cmdLoggerList"
        Me.cmdLoggerList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLoggerList.Size = New System.Drawing.Size(252, 33)
        Me.cmdLoggerList.TabIndex = 4
        Me.cmdLoggerList.Text = "ﾛｶﾞﾃﾞｰﾀﾘｽﾄ表示"
        Me.cmdLoggerList.UseVisualStyleBackColor = True
        '
        'txtSetLoggerNum
        '
        Me.txtSetLoggerNum.AcceptsReturn = True
        Me.txtSetLoggerNum.BackColor = System.Drawing.SystemColors.Window
        Me.txtSetLoggerNum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSetLoggerNum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSetLoggerNum.Location = New System.Drawing.Point(16, 104)
        Me.txtSetLoggerNum.MaxLength = 0
        Me.txtSetLoggerNum.Name = "txtSetLoggerNum"
        Me.txtSetLoggerNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSetLoggerNum.Size = New System.Drawing.Size(252, 32)
        Me.txtSetLoggerNum.TabIndex = 3
        Me.txtSetLoggerNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSetLogger
        '
        Me.txtSetLogger.AcceptsReturn = True
        Me.txtSetLogger.BackColor = System.Drawing.SystemColors.Window
        Me.txtSetLogger.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSetLogger.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSetLogger.Location = New System.Drawing.Point(16, 48)
        Me.txtSetLogger.MaxLength = 0
        Me.txtSetLogger.Name = "txtSetLogger"
        Me.txtSetLogger.ReadOnly = True
        Me.txtSetLogger.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSetLogger.Size = New System.Drawing.Size(252, 32)
        Me.txtSetLogger.TabIndex = 1
        Me.txtSetLogger.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbSetLoggerNum
        '
        Me.lbSetLoggerNum.AutoSize = True
        Me.lbSetLoggerNum.BackColor = System.Drawing.Color.Transparent
        Me.lbSetLoggerNum.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbSetLoggerNum.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSetLoggerNum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbSetLoggerNum.Location = New System.Drawing.Point(16, 80)
        Me.lbSetLoggerNum.Name = "lbSetLoggerNum"
        Me.lbSetLoggerNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbSetLoggerNum.Size = New System.Drawing.Size(95, 20)
        Me.lbSetLoggerNum.TabIndex = 2
        Me.lbSetLoggerNum.Tag = ""
        Me.lbSetLoggerNum.Text = "ﾛｶﾞﾃﾞｰﾀ番号"
        Me.lbSetLoggerNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbSetLogger
        '
        Me.lbSetLogger.AutoSize = True
        Me.lbSetLogger.BackColor = System.Drawing.Color.Transparent
        Me.lbSetLogger.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbSetLogger.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSetLogger.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbSetLogger.Location = New System.Drawing.Point(16, 24)
        Me.lbSetLogger.Name = "lbSetLogger"
        Me.lbSetLogger.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbSetLogger.Size = New System.Drawing.Size(111, 20)
        Me.lbSetLogger.TabIndex = 0
        Me.lbSetLogger.Tag = ""
        Me.lbSetLogger.Text = "登録ﾛｶﾞﾃﾞｰﾀ数"
        Me.lbSetLogger.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLoggerNum
        '
        Me.txtLoggerNum.AcceptsReturn = True
        Me.txtLoggerNum.BackColor = System.Drawing.SystemColors.Window
        Me.txtLoggerNum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLoggerNum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLoggerNum.Location = New System.Drawing.Point(307, 42)
        Me.txtLoggerNum.MaxLength = 0
        Me.txtLoggerNum.Name = "txtLoggerNum"
        Me.txtLoggerNum.ReadOnly = True
        Me.txtLoggerNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLoggerNum.Size = New System.Drawing.Size(157, 32)
        Me.txtLoggerNum.TabIndex = 2
        Me.txtLoggerNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbLoggerNum
        '
        Me.lbLoggerNum.AutoSize = True
        Me.lbLoggerNum.BackColor = System.Drawing.Color.Transparent
        Me.lbLoggerNum.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbLoggerNum.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLoggerNum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbLoggerNum.Location = New System.Drawing.Point(307, 19)
        Me.lbLoggerNum.Name = "lbLoggerNum"
        Me.lbLoggerNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbLoggerNum.Size = New System.Drawing.Size(95, 20)
        Me.lbLoggerNum.TabIndex = 1
        Me.lbLoggerNum.Tag = ""
        Me.lbLoggerNum.Text = "ﾛｶﾞﾃﾞｰﾀ番号"
        Me.lbLoggerNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbLoggerList
        '
        Me.lbLoggerList.AutoSize = True
        Me.lbLoggerList.BackColor = System.Drawing.Color.Transparent
        Me.lbLoggerList.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbLoggerList.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLoggerList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbLoggerList.Location = New System.Drawing.Point(21, 45)
        Me.lbLoggerList.Name = "lbLoggerList"
        Me.lbLoggerList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbLoggerList.Size = New System.Drawing.Size(88, 20)
        Me.lbLoggerList.TabIndex = 0
        Me.lbLoggerList.Tag = ""
        Me.lbLoggerList.Text = "ﾛｶﾞﾃﾞｰﾀﾘｽﾄ"
        Me.lbLoggerList.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpSD
        '
        Me.grpSD.Controls.Add(Me.CmdSDReadGo)
        Me.grpSD.Controls.Add(Me.CmdSDSave)
        Me.grpSD.Controls.Add(Me.txtSDPath)
        Me.grpSD.Controls.Add(Me.lbSDPath)
        Me.grpSD.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpSD.Location = New System.Drawing.Point(112, 390)
        Me.grpSD.Name = "grpSD"
        Me.grpSD.Size = New System.Drawing.Size(865, 95)
        Me.grpSD.TabIndex = 2
        Me.grpSD.TabStop = False
        Me.grpSD.Text = "SDカード読込み"
        Me.grpSD.Visible = False
        '
        'CmdSDReadGo
        '
        Me.CmdSDReadGo.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSDReadGo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdSDReadGo.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSDReadGo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSDReadGo.Location = New System.Drawing.Point(656, 55)
        Me.CmdSDReadGo.Name = "CmdSDReadGo"
        Me.CmdSDReadGo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdSDReadGo.Size = New System.Drawing.Size(145, 34)
        Me.CmdSDReadGo.TabIndex = 3
        Me.CmdSDReadGo.Text = "読込み実行"
        Me.CmdSDReadGo.UseVisualStyleBackColor = True
        '
        'CmdSDSave
        '
        Me.CmdSDSave.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSDSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdSDSave.Font = New System.Drawing.Font("Lucida Sans Unicode", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSDSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSDSave.Location = New System.Drawing.Point(656, 18)
        Me.CmdSDSave.Name = "CmdSDSave"
        Me.CmdSDSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdSDSave.Size = New System.Drawing.Size(145, 31)
        Me.CmdSDSave.TabIndex = 2
        Me.CmdSDSave.Text = "保存先"
        Me.CmdSDSave.UseVisualStyleBackColor = True
        '
        'txtSDPath
        '
        Me.txtSDPath.BackColor = System.Drawing.SystemColors.Window
        Me.txtSDPath.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSDPath.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSDPath.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSDPath.Location = New System.Drawing.Point(168, 34)
        Me.txtSDPath.MaxLength = 0
        Me.txtSDPath.Name = "txtSDPath"
        Me.txtSDPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSDPath.Size = New System.Drawing.Size(457, 23)
        Me.txtSDPath.TabIndex = 1
        '
        'lbSDPath
        '
        Me.lbSDPath.AutoSize = True
        Me.lbSDPath.BackColor = System.Drawing.Color.Transparent
        Me.lbSDPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbSDPath.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbSDPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbSDPath.Location = New System.Drawing.Point(17, 37)
        Me.lbSDPath.Name = "lbSDPath"
        Me.lbSDPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbSDPath.Size = New System.Drawing.Size(117, 16)
        Me.lbSDPath.TabIndex = 0
        Me.lbSDPath.Tag = "1"
        Me.lbSDPath.Text = "保存ファイル名"
        '
        'ReadParameter
        '
        Me.ReadParameter.Image = CType(resources.GetObject("ReadParameter.Image"), System.Drawing.Image)
        Me.ReadParameter.Location = New System.Drawing.Point(13, 30)
        Me.ReadParameter.Name = "ReadParameter"
        Me.ReadParameter.Size = New System.Drawing.Size(90, 85)
        Me.ReadParameter.TabIndex = 15
        Me.ReadParameter.Tag = "E"
        Me.ReadParameter.Text = "読込み"
        Me.ReadParameter.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ReadParameter.UseVisualStyleBackColor = True
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'frmLogger
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(986, 497)
        Me.ControlBox = False
        Me.Controls.Add(Me.ReadParameter)
        Me.Controls.Add(Me.grpSD)
        Me.Controls.Add(Me.grpReadData)
        Me.Controls.Add(Me.grpLogger)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Name = "frmLogger"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "ﾛｶﾞﾃﾞｰﾀ"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grpReadData.ResumeLayout(False)
        Me.grpReadData.PerformLayout()
        Me.grpLogger.ResumeLayout(False)
        Me.grpLogger.PerformLayout()
        Me.grpLoggerSet.ResumeLayout(False)
        Me.grpLoggerSet.PerformLayout()
        Me.grpSD.ResumeLayout(False)
        Me.grpSD.PerformLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
