Imports System.Drawing.Printing

Public Class PrintTests

    ''' <summary>
    ''' Reads a non-public instance field by name through reflection, so the tests can check values
    ''' that the printer form keeps only in private fields.
    ''' </summary>
    Function Field(ByVal Target As Object, ByVal Name As String) As Object
        Return Target.GetType().GetField(Name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Target)
    End Function

    ''' <summary>
    ''' Yes to "print this receipt?" shows the preview; Start Print, then OK in the print dialog,
    ''' prints one page through the test's own print controller.
    ''' </summary>
    <Fact>
    Sub PrintingASavedReceiptPrintsItsValues()
        NewData()
        OnScreen(Sub()
                     ' Base 0 counts weeks, so two weeks from 6/7/2027 end 7 × 2 − 1 = 13 days on,
                     ' at 6/20/2027. That is the period asserted below, at 500 a week.
                     AddTenant("Oz Bay", "500", 0, "2", #6/7/2027#)
                     NewReceipt(0, 1)
                     Screen.main.Notes.Text = "paid cash"
                     Dim Number As String = Screen.main.ReceivedNo.Text
                     Answering(DialogResult.Yes, Sub() Screen.main.Button2.PerformClick())
                     Dim Printer As printer = Screen.printer
                     Assert.Equal(Number, Printer.RecNo)
                     ' PreviewPrintController keeps the printed pages in memory instead of sending
                     ' them to a printer, so GetPreviewPageInfo can count them afterwards.
                     Dim Pages As New PreviewPrintController
                     Printer.PrintDocument1.PrintController = Pages
                     Application.DoEvents()
                     Answering(DialogResult.OK, Sub() Printer.PrintButn.PerformClick())
                     Assert.Single(Pages.GetPreviewPageInfo())
                     ' Printing one page closes the printer form, which the test checks through
                     ' IsDisposed.
                     Assert.True(Printer.IsDisposed)
                     Assert.Equal({"Oz Bay", "Test", "1000.00", Format(#6/7/2027#, "d") & "~" & Format(#6/20/2027#, "d")}, {Field(Printer, "ReceivFrom"), Field(Printer, "Payto"), Field(Printer, "NumberStr"), Field(Printer, "Period")})
                     ' ChangeAmountToUpperE("1000") skips the empty group 0 and writes group 1 as
                     ' "ONE THOUSAND"; the caller adds the currency words.
                     Assert.Equal("ONE THOUSAND DOLLAR(s) ONLY", Field(Printer, "PrintSum")(0).Trim())
                     Assert.Equal("paid cash", Field(Printer, "PrintNotice")(0).Trim())
                 End Sub)
    End Sub

    <Fact>
    Sub AReceiptThatIsNotThereIsNotPrinted()
        NewData()
        OnScreen(Sub()
                     ' A number in the ddMMyyyy-plus-count form, but no receipt is saved in this
                     ' test.
                     Screen.printer.RecNo = "0101202701"
                     Answering(DialogResult.OK, Sub() Screen.printer.Show())
                     Assert.Equal("Can not find the receipt to print.", Replies.Single())
                     ' Paints the panel after the failed lookup, so drawing it with no receipt
                     ' loaded must not throw.
                     Screen.printer.Panel1.DrawToBitmap(New Bitmap(400, 250), New Rectangle(0, 0, 400, 250))
                     Screen.printer.Button9.PerformClick()
                 End Sub)
    End Sub
End Class
