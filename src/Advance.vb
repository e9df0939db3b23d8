' Sums money received and paid from the History table over a chosen date range into rental, bond
' and other totals, and shows each total in a text box. A clear button resets both date pickers to
' today, zeroes the totals and brings the shared lastForm to the front. Data is read through the
' shared DBconn connection.
Imports System.Data.OleDb

Public Class Advance

    Private Sub PrintButn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButn.Click
        Dim cdset As New DataSet
        Dim RentalMoney, BondMoney, OthersMoney As Double
        ' Every History row is loaded, and the date filtering is done in memory instead of in the
        ' query.
        Dim cda As OleDbDataAdapter = New OleDbDataAdapter("select * from History", DBconn)
        Dim i As Integer
        Dim StartDay, EndDay As Date

        RentalMoney = 0
        BondMoney = 0
        OthersMoney = 0

        cda.Fill(cdset, "AllHistory")
        ' When History is empty the three text boxes keep whatever they showed before.
        If cdset.Tables("AllHistory").Rows.Count > 0 Then

            For i = 0 To cdset.Tables("AllHistory").Rows.Count - 1
                ' Ordering the bounds lets either picker hold the earlier date; StartDay becomes
                ' the lower bound.
                If DateTimefrom.Value.Date > DateTimeto.Value.Date Then
                    StartDay = DateTimeto.Value.Date
                    EndDay = DateTimefrom.Value.Date
                Else
                    StartDay = DateTimefrom.Value.Date
                    EndDay = DateTimeto.Value.Date
                End If

                ' Both bounds are inclusive, so a range of 3 to 5 March counts rows dated the 3rd,
                ' 4th and 5th.
                If (cdset.Tables("AllHistory").Rows(i).Item("HPaymentDate") >= StartDay) And (cdset.Tables("AllHistory").Rows(i).Item("HPaymentDate") <= EndDay) Then
                    ' Codes 0 to 2 add HReceive and codes 3 to 5 subtract HPay for the same three
                    ' categories, and other codes are ignored. For example, a rental receipt of
                    ' 500 and a rental payment of 120 give 380.
                    Select Case cdset.Tables("AllHistory").Rows(i).Item("HPurpose")
                        Case 0
                            RentalMoney = RentalMoney + cdset.Tables("AllHistory").Rows(i).Item("HReceive")
                        Case 1
                            BondMoney = BondMoney + cdset.Tables("AllHistory").Rows(i).Item("HReceive")
                        Case 2
                            OthersMoney = OthersMoney + cdset.Tables("AllHistory").Rows(i).Item("HReceive")
                        Case 3
                            RentalMoney = RentalMoney - cdset.Tables("AllHistory").Rows(i).Item("HPay")
                        Case 4
                            BondMoney = BondMoney - cdset.Tables("AllHistory").Rows(i).Item("HPay")
                        Case 5
                            OthersMoney = OthersMoney - cdset.Tables("AllHistory").Rows(i).Item("HPay")
                    End Select
                End If
            Next

            ' The format always shows at least one integer digit and two decimals, so 380 becomes
            ' "380.00".
            Total.Text = Format(RentalMoney, "######0.00")
            TextBox1.Text = Format(BondMoney, "######0.00")
            TextBox2.Text = Format(OthersMoney, "######0.00")
        End If
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        DateTimefrom.Value = Now
        DateTimeto.Value = Now

        Total.Text = Format(0, "######0.00")
        TextBox1.Text = Format(0, "######0.00")
        TextBox2.Text = Format(0, "######0.00")

        ' lastForm comes from the shared module and is brought forward.
        lastForm.BringToFront()
    End Sub
End Class
