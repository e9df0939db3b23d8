''' <summary>
''' The tenants screen: the lists, adding, editing and deleting tenants and receipts, the report.
''' </summary>
Public Class TenantTests

    ''' <summary>
    ''' ShortDate follows the machine's current culture, so the expected grid texts are built with
    ''' the same format instead of a fixed pattern.
    ''' </summary>
    Function Short_(ByVal Day As Date) As String
        Return FormatDateTime(Day, DateFormat.ShortDate)
    End Function

    <Fact>
    Sub AddedTenantsAreListedAsCurrentOrDiscontinued()
        NewData()
        OnScreen(Sub()
                     ' With base index 0 (weeks) and 1 unit, the expected period end below is 4/5
                     ' plus 7 days less 1, which gives 4/11.
                     AddTenant("Eve Park", "250", 0, "1", #4/5/2027#)
                     Assert.Equal("Add new tenant successful.", Replies.Single())
                     ' Discontinued is True here, so Hal Ode must appear only in DataGridView2 and
                     ' never in the current list.
                     AddTenant("Hal Ode", "90", 2, "7", #1/4/2027#, True)
                     With Screen.tenants
                         Assert.Same(Screen.tenants, TopScreen())
                         Assert.Equal({({"Eve Park", "", Short_(#4/5/2027#), Short_(#4/11/2027#), "0400 000 001", ""})}, Rows(.DataGridView1))
                         Assert.Equal({({"Hal Ode", "", "0400 000 001", "", "Male"})}, Rows(.DataGridView2))
                     End With
                 End Sub)
    End Sub

    <Fact>
    Sub AddTenantRefusesWhatTheDetailsLackASecondCurrentTenantAndADatabaseError()
        NewData()
        OnScreen(Sub()
                     AddTenant("Eve Park", "250", 0, "1", #4/5/2027#)
                     ' Each case below sets only the name, rental and leave date, so every other
                     ' field keeps whatever the add form already shows.
                     Screen.tenants.Button3.PerformClick()
                     With Screen.TenantsData
                         ' The checks are expected in this order: mandatory fields, numeric
                         ' rental, leave-date format, duplicate name, then the trial limit. The
                         ' last case is otherwise valid and not discontinued, so it fails only
                         ' because Eve Park is already current.
                         For Each Wrong In {({"", "100", "", "[Tenant name] and [Rental] are mandatory fields"}),
                                            ({"Fay Wu", "abc", "", "[Rental] and [per]  must be numeric."}),
                                            ({"Fay Wu", "100", "40/40/2027", "The [Leave date] formating error."}),
                                            ({"Eve Park", "100", "", "Tenant name is existing."}),
                                            ({"Fay Wu", "100", "", "You can only add ONE current tenant and ONE discontinue tenant in [Trial Version]."})}
                             .TenantName.Text = Wrong(0)
                             .Rental.Text = Wrong(1)
                             .LeftDate.Text = Wrong(2)
                             ' Replies.Single throws unless the save showed exactly one message
                             ' box.
                             Answering(DialogResult.OK, Sub() .Button2.PerformClick())
                             Assert.Equal(Wrong(3), Replies.Single())
                         Next
                     End With
                     ' None of the five refused saves may have added a row.
                     Assert.Equal(1, Screen.tenants.DataGridView1.Rows.Count)
                     ' The tenant is discontinued and none is yet, so the trial rule passes. The
                     ' Detail triggers then abort the insert, and the screen has to report the
                     ' database failure.
                     Refusing("Detail", Sub() AddTenant("Fay Wu", "100", 0, "1", #4/5/2027#, True))
                     Assert.Equal("Database error.", Replies.Single())
                     ' Refusing drops its triggers in Finally, so the same details are now
                     ' accepted.
                     AddTenant("Fay Wu", "100", 0, "1", #4/5/2027#, True)
                     Assert.Equal("Add new tenant successful.", Replies.Single())
                 End Sub)
    End Sub

    <Fact>
    Sub EditTenantLoadsBondAndLastPaymentSavesAndKeepsTheTrialRule()
        NewData()
        OnScreen(Sub()
                     AddTenant("Ivy Cole", "400", 0, "1", #5/3/2027#)
                     AddTenant("Jon Bell", "100", 0, "1", #1/4/2027#, True)
                     ' Purpose 1 is the bond receipt, and index 1 in the tenant combo is the
                     ' tenant checked below, Ivy Cole.
                     NewReceipt(1, 1)
                     Screen.main.Amount.Text = "450.50"
                     SaveReceipt()
                     ' Purpose 0 is a rent receipt. It covers Ivy's first weekly period, 5/3 plus
                     ' 7 days less 1, which gives the 5/9 last payment date checked below.
                     NewReceipt(0, 1)
                     SaveReceipt()
                     Screen.MDI.ToolStripButton3.PerformClick()
                     With Screen.TenantsData
                         Screen.tenants.TabControl1.SelectedIndex = 0
                         ' Button5 edits the selected row of the current list, and Ivy Cole is its
                         ' only row.
                         Screen.tenants.Button5.PerformClick()
                         Assert.Equal("Ivy Cole", .TenantName.Text)
                         Assert.Equal("450.50", .Bond.Text)
                         Assert.Equal(#5/9/2027#, CDate(.LastPaymentDate.Text))
                         ' Jon Bell is already discontinued, so a second discontinued tenant
                         ' breaks the trial rule; the tick is refused and cleared.
                         Answering(DialogResult.OK, Sub() .Discontinue.Checked = True)
                         Assert.Equal("You can only add ONE current tenant and ONE discontinue tenant in [Trial Version].", Replies.Single())
                         Assert.False(.Discontinue.Checked)
                         .Telephone2.Text = "07 3000 0000"
                         ' Detail is being refused, so the update must fail with exactly one
                         ' message, and the next plain save must succeed.
                         Refusing("Detail", Sub() Answering(DialogResult.OK, Sub() .Button2.PerformClick()))
                         Assert.Equal("Database error.", Replies.Single())
                         Answering(DialogResult.OK, Sub() .Button2.PerformClick())
                         Assert.Equal("Update successful.", Replies.Single())
                     End With
                     ' Column 5 of the current list holds the second telephone number.
                     Assert.Equal("07 3000 0000", Rows(Screen.tenants.DataGridView1)(0)(5))
                 End Sub)
    End Sub

    <Fact>
    Sub HistoryListsTheReceiptsOfTheChosenTenantWithTotals()
        NewData()
        OnScreen(Sub()
                     ' Rent is 500 a week for 2 weeks, so the rent receipt's amount is 1000 and it
                     ' covers 6/7 to 6/20.
                     AddTenant("Kim Ash", "500", 0, "2", #6/7/2027#)
                     NewReceipt(0, 1)
                     Screen.main.Notes.Text = "first rent"
                     SaveReceipt()
                     NewReceipt(1, 1)
                     SaveReceipt()
                     NewReceipt(4, 1)
                     Screen.main.Amount.Text = "200"
                     SaveReceipt()
                     Screen.MDI.ToolStripButton3.PerformClick()
                     With Screen.tenants
                         ' The columns are the name, the date paid to (6/20), the next start
                         ' (6/21) and the next end (6/21 plus 14 days less 1, which gives 7/4).
                         Assert.Equal({"Kim Ash", Short_(#6/20/2027#), Short_(#6/21/2027#), Short_(#7/4/2027#)}, Rows(.DataGridView1)(0).Take(4))
                         .TabControl1.SelectedIndex = 2
                         Dim History = Rows(.DataGridView3)
                         ' Skip(2) drops the first cell and the receipt number, leaving the
                         ' purpose, the period, two amounts and the notes.
                         Assert.Equal({"Receive Rental", Short_(#6/7/2027#), Short_(#6/20/2027#), "1000.00", "0.00", "first rent"}, History(0).Skip(2))
                         Assert.Equal({"Receive Bond", "Return Bond"}, History.Skip(1).Select(Function(Row) Row(2)))
                         ' The 200 returned as bond counts toward BondTotal, not OthersTotal,
                         ' which stays at 0.00.
                         Assert.Equal({"1000.00", "800.00", "0.00"}, {.RentalTotal.Text, .BondTotal.Text, .OthersTotal.Text})
                     End With
                 End Sub)
    End Sub

    ''' <summary>
    ''' The next period runs from its first day over DDay weeks, months or days.
    ''' </summary>
    <Fact>
    Sub NextPeriodEndsAfterTheTenantsWeeksMonthsOrDays()
        OnScreen(Sub()
                     ' The first day plus 2 weeks less one day gives 2/13. Plus one month gives
                     ' 2/28, because month-end is clamped, and less one day gives 2/27. Plus 10
                     ' days less one day gives 2/9.
                     Assert.Equal(#2/13/2027#, Screen.tenants.PeriodEnd(#1/31/2027#, 0, 2))
                     Assert.Equal(#2/27/2027#, Screen.tenants.PeriodEnd(#1/31/2027#, 1, 1))
                     Assert.Equal(#2/9/2027#, Screen.tenants.PeriodEnd(#1/31/2027#, 2, 10))
                 End Sub)
    End Sub

    <Fact>
    Sub EditReceiptShowsItOnTheReceiptScreenAndSavesTheChange()
        NewData()
        OnScreen(Sub()
                     AddTenant("Lou Dunn", "500", 0, "2", #6/7/2027#)
                     NewReceipt(0, 1)
                     Screen.main.Notes.Text = "cash"
                     ' The number is captured before saving so that it can be matched against the
                     ' receipt reopened for editing.
                     Dim Number As String = Screen.main.ReceivedNo.Text
                     SaveReceipt()
                     Screen.MDI.ToolStripButton3.PerformClick()
                     Screen.tenants.TabControl1.SelectedIndex = 2
                     ' Button8 opens the selected history row for editing, and DoEvents pumps the
                     ' messages pending on this thread before the screen checks.
                     Screen.tenants.Button8.PerformClick()
                     Application.DoEvents()
                     With Screen.main
                         Assert.Same(Screen.main, TopScreen())
                         ' UpNo holds the number of the receipt being edited, which is the one
                         ' saved above.
                         Assert.Equal(Number, .UpNo)
                         Assert.Equal({Number, "Lou Dunn", "1000", "cash"}, {.ReceivedNo.Text, .ReceivedFromCombo.Text, .Amount.Text, .Notes.Text})
                         Assert.Equal(#6/20/2027#, .DateTimeto.Value.Date)
                         .Notes.Text = "cash, late"
                         ' With History refused, the update fails with one message, and the save
                         ' after it must succeed.
                         Refusing("History", AddressOf SaveReceipt)
                         Assert.Equal("Database error.", Replies.Single())
                         SaveReceipt()
                     End With
                     Screen.MDI.ToolStripButton3.PerformClick()
                     ' A single row proves the edit changed the existing receipt instead of adding
                     ' one; cells 1 and 7 are the number and the notes.
                     Assert.Equal({({Number, "cash, late"})}, Rows(Screen.tenants.DataGridView3).Select(Function(Row) {Row(1), Row(7)}))
                 End Sub)
    End Sub

    <Fact>
    Sub DeleteAsksFirstThenTheReceiptOrTenantIsGone()
        NewData()
        OnScreen(Sub()
                     AddTenant("Max Ott", "500", 0, "2", #6/7/2027#)
                     NewReceipt(0, 1)
                     SaveReceipt()
                     Screen.MDI.ToolStripButton3.PerformClick()
                     With Screen.tenants
                         .TabControl1.SelectedIndex = 2
                         Dim Number As String = Rows(.DataGridView3)(0)(1)
                         ' Answering No must leave the receipt in place, and the question names it
                         ' by number.
                         Answering(DialogResult.No, Sub() .Button9.PerformClick())
                         Assert.Equal("Are you sure you want to delete the receipt " & Number & "?", Replies.Single())
                         Assert.Equal(1, .DataGridView3.Rows.Count)
                         Answering(DialogResult.Yes, Sub() .Button9.PerformClick())
                         Assert.Equal(0, .DataGridView3.Rows.Count)
                         .TabControl1.SelectedIndex = 0
                         ' The tenant's only receipt is already deleted, so after Yes the current
                         ' list is empty.
                         Answering(DialogResult.Yes, Sub() .Button4.PerformClick())
                         Assert.Equal("Are you sure you want to delete the tenant Max Ott?", Replies.Single())
                         Assert.Equal(0, .DataGridView1.Rows.Count)
                     End With
                 End Sub)
    End Sub

    <Fact>
    Sub ReportTotalsWhatWasPaidBetweenTwoDatesInEitherOrder()
        NewData()
        OnScreen(Sub()
                     AddTenant("Ned Sky", "500", 0, "2", #3/1/2027#)
                     ' Each entry is purpose, payment date and amount: rent 1000 on 3/10, purpose
                     ' 2 for 50 on 3/31, and bond 300 on 4/1.
                     For Each Receipt In {({0, #3/10/2027#, "1000"}), ({2, #3/31/2027#, "50"}), ({1, #4/1/2027#, "300"})}
                         NewReceipt(Receipt(0), 1)
                         Screen.main.DateTimePayment.Value = Receipt(1)
                         Screen.main.Amount.Text = Receipt(2)
                         SaveReceipt()
                     Next
                     Screen.MDI.ToolStripButton3.PerformClick()
                     Screen.tenants.TabControl1.SelectedIndex = 2
                     Screen.tenants.Button11.PerformClick()
                     With Screen.Advance
                         ' The from date is later than the to date, yet both March payments count.
                         ' The 300 bond from 4/1 falls outside the range, so TextBox1 stays at
                         ' 0.00.
                         .DateTimefrom.Value = #3/31/2027#
                         .DateTimeto.Value = #3/1/2027#
                         .PrintButn.PerformClick()
                         Assert.Equal({"1000.00", "0.00", "50.00"}, {.Total.Text, .TextBox1.Text, .TextBox2.Text})
                     End With
                 End Sub)
    End Sub
End Class
