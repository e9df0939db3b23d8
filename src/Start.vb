''' <summary>
''' Splash screen, shown while MDI is being created.
''' </summary>
Public Class Start

    Private Sub Start_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Application.Info.Title
        Label1.Text = My.Application.Info.Title
    End Sub
End Class
