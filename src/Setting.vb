' Saves TextBox1's value on load; the print button only shows a trial-version notice in the
' language picked by VerCharStr, then puts the saved value back.
Option Explicit On

Public Class Setting

    Dim orgLand As String

    Private Sub Setting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        orgLand = TextBox1.Text
    End Sub

    Private Sub PrintButn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintButn.Click

        Select Case VerCharStr
            Case "T"
                MsgBox("很抱歉， [試用版]不支援此功能。", MsgBoxStyle.Information, "訊息")
            Case "S"
                MsgBox("很抱歉， [试用版]不支援此功能。", MsgBoxStyle.Information, "信息")
            Case Else
                MsgBox("Sorry, This function is not supported by [Trial version].", MsgBoxStyle.Information, "Message")
        End Select
        ' Discards any change made to TextBox1 since the form loaded.
        TextBox1.Text = orgLand

    End Sub


    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        lastForm.BringToFront()

    End Sub
End Class
