''' <summary>
''' Tells that a new version is available. MDI.Timer1_Tick sets WebVer before showing it.
''' </summary>
Public Class UpdateForm

    Public WebVer As String = ""

    Private Sub UpdateForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "A new version " & WebVer & " is available."
    End Sub
End Class
