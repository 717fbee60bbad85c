' Edits four chart scale settings: the Y-axis maximum and minimum and the X-axis cycle and point
' count. Each text box checks its own value when it loses focus. An empty, non-numeric or
' out-of-range entry shows a message and puts focus back, so the user cannot leave the box. The
' Settei button copies the four texts into gtKeisoku_Disp and closes the form, and Cancel closes
' it without writing anything.
Option Strict Off
Option Explicit On

Friend Class frmConfScale
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Closes without touching gtKeisoku_Disp, so the earlier scale values stay in force.
	''' </summary>
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	''' <summary>
	''' Stores the raw text of each box as a string in the matching sData field, with no conversion
	''' or re-check here; validation happens only in the Leave handlers below.
	''' </summary>
	Private Sub cmdSettei_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSettei.Click
		gtKeisoku_Disp.YScaleMax.sData = Max.Text
		gtKeisoku_Disp.YScaleMin.sData = Min.Text
		gtKeisoku_Disp.XScaleCycle.sData = Cycle.Text
		gtKeisoku_Disp.XScalePoint.sData = PointText.Text
		Me.Close()
	End Sub

    ''' <summary>
    ''' Checks run in order (empty, numeric, range) and stop at the first failure, which calls Focus
    ''' so the caret stays in this box.
    ''' </summary>
    Private Sub Max_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Max.Leave

        ' Trim makes a whitespace-only entry count as empty; it gets the same message as a
        ' non-numeric entry.
        If Trim(Max.Text) = "" Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920), MsgBoxStyle.OkOnly, Nothing)
            Max.Focus()
        Else
            ' A negative return from chkNumeric counts as rejection; the whole text is selected so
            ' the next keystroke replaces it.
            If chkNumeric((Max.Text), Len(Max.Text)) < 0 Then
                Max.SelectionStart = 0
                Max.SelectionLength = Len(Max.Text)
                MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920), MsgBoxStyle.OkOnly, Nothing)
                Max.Focus()
            Else
                'ｵｰﾊﾞｰﾌﾛｰﾁｪｯｸ

                If Val(Max.Text) > 2147483647 Or Val(Max.Text) < -2147483648 Then
                    ' Reached when Val falls outside the Int32 range, for example "3000000000";
                    ' this failure alone uses the Critical icon and MSG_TITLE, and the text is not
                    ' selected.
                    MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 4480), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MSG_TITLE)
                    Max.Focus()
                    Exit Sub
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same three checks as Max_Leave, with the same Int32 bounds.
    ''' </summary>
    Private Sub Min_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Min.Leave

        If Trim(Min.Text) = "" Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920), MsgBoxStyle.OkOnly, Nothing)
            Min.Focus()
        Else
            If chkNumeric((Min.Text), Len(Min.Text)) < 0 Then
                Min.SelectionStart = 0
                Min.SelectionLength = Len(Min.Text)
                MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920), MsgBoxStyle.OkOnly, Nothing)
                Min.Focus()
            Else
                'ｵｰﾊﾞｰﾌﾛｰﾁｪｯｸ
                If Val(Min.Text) > 2147483647 Or Val(Min.Text) < -2147483648 Then
                    MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 4480), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MSG_TITLE)
                    Min.Focus()
                    Exit Sub
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same pattern, but the accepted range is 1 to 3600 inclusive.
    ''' </summary>
    Private Sub Cycle_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cycle.Leave

        If Trim(Cycle.Text) = "" Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920), MsgBoxStyle.OkOnly, Nothing)
            Cycle.Focus()
        Else
            If chkNumeric((Cycle.Text), Len(Cycle.Text)) < 0 Then
                Cycle.SelectionStart = 0
                Cycle.SelectionLength = Len(Cycle.Text)
                MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920), MsgBoxStyle.OkOnly, Nothing)
                Cycle.Focus()
            Else
                'ｵｰﾊﾞｰﾌﾛｰﾁｪｯｸ
                If Val(Cycle.Text) > 3600 Or Val(Cycle.Text) < 1 Then
                    ' Here "0" or "3601" is rejected, while "3600" passes; the text is selected
                    ' before focus returns.
                    MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 4480), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MSG_TITLE)
                    Cycle.SelectionStart = 0
                    Cycle.SelectionLength = Len(Cycle.Text)
                    Cycle.Focus()
                    Exit Sub
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same pattern for the point count, accepted from 1 to 2592000 inclusive.
    ''' </summary>
    Private Sub PointText_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PointText.Leave

        If Trim(PointText.Text) = "" Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920), MsgBoxStyle.OkOnly, Nothing)
            PointText.Focus()
        Else
            If chkNumeric((PointText.Text), Len(PointText.Text)) < 0 Then
                PointText.SelectionStart = 0
                PointText.SelectionLength = Len(PointText.Text)
                MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920), MsgBoxStyle.OkOnly, Nothing)
                PointText.Focus()
            Else
                'ｵｰﾊﾞｰﾌﾛｰﾁｪｯｸ
                If Val(PointText.Text) > 2592000 Or Val(PointText.Text) < 1 Then
                    ' For example "2592001" or "0" ends here and the entry is selected for
                    ' retyping.
                    MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 4480), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MSG_TITLE)
                    PointText.SelectionStart = 0
                    PointText.SelectionLength = Len(PointText.Text)
                    PointText.Focus()
                    Exit Sub
                Else
                End If
            End If
        End If

    End Sub
End Class
