''' <summary>
''' Maintenance form whose three radio buttons relabel Button1 for backup, restore, or compress and
''' repair, in the language chosen by DimStr.VerCharStr. Clicking Button1 never performs any of
''' these actions; it only shows a trial-version notice. The two file-dialog handlers do the real
''' work: each copies data3.mta between the startup folder and the user's chosen path, overwriting
''' the target, then confirms.
''' </summary>
Public Class Maintain

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        ' "T" selects Traditional Chinese text, "S" Simplified Chinese, and any other value
        ' English; every handler here follows this same switch.
        Select Case DimStr.VerCharStr
            Case "T"
                Button1.Text = "開始回存"
            Case "S"
                Button1.Text = "开始回存"
            Case Else
                Button1.Text = "Start Restore"
        End Select

    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Select Case DimStr.VerCharStr
            Case "T"
                Button1.Text = "開始備份"
            Case "S"
                Button1.Text = "开始备份"
            Case Else
                Button1.Text = "Start Backup"
        End Select
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        Select Case DimStr.VerCharStr
            Case "T"
                Button1.Text = "開始壓縮及修復"
            Case "S"
                Button1.Text = "开始压缩及修复"
            Case Else
                ' A WinForms button shows "&&" as one literal ampersand instead of a mnemonic
                ' underline.
                Button1.Text = " Start   C && R"
        End Select
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The notice ignores which radio button is checked.
        Select Case DimStr.VerCharStr
            Case "T"
                MsgBox("很抱歉， [試用版]不支援此功能。", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "訊息")
            Case "S"
                MsgBox("很抱歉， [试用版]不支持此功能。", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "信息")
            Case Else
                MsgBox("Sorry, This function is not supported by [Trial version].", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Message")
        End Select
    End Sub

   
    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        ' If data3.mta is missing or the target is locked, File.Copy throws, so the completion
        ' message below is skipped.
        System.IO.File.Copy(Application.StartupPath & "/data3.mta", SaveFileDialog1.FileName, True)
        Select Case DimStr.VerCharStr
            Case "T"
                MsgBox("資料庫備份完成。", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "訊息")
            Case "S"
                MsgBox("资料库备份完成。", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "信息")
            Case Else
                MsgBox("Backup Data completed.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Message")
        End Select
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        ' The copy runs before the message, so success is reported only when the copy did not
        ' throw.
        System.IO.File.Copy(OpenFileDialog1.FileName, Application.StartupPath & "/data3.mta", True)

        Select Case DimStr.VerCharStr
            Case "T"
                MsgBox("資料庫回存完成。", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "訊息")
            Case "S"
                MsgBox("资料库回存完成。", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "信息")
            Case Else
                MsgBox("Restore Data completed.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Message")
        End Select
    End Sub

End Class
