<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmWait
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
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
	Public WithEvents cmdCan As System.Windows.Forms.Button
	Public WithEvents pbWait As System.Windows.Forms.ProgressBar
	Public WithEvents lblMssg As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdCan = New System.Windows.Forms.Button
		Me.pbWait = New System.Windows.Forms.ProgressBar
		Me.lblMssg = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.cmdCan.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCan.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCan.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCan.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCan.Location = New System.Drawing.Point(96, 96)
		Me.cmdCan.Name = "cmdCan"
		Me.cmdCan.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCan.Size = New System.Drawing.Size(121, 41)
		Me.cmdCan.TabIndex = 2
		Me.cmdCan.Text = "CANCEL"
		Me.cmdCan.UseVisualStyleBackColor = True
		Me.pbWait.Location = New System.Drawing.Point(24, 48)
		Me.pbWait.Name = "pbWait"
		Me.pbWait.Size = New System.Drawing.Size(281, 33)
		Me.pbWait.TabIndex = 0
		Me.lblMssg.BackColor = System.Drawing.SystemColors.Control
		Me.lblMssg.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblMssg.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMssg.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblMssg.Location = New System.Drawing.Point(24, 16)
		Me.lblMssg.Name = "lblMssg"
		Me.lblMssg.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblMssg.Size = New System.Drawing.Size(294, 25)
		Me.lblMssg.TabIndex = 1
		Me.lblMssg.Text = "Wait "
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(322, 145)
		Me.ControlBox = False
		Me.Controls.Add(cmdCan)
		Me.Controls.Add(pbWait)
		Me.Controls.Add(lblMssg)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Location = New System.Drawing.Point(3, 3)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmWait"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
