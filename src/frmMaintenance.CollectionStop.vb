' Sends a fixed write command to the connected station and reports whether it succeeded, while the
' timer copies the shared time string into the status bar.
Option Strict Off
Option Explicit On
Imports System.drawing.printing
imports C1.Win.C1Chart

Partial Friend Class frmMaintenance
    Inherits System.Windows.Forms.Form

#Region "COMMON FUNCTION"

    Private Function execCollectionStop() As Object
        Dim bOK As Boolean
        Dim utxData(7) As Byte, urxData(7) As Byte

        ' Station number first, then the fixed function code 6, address bytes 03 DC and a zero
        ' value.
        utxData(0) = CShort(gstrCommStaitionNo)
        utxData(1) = &H6
        utxData(2) = &H3
        utxData(3) = &HDC
        utxData(4) = 0
        utxData(5) = 0

        ' Returns True only if the exchange succeeds and checkWriteWord accepts the reply.
        bOK = execProcess(utxData, 7, urxData, 7, 0)
        If bOK = True Then ' command executed successfully.
            If Not checkWriteWord(urxData, 0, 0) Then
                Return False
            End If
            Return True
        Else
            Return False
        End If
    End Function

#End Region
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Item 4 gets gstrTime's current value at every tick.
        StatusBar2.Items.Item(4).Text = gstrTime
    End Sub

    Private Sub C1Chart1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1Chart1.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            C1Chart1.ShowProperties()
        End If
    End Sub
End Class
