Public Class Aboutus

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        System.Diagnostics.Process.Start("http://www.rentalvendor.example")
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' Exit brings lastForm forward over this box: as an MDI child, TopMost does not keep the
        ' box above the other screens.
        lastForm.BringToFront()
    End Sub

    Private Sub PrintButn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButn.Click
        ' PrintButn starts hidden, so this page opens only once the button is made visible.
        System.Diagnostics.Process.Start("http://www.rentalvendor.example/rentalmate/HowToBuy.aspx")
    End Sub

End Class
