''' <summary>
''' The receipt screen: what it proposes, the amount in words, saving and its refusals.
''' </summary>
Public Class ReceiptTests

    ''' <summary>
    ''' Receipt numbers are today's date as ddMMyyyy followed by a two-digit count for the day.
    ''' </summary>
    ReadOnly Today_ As String = Format(Today, "ddMMyyyy")

    ''' <summary>
    ''' Each rent receipt starts the day after the latest paid-to date, also across a year's end,
    ''' where the dates as text would sort the other way; the receipts of a day count 01, 02, 03.
    ''' </summary>
    <Fact>
    Sub RentReceiptsFollowTheLatestPaidToDateAndCountTheDaysNumbers()
        NewData()
        OnScreen(Sub()
                     ' Rent of 500 a week, two weeks a period, starting 12/15/2026.
                     AddTenant("Ann Lee", "500", 0, "2", #12/15/2026#)
                     With Screen.main
                         NewReceipt(0, 1)
                         ' With no rent paid yet, the period starts on the tenant's start date, as
                         ' NextFrom does in tenants.FillLists.
                         Assert.Equal("", .LastPayDate.Text)
                         Assert.Equal(#12/15/2026#, .DateTimefrom.Value.Date)
                         Assert.Equal(#12/28/2026#, .DateTimeto.Value.Date)
                         ' 500 × 2 weeks; 12/15 + 13 days gives the 12/28 above.
                         Assert.Equal("1000.00", .Amount.Text)
                         Assert.Equal("ONE THOUSAND DOLLAR(s) ONLY", .TheSum.Text)
                         Assert.Equal(Today_ & "01", .ReceivedNo.Text)
                         SaveReceipt()
                         ' The message joins its lines with vbLf, then vbCrLf.
                         Assert.Equal("SAVE completed. " & vbLf & vbCrLf & "Are you going to print this receipt?", Replies.Single())
                         NewReceipt(0, 1)
                         ' The next period starts the day after 12/28, and 12/29 + 13 days crosses
                         ' the year end to 1/11/2027.
                         Assert.Equal(#12/29/2026#, .DateTimefrom.Value.Date)
                         Assert.Equal(#1/11/2027#, .DateTimeto.Value.Date)
                         Assert.Equal(Today_ & "02", .ReceivedNo.Text)
                         SaveReceipt()
                         NewReceipt(0, 1)
                         ' Holds only because OleDbCommand.ExecuteNonQuery rewrites text dates as
                         ' ISO, so "order by HToDate DESC" puts 1/11/2027 before 12/28/2026.
                         Assert.Equal(#1/11/2027#, CDate(.LastPayDate.Text))
                         Assert.Equal(#1/12/2027#, .DateTimefrom.Value.Date)
                         Assert.Equal(Today_ & "03", .ReceivedNo.Text)
                     End With
                 End Sub)
    End Sub

    ''' <summary>
    ''' A monthly rent is priced by the day over the days of the period's last month.
    ''' </summary>
    <Fact>
    Sub MonthlyRentIsPricedByTheDaysOfTheMonth()
        NewData()
        OnScreen(Sub()
                     ' Base 1 counts months: one month from 1/1 is AddMonths(1).AddDays(−1), which
                     ' gives 1/31.
                     AddTenant("Bob Ray", "3100", 1, "1", #1/1/2027#)
                     With Screen.main
                         NewReceipt(0, 1)
                         Assert.Equal(#1/31/2027#, .DateTimeto.Value.Date)
                         Assert.Equal("3100.00", .Amount.Text)
                         .DateTimeto.Value = #1/10/2027#
                         ' 1/1 to 1/10 is 10 days: 3100 ÷ 31 days of January × 10 = 1000.
                         Assert.Equal("1000.00", .Amount.Text)
                     End With
                 End Sub)
    End Sub

    ''' <summary>
    ''' Bond asks for one period's rent less the bond held; a bond refund offers all that is held;
    ''' a rent refund runs back from the last paid-to date.
    ''' </summary>
    <Fact>
    Sub BondAndRefundsProposeFromWhatIsHeldAndPaid()
        NewData()
        OnScreen(Sub()
                     AddTenant("Cy Moss", "300", 0, "2", #3/1/2027#)
                     With Screen.main
                         NewReceipt(1, 1)
                         ' Bond asks one period's rent, 300 × 2 = 600, with no bond held yet.
                         Assert.Equal("600.00", .Amount.Text)
                         .Amount.Text = "450"
                         SaveReceipt()
                         NewReceipt(1, 1)
                         ' 600 less the 450 held leaves 150.
                         Assert.Equal("150.00", .Amount.Text)
                         NewReceipt(4, 1)
                         ' Purpose 4 pays the bond back, so the whole 450 held is offered and
                         ' "Test" becomes the payer.
                         Assert.Equal("450.00", .Amount.Text)
                         Assert.Equal("Test", .ReceivedFromCombo.Text)
                         NewReceipt(0, 1)
                         SaveReceipt()
                         NewReceipt(3, 1)
                         Assert.Equal(#3/14/2027#, .DateTimeto.Value.Date)
                         ' The refund runs back one two-week period from the paid-to date, 3/14,
                         ' to 3/1.
                         Assert.Equal(#3/1/2027#, .DateTimefrom.Value.Date)
                     End With
                 End Sub)
    End Sub

    <Fact>
    Sub AmountIsWrittenInWordsInEachLanguage()
        NewData()
        OnScreen(Sub()
                     Dim Words = Function(Language As Char, Amount As String)
                                     VerCharStr = Language
                                     Screen.main.Amount.Text = Amount
                                     Return Screen.main.TheSum.Text
                                 End Function
                     NewReceipt(0)
                     ' 234 becomes "TWO HUNDRED THIRTY FOUR" and the group of 1 becomes "ONE
                     ' THOUSAND"; the cents 50 give "FIFTY", since EnglishOnes(0) is empty and is
                     ' trimmed.
                     Assert.Equal("ONE THOUSAND TWO HUNDRED THIRTY FOUR DOLLAR(s) AND FIFTY CENT(s) ONLY", Words("E"c, "1234.5"))
                     ' A zero whole part gives no words, so only the cents are written.
                     Assert.Equal("FIVE CENT(s) ONLY", Words("E"c, "0.05"))
                     Assert.Equal("ONE THOUSAND FIVE DOLLAR(s) ONLY", Words("E"c, "1,005"))
                     Assert.Equal("壹仟貳佰參拾肆元伍拾分整", Words("T"c, "1234.50"))
                     Assert.Equal("伍分整", Words("T"c, "0.05"))
                     ' Places 2 and 1 are zero between the written digits 1 and 5, so one 零 is
                     ' written before 伍.
                     Assert.Equal("壹仟零伍元整", Words("T"c, "1005"))
                     ' 10 becomes 壹拾 before 萬; the rest, 50, is below the lead 1000, so
                     ' ChineseRest puts 零 before 伍拾.
                     Assert.Equal("壹拾萬零伍拾元整", Words("T"c, "100050"))
                     Assert.Equal("壹仟贰佰叁拾肆元伍拾分整", Words("S"c, "1234.50"))
                     Assert.Equal("伍分整", Words("S"c, "0.05"))
                     ' The rest, 50000, is below 10000000, so 零 comes before 伍万, and the empty
                     ' lower group adds nothing.
                     Assert.Equal("壹亿零伍万元整", Words("S"c, "100050000"))
                     ' VerCharStr is shared by every screen and test, so English is put back.
                     VerCharStr = "E"
                 End Sub)
    End Sub

    ''' <summary>
    ''' A refused amount gives its message and the box goes back to the last good amount.
    ''' </summary>
    <Fact>
    Sub WrongAmountsAreRefused()
        NewData()
        OnScreen(Sub()
                     NewReceipt(0)
                     With Screen.main
                         .Amount.Text = "12.50"
                         ' Each pair holds the typed text and the message it must raise; "1.234"
                         ' is refused for its three decimals.
                         For Each Wrong In {({"abc", "This amount must be numeric. Please try again."}), ({"1.2.3", "The [amount] field contains more than one of decimal point(.) Please try again."}), ({"1.234", "Amount incorrect. Please try again."}), ({"1.x", "The [amount] field must be in numeric form. Please try again."})}
                             Answering(DialogResult.OK, Sub() .Amount.Text = Wrong(0))
                             Assert.Equal(Wrong(1), Replies.Single())
                             ' After each refusal the box goes back to the last good amount.
                             Assert.Equal("12.50", .Amount.Text)
                         Next
                     End With
                 End Sub)
    End Sub

    <Fact>
    Sub SaveIsRefusedWithoutTenantOnADatabaseErrorAndForTheFourthReceiptOfATenant()
        NewData()
        OnScreen(Sub()
                     NewReceipt(0)
                     SaveReceipt()
                     Assert.Equal("Please select a tenant from [Receive from] or [Pay to] list.", Replies.Single())
                     ' Base 2 counts days: seven days from 2/1/2027.
                     AddTenant("Di Fox", "100", 2, "7", #2/1/2027#)
                     NewReceipt(2, 1)
                     Screen.main.Amount.Text = "10"
                     Refusing("History", AddressOf SaveReceipt)
                     ' The failed save adds no receipt, so three more can still be saved below.
                     Assert.Equal("Database error.", Replies.Single())
                     For Receipt As Integer = 1 To 3
                         NewReceipt(2, 1)
                         Screen.main.Amount.Text = "10"
                         SaveReceipt()
                     Next
                     NewReceipt(2, 1)
                     Screen.main.Amount.Text = "10"
                     SaveReceipt()
                     Assert.Equal("You can only have three records for each tenant in [Trial Version].", Replies.Single())
                     ' The refused fourth save keeps the next count, 04, for the day.
                     Assert.Equal(Format(Today, "ddMMyyyy") & "04", Screen.main.ReceivedNo.Text)
                 End Sub)
    End Sub
End Class
