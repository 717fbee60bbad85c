''' <summary>
''' Button that suppresses the standard dotted focus rectangle and signals focus instead with a
''' one-pixel pale blue border, set when the control is entered and cleared to zero width on leave.
''' </summary>
Public Class CmdMenuButton
    Inherits Button

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
    End Sub

    Protected Overrides ReadOnly Property ShowFocusCues() As Boolean
        Get
            Return False
        End Get
    End Property

    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        MyBase.OnEnter(e)
        Me.FlatAppearance.BorderColor = Color.FromArgb(240, 248, 255)
        Me.FlatAppearance.BorderSize = 1
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
        MyBase.OnLeave(e)
        Me.FlatAppearance.BorderSize = 0
    End Sub
End Class
