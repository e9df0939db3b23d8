Imports System.Data.OleDb

''' <summary>
''' Receipt form. PurposeCombo indexes follow the designer list: 0 Receive Rental, 1 Receive Bond, 2
''' Others Received, 3 Return Rental, 4 Return Bond, 5 Others Paid. The same index is stored as
''' HPurpose, so the list order must not change.
''' </summary>
Public Class main
    ''' <summary>
    ''' Tenant numbers in the same order as the items of the combo last filled. Index 0 holds the
    ''' placeholder or landlord entry and keeps the value 0, so ComboList(SelectedIndex) gives the
    ''' tenant number of the selected item.
    ''' </summary>
    Dim ComboList() As Long
    ''' <summary>
    ''' One adapter field is shared by the handlers. Each query replaces it with a new adapter
    ''' before calling Fill, so no handler relies on a query left by another. PutinTenant and
    ''' PutinAll declare their own local adapter instead.
    ''' </summary>
    Dim DBadapter As OleDbDataAdapter

    ''' <summary>
    ''' Rent for one day, set when a tenant is chosen and used by DateTimeto_ValueChanged to price
    ''' the period.
    ''' </summary>
    Dim DayAmount As Double
    ''' <summary>
    ''' An empty string means a new receipt. Otherwise it holds the receipt number being edited, and
    ''' saving then updates that row instead of inserting one.
    ''' </summary>
    Public UpNo As String = ""
    ''' <summary>
    ''' Display name of the tenant on the receipt being edited. FillUpforUp selects it in
    ''' ReceivedFromCombo or PayToCombo by matching the item text, so it must equal the name exactly
    ''' as the combo lists it.
    ''' </summary>
    Public UpName As String
    ''' <summary>
    ''' Bond held for the tenant: bond received (HPurpose 1) minus bond returned (HPurpose 4).
    ''' </summary>
    Dim KeepBond As Double = 0
    '保存原先的数
    Public OriginalAmount As String = "0.00"
    ''' <summary>
    ''' Amount in words that goes with OriginalAmount. The two are always saved and restored as a
    ''' pair, so the words never disagree with the restored number.
    ''' </summary>
    Public OriginalSum As String = ""
    '加载表单(清除所有字段)
    Private Sub main_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated fires each time the form becomes active again, not only on first show.
        ' Returning to this form therefore discards any unsaved entry and resets UpNo to a new
        ' receipt.
        CleanForm()
    End Sub


    ''' <summary>
    ''' Choosing a purpose decides which combo holds the tenant list, so the whole form is rebuilt
    ''' for that direction.
    ''' </summary>
    Private Sub PurposeCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PurposeCombo.SelectedIndexChanged
        '当窗体使用Enable=False时候，发生的处理程序
        If PurposeCombo.Enabled Then
            ' Only receiving rent (0) and returning rent (3) cover a date period. The period
            ' controls are disabled for the other purposes rather than hidden.
            Select Case PurposeCombo.SelectedIndex
                Case 0, 3
                    ShowPeriod()
                Case Else
                    HidePeriod()
            End Select
            ' FillUpforUp disables PurposeCombo before setting its index, so this call is skipped
            ' while a saved receipt is loading. Running it then would clear the loaded fields and
            ' empty UpNo.
            CleanForm()
        End If
    End Sub

    ''' <summary>
    ''' Fills in the period and amount after a tenant is picked in ReceivedFromCombo. Index 0 is
    ''' skipped, so refilling the combo (which selects index 0) never triggers a database lookup.
    ''' Only purposes 0 and 1 compute anything here.
    ''' </summary>
    Private Sub ReceivedFromCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReceivedFromCombo.SelectedIndexChanged
        '租的金额计算
        If sender.SelectedIndex <> 0 Then
            Select Case PurposeCombo.SelectedIndex
                Case 0
                    '读取租客的资料(找到天数和金额
                    Dim TtData As New DataSet
                    ' Index 0 is the placeholder or landlord entry and has no tenant data.
                    DBadapter = New OleDbDataAdapter("select * from Detail where DTenantNo=" & ComboList(sender.SelectedIndex), DBconn)
                    ' The Detail row of the chosen tenant supplies the start date, Dday, DBase and
                    ' DRental used below.
                    DBadapter.Fill(TtData, "TenantData")
                    '读取上一次租客的记录
                    DBadapter = New OleDbDataAdapter("select * from History where HPurpose=0 and DTenantNo=" & ComboList(sender.SelectedIndex) & " order by HToDate DESC", DBconn)
                    DBadapter.Fill(TtData, "LastPay")
                    ' When the tenant number has no Detail row, nothing on the form changes.
                    If TtData.Tables("TenantData").Rows.Count > 0 Then
                        If TtData.Tables("LastPay").Rows.Count > 0 Then
                            ' The date is kept as text in LastPayDate, and the empty test below
                            ' relies on that text.
                            LastPayDate.Text = TtData.Tables("LastPay").Rows(0).Item("HToDate")
                        Else
                            LastPayDate.Text = ""
                        End If
                        ' A tenant who has never paid rent starts the period from DStartDate in
                        ' Detail.
                        If LastPayDate.Text = "" Then
                            DateTimefrom.Value = TtData.Tables("TenantData").Rows(0).Item("DStartDate")
                        Else
                            ' The new period starts the day after the last paid-to date. Example:
                            ' last HToDate is the 31st, so the period starts on the 1st.
                            DateTimefrom.Value = FormatDateTime(CDate(LastPayDate.Text).AddDays(1), DateFormat.ShortDate)
                        End If
                        ' Dday counts units of the kind that DBase selects, for example 2 weeks or
                        ' 1 month.
                        Dim tempday As Integer = TtData.Tables("TenantData").Rows(0).Item("Dday")
                        Dim tempmode As String = TtData.Tables("TenantData").Rows(0).Item("DBase").ToString
                        ' DBase selects the unit of Dday: 0 weeks, 1 months, 2 days. Example for
                        ' weeks: Dday 2 gives to = from + 13 days, which is 14 days inclusive.
                        Select Case tempmode
                            Case 0
                                DateTimeto.Text = FormatDateTime(DateTimefrom.Value.AddDays(7 * tempday - 1), DateFormat.ShortDate)
                                ' DRental is the weekly rent here, so one day is a seventh of it.
                                DayAmount = TtData.Tables("TenantData").Rows(0).Item("DRental") / 7
                            Case 1
                                ' Months step by calendar month, then back one day. Example: from
                                ' the 15th with Dday 1 ends on the 14th of the next month.
                                DateTimeto.Text = FormatDateTime(DateTimefrom.Value.AddMonths(tempday).AddDays(-1), DateFormat.ShortDate)
                                ' DRental is the monthly rent, spread over the value GetMonthDays
                                ' returns for the end date.
                                DayAmount = TtData.Tables("TenantData").Rows(0).Item("DRental") / (GetMonthDays(DateTimeto.Text))
                            Case 2
                                ' Days: Dday 10 starting on the 1st ends on the 10th, which is 10
                                ' days inclusive.
                                DateTimeto.Text = FormatDateTime(DateTimefrom.Value.AddDays(tempday - 1), DateFormat.ShortDate)
                                ' Under the day basis, DRental is already the rent for one day.
                                DayAmount = TtData.Tables("TenantData").Rows(0).Item("DRental")
                        End Select
                        ' Setting the dates above raises DateTimeto_ValueChanged, which writes
                        ' Amount from the previous DayAmount. This line runs last so the amount is
                        ' rent times units. Example: 500 × 2 = 1000.00.
                        Amount.Text = Format(TtData.Tables("TenantData").Rows(0).Item("DRental") * CInt(TtData.Tables("TenantData").Rows(0).Item("Dday").ToString), "######0.00")
                    End If
                ' Fills the bond to collect from the tenant's bond history and Detail row. Row 0
                ' of TenantData is read without a count check.
                Case 1
                    '读取该租客的上一次
                    Dim UpBond As New DataSet
                    '读取上一次按金记录
                    DBadapter = New OleDbDataAdapter("select * from History where HPurpose=1 and DTenantNo=" & ComboList(sender.SelectedIndex), DBconn)
                    ' Every bond receipt (purpose 1) of the tenant, with no date limit.
                    DBadapter.Fill(UpBond, "Bond")
                    DBadapter = New OleDbDataAdapter("select * from History where HPurpose=4 and DTenantNo=" & ComboList(sender.SelectedIndex), DBconn)
                    ' Every bond refund (purpose 4) of the tenant, subtracted below.
                    DBadapter.Fill(UpBond, "RBond")
                    DBadapter = New OleDbDataAdapter("select * from Detail where DTenantNo=" & ComboList(sender.SelectedIndex), DBconn)
                    DBadapter.Fill(UpBond, "TenantData")
                    ' Reset before summing, because the field keeps the total from the previous
                    ' tenant.
                    KeepBond = 0
                    ' With no rows the loop would not run anyway, so the check only skips an empty
                    ' loop.
                    If UpBond.Tables("Bond").Rows.Count > 0 Then
                        For i = 0 To UpBond.Tables("Bond").Rows.Count - 1
                            ' Bond received is stored in HReceive, because purposes 0–2 write the
                            ' received column.
                            KeepBond = KeepBond + UpBond.Tables("Bond").Rows(i).Item("HReceive")
                        Next
                    End If
                    If UpBond.Tables("RBond").Rows.Count > 0 Then
                        For i = 0 To UpBond.Tables("RBond").Rows.Count - 1
                            ' Bond returned is stored in HPay, the column written for purposes
                            ' 3–5. Example: 500 received and 200 returned leaves 300 held.
                            KeepBond = KeepBond - UpBond.Tables("RBond").Rows(i).Item("HPay")
                        Next
                    End If
                    ' The bond to collect is one full period's rent less the bond already held.
                    ' Example: 500 × 2 − 300 held = 700.00.
                    Amount.Text = Format(UpBond.Tables("TenantData").Rows(0).Item("DRental") * (UpBond.Tables("TenantData").Rows(0).Item("Dday")) - KeepBond, "######0.00")
            End Select
        End If
    End Sub

    'Pay to
    Private Sub PayToCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PayToCombo.SelectedIndexChanged
        '租的金额计算
        If sender.SelectedIndex <> 0 Then
            ' Only purposes 3 and 4 have a tenant in PayToCombo. For other purposes this list
            ' holds only the landlord.
            Select Case PurposeCombo.SelectedIndex
                ' Rent refund. This mirrors the rent-receipt calculation in
                ' ReceivedFromCombo_SelectedIndexChanged but builds the period backwards from its
                ' end date.
                Case 3
                    '读取租客的资料(找到天数和金额
                    Dim TtData As New DataSet
                    DBadapter = New OleDbDataAdapter("select * from Detail where DTenantNo=" & ComboList(sender.SelectedIndex), DBconn)
                    ' Detail row of the tenant, read for Dday, DBase and DRental.
                    DBadapter.Fill(TtData, "TenantData")
                    '读取上一次租客的记录
                    DBadapter = New OleDbDataAdapter("select * from History where HPurpose=0 and DTenantNo=" & ComboList(sender.SelectedIndex) & " order by HToDate DESC", DBconn)
                    ' Latest rent receipt first, so row 0 holds the last paid-to date the refund
                    ' is counted back from.
                    DBadapter.Fill(TtData, "LastPay")
                    If TtData.Tables("TenantData").Rows.Count > 0 Then
                        If TtData.Tables("LastPay").Rows.Count > 0 Then
                            LastPayDate.Text = TtData.Tables("LastPay").Rows(0).Item("HToDate")
                        Else
                            LastPayDate.Text = ""
                        End If
                        If LastPayDate.Text = "" Then
                            ' No rent on record, so the refund period ends on the payment date
                            ' shown on the form.
                            DateTimeto.Value = DateTimePayment.Value
                        Else
                            ' Refunds run backwards: the period ends on the last paid-to date, or
                            ' on the payment date when no rent was ever paid.
                            DateTimeto.Text = LastPayDate.Text
                        End If
                        Dim tempday As Integer = TtData.Tables("TenantData").Rows(0).Item("Dday")
                        Dim tempmode As String = TtData.Tables("TenantData").Rows(0).Item("DBase").ToString
                        Select Case tempmode
                            Case 0
                                ' Weeks backwards: ending on the 14th with Dday 2 gives a start 13
                                ' days earlier, on the 1st.
                                DateTimefrom.Value = FormatDateTime(DateTimeto.Value.AddDays(-(7 * tempday - 1)), DateFormat.ShortDate)
                                DayAmount = TtData.Tables("TenantData").Rows(0).Item("DRental") / 7
                            Case 1
                                ' Months backwards: ending on the 14th with Dday 1 goes back one
                                ' month to the 14th, then forward a day to the 15th.
                                DateTimefrom.Value = FormatDateTime(DateTimeto.Value.AddMonths(-tempday).AddDays(1), DateFormat.ShortDate)
                                ' As for receipts, the monthly rent is spread over the value
                                ' GetMonthDays gives for the end date.
                                DayAmount = TtData.Tables("TenantData").Rows(0).Item("DRental") / (GetMonthDays(DateTimeto.Text))
                            Case 2
                                ' Days backwards: ending on the 10th with Dday 10 starts on the
                                ' 1st.
                                DateTimefrom.Value = FormatDateTime(DateTimeto.Value.AddDays(-(tempday - 1)), DateFormat.ShortDate)
                                DayAmount = TtData.Tables("TenantData").Rows(0).Item("DRental")
                        End Select
                        ' The DateTimefrom handler is empty, and the earlier DateTimeto change
                        ' priced the period with the old start date and the old DayAmount. This
                        ' line runs last and sets the proposed refund to rent times units.
                        Amount.Text = Format(TtData.Tables("TenantData").Rows(0).Item("DRental") * CInt(TtData.Tables("TenantData").Rows(0).Item("Dday").ToString), "######0.00")
                    End If
                ' Bond refund needs only the history, not Detail, because it proposes returning
                ' what is held.
                Case 4
                        '读取该租客的上一次
                        Dim UpBond As New DataSet
                        '读取上一次按金记录
                        DBadapter = New OleDbDataAdapter("select * from History where HPurpose=1 and DTenantNo=" & ComboList(sender.SelectedIndex), DBconn)
                        DBadapter.Fill(UpBond, "Bond")
                        DBadapter = New OleDbDataAdapter("select * from History where HPurpose=4 and DTenantNo=" & ComboList(sender.SelectedIndex), DBconn)
                        DBadapter.Fill(UpBond, "RBond")
                        ' Cleared first, because KeepBond still holds the total from the last
                        ' tenant looked up in either combo.
                        KeepBond = 0
                        If UpBond.Tables("Bond").Rows.Count > 0 Then
                            For i = 0 To UpBond.Tables("Bond").Rows.Count - 1
                                KeepBond = KeepBond + UpBond.Tables("Bond").Rows(i).Item("HReceive")
                            Next
                        End If
                        If UpBond.Tables("RBond").Rows.Count > 0 Then
                            For i = 0 To UpBond.Tables("RBond").Rows.Count - 1
                                ' Example: 800 received over two receipts and 300 already returned
                                ' gives 500 to refund.
                                KeepBond = KeepBond - UpBond.Tables("RBond").Rows(i).Item("HPay")
                            Next
                        End If
                        ' A bond refund proposes returning all the bond currently held.
                        Amount.Text = Format(KeepBond, "######0.00")
            End Select
        End If
    End Sub

    '获得原始的数据
    Private Sub Amount_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Amount.GotFocus
        ' Snapshot that Amount_TextChanged and Amount_LostFocus restore when the input is
        ' rejected.
        OriginalAmount = Amount.Text
        ' Focus entry is the last moment Amount and TheSum are known to agree, so both are kept
        ' together.
        OriginalSum = TheSum.Text
    End Sub

    ''' <summary>
    ''' Rebuilds the amount in words on every keystroke. Commas are dropped, then the text is split
    ''' on "." into dollars and cents. Example: "1,234.5" gives "1234" and "5", and the cents are
    ''' padded to 50. A rejected value is replaced by the snapshot, which raises this handler again
    ''' with the old, valid text.
    ''' </summary>
    Private Sub Amount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Amount.TextChanged
        ' An empty box is handled by the last branch. Every other text is first checked by the
        ' number of decimal points.
        If Amount.Text <> "" Then
            ' Split gives one part with no point, two parts with one point, and three or more with
            ' several points. Example: "1.2.3" gives three parts.
            Dim RecStrs() As String = Amount.Text.Replace(",", "").Split(".")
            Select Case RecStrs.Length
                Case 1
                    ' IsNumeric accepts signed text such as "-5". CLng then gives a value not
                    ' above zero, so the words stay empty.
                    If IsNumeric(RecStrs(0)) Then
                        ' A zero whole amount leaves the words empty instead of writing zero
                        ' dollars.
                        If CLng(RecStrs(0)) > 0 Then
                            '-----------------------------------------------------------
                            Select Case VerCharStr
                                ' VerCharStr picks the language: "T" writes traditional Chinese,
                                ' "S" simplified Chinese, and any other value English.
                                Case "T"
                                    TheSum.Text = ChangeAmountToUpperT(RecStrs(0)) & "元整"
                                Case "S"
                                    TheSum.Text = ChangeAmountToUpperS(RecStrs(0)) & "元整"
                                Case Else
                                    TheSum.Text = ChangeAmountToUpperE(RecStrs(0)) & " DOLLAR(s) ONLY"
                            End Select
                            '-----------------------------------------------------------
                        Else
                            '-----------------------------------------------------------
                            TheSum.Text = ""
                        End If
                        '/为了简写(存储原值)
                        OriginalAmount = Amount.Text
                        OriginalSum = TheSum.Text
                        '----------------------------------------------------
                    Else
                        Select Case VerCharStr
                            Case "T"
                                MsgBox("此合計必須是數字， 請再試一次。", MsgBoxStyle.Exclamation, "訊息")
                            Case "S"
                                MsgBox("此合计必须是数字，请再试一次。", MsgBoxStyle.Exclamation, "信息")
                            Case Else
                                MsgBox("This amount must be numeric. Please try again.", MsgBoxStyle.Exclamation, "Message")
                        End Select
                        ' Restoring the snapshot raises this handler again. Because the snapshot
                        ' was valid, the second pass accepts it and shows no message.
                        Amount.Text = OriginalAmount
                        TheSum.Text = OriginalSum
                        ' Focus goes back to Amount so the user can correct the entry at once.
                        Amount.Select()
                    End If
                Case 2
                    ' Empty sides default so ".5" reads as 0 and 5, and "12." reads as 12 and 00.
                    If RecStrs(0) = "" Then RecStrs(0) = "0"
                    If RecStrs(1) = "" Then RecStrs(1) = "00"
                    If IsNumeric(RecStrs(0)) And IsNumeric(RecStrs(1)) Then
                        ' More than two decimal digits is rejected, not rounded.
                        If RecStrs(1).Length <= 2 Then
                            '------------------------整数------------------------
                            If CLng(RecStrs(0)) > 0 Then
                                Select Case VerCharStr
                                    Case "T"
                                        TheSum.Text = UpperNumber.ChangeAmountToUpperT(RecStrs(0))
                                    Case "S"
                                        TheSum.Text = UpperNumber.ChangeAmountToUpperS(RecStrs(0))
                                    Case Else
                                        ' The English dollar words are written without a suffix
                                        ' here; " DOLLAR(s) AND " or " DOLLAR(s) ONLY" is added
                                        ' below.
                                        TheSum.Text = UpperNumber.ChangeAmountToUpperE(RecStrs(0))
                                End Select
                            Else
                                ' With zero dollars the words start with the cents alone, and the
                                ' dollar joiner below is skipped.
                                TheSum.Text = ""
                            End If
                            '------------------------小数------------------------
                            If RecStrs(1).Length = 1 Then RecStrs(1) = RecStrs(1) & "0" '当小数是1以下的时候加上一个0
                            ' Zero cents end the text as a whole amount. Example: "12.00" is
                            ' written like "12".
                            If CInt(RecStrs(1)) > 0 Then
                                If TheSum.Text <> "" Then '当有小数时加入'元'
                                    Select Case VerCharStr
                                        Case "T"
                                            TheSum.Text &= "元"
                                        Case "S"
                                            TheSum.Text &= "元"
                                        Case Else
                                            ' Example: "12.50" gives the words for 12, then "
                                            ' DOLLAR(s) AND ", then the words for 50 followed by "
                                            ' CENT(s) ONLY".
                                            TheSum.Text &= " DOLLAR(s) AND "
                                    End Select
                                End If
                                Select Case VerCharStr
                                    Case "T"
                                        TheSum.Text &= UpperNumber.ChangeAmountToUpperT(CInt(RecStrs(1))) & "分整"
                                    Case "S"
                                        TheSum.Text &= UpperNumber.ChangeAmountToUpperS(CInt(RecStrs(1))) & "分整"
                                    Case Else
                                        ' English cents use NumberToUpper, while the Chinese
                                        ' versions reuse the amount converters followed by "分整".
                                        TheSum.Text &= UpperNumber.NumberToUpper(CInt(RecStrs(1))) & " CENT(s) ONLY"
                                End Select
                            Else
                                ' With zero dollars and zero cents, for example "0.00", nothing is
                                ' appended and the words stay empty.
                                If TheSum.Text <> "" Then
                                    Select Case VerCharStr
                                        Case "T"
                                            TheSum.Text &= "元整"
                                        Case "S"
                                            TheSum.Text &= "元整"
                                        Case Else
                                            TheSum.Text &= " DOLLAR(s) ONLY"
                                    End Select
                                End If
                            End If
                            ' Snapshot of the accepted value, for use if a later keystroke is
                            ' rejected.
                            OriginalAmount = Amount.Text
                            OriginalSum = TheSum.Text
                            '----------------------------------------------------
                        Else
                            ' Reached when the cents part has more than two digits, for example
                            ' "1.234".
                            Select Case VerCharStr
                                Case "T"
                                    MsgBox("[合計]欄輸入錯誤， 請再試一次。", MsgBoxStyle.Exclamation, "訊息")
                                Case "S"
                                    MsgBox("[合计]栏输入错误，请再试一次。", MsgBoxStyle.Exclamation, "信息")
                                Case Else
                                    MsgBox("Amount incorrect. Please try again.", MsgBoxStyle.Exclamation, "Message")
                            End Select
                            Amount.Text = OriginalAmount
                            TheSum.Text = OriginalSum
                            Amount.Select()
                        End If
                        '----------------------------------------------------
                    Else
                        ' Reached when either side of the point is not numeric, for example "1.x".
                        Select Case VerCharStr
                            Case "T"
                                MsgBox("[合計]欄必須是數字， 請再試一次。", MsgBoxStyle.Exclamation, "訊息")
                            Case "S"
                                MsgBox("[合计]栏必须是数字，请再试一次。", MsgBoxStyle.Exclamation, "信息")
                            Case Else
                                MsgBox("The [amount] field must be in numeric form. Please try again.", MsgBoxStyle.Exclamation, "Message")
                        End Select
                        Amount.Text = OriginalAmount '使用来存储的原始数据恢复原始数据
                        TheSum.Text = OriginalSum
                        Amount.Select()
                    End If
                ' Two or more points, for example "1.2.3", is rejected without looking at the
                ' parts.
                Case Else
                    Select Case VerCharStr
                        Case "T"
                            MsgBox("[合計]欄有多於一個以上的小數點'.'， 請再試一次。", MsgBoxStyle.Exclamation, "訊息")
                        Case "S"
                            MsgBox("[合计]栏有多于一个以上的小数点'.'，请再试一次。", MsgBoxStyle.Exclamation, "信息")
                        Case Else
                            MsgBox("The [amount] field contains more than one of decimal point(.) Please try again.", MsgBoxStyle.Exclamation, "Message")
                    End Select
                    Amount.Text = OriginalAmount
                    TheSum.Text = OriginalSum
                    Amount.Select()
            End Select
        Else
            ' Clearing the box writes "0.00". That raises this handler again, which finds zero
            ' dollars and zero cents and leaves the words empty.
            Amount.Text = "0.00"
            TheSum.Text = ""
            ' The zero value is kept as the snapshot, so a rejected next keystroke restores
            ' "0.00".
            OriginalAmount = Amount.Text
            OriginalSum = TheSum.Text
        End If
    End Sub

    ''' <summary>
    ''' When focus leaves, Amount is normalised to two decimals, or restored if it cannot be read as
    ''' a number.
    ''' </summary>
    Private Sub Amount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Amount.LostFocus
        Try
            ' Normalises to two decimals, for example "12.5" becomes "12.50". The new text raises
            ' TextChanged, which rewrites the words.
            Amount.Text = Format(CDbl(Amount.Text), "######0.00")
        Catch ex As Exception
            ' CDbl failed, so the last accepted value and its words come back and focus returns to
            ' the box.
            Amount.Text = OriginalAmount '使用来存储的原始数据恢复原始数据
            TheSum.Text = OriginalSum
            Amount.Select()
        End Try
    End Sub

    '显示时间
    Sub ShowPeriod()
        ' Enables the period pickers and the last-paid date, used for purposes 0 and 3.
        DateTimefrom.Enabled = True
        DateTimeto.Enabled = True
        LastPayDate.Enabled = True
    End Sub

    '隐藏时间
    Sub HidePeriod()
        ' Disables the same three controls. Their values are still read, so the insert path saves
        ' whatever dates they show.
        DateTimefrom.Enabled = False
        DateTimeto.Enabled = False
        LastPayDate.Enabled = False
    End Sub

    '获得单据 NO
    Function GetRecNo(ByVal recNo As String)
        ' Builds the next receipt number: a prefix of the date as ddMMyyyy followed by a sequence
        ' of two digits. The query matches History rows by the prefix length, and the descending
        ' sort puts the highest number for that day in row 0.
        Dim MaxRec As New DataSet

        ' recNo is built by the callers from a date format, so it holds only digits.
        DBadapter = New OleDbDataAdapter("select * from History where left(HReceivedNo," & recNo.Length & ")='" & recNo & "' order by HReceivedNo desc", DBconn)
        DBadapter.Fill(MaxRec, "NumberOrder")
        If MaxRec.Tables("NumberOrder").Rows.Count = 0 Then
            ' No receipt for that day yet, so the sequence starts at 01.
            recNo &= "01"
        Else
            Dim tempNo As String = MaxRec.Tables("NumberOrder").Rows(0).Item("HReceivedNo").ToString
            ' The two characters after the prefix are the sequence. Example: a highest number
            ' ending in 07 gives 8.
            Dim SubNo As Integer = CInt(tempNo.Substring(recNo.Length, 2)) + 1
            ' Format pads to two digits, so 8 becomes "08". Values above 99 are written with three
            ' digits.
            recNo &= Format(SubNo, "00")
        End If

        ' The number is only proposed for display here. It is not reserved in History until the
        ' receipt is inserted.
        Return recNo
    End Function

    '清除所有字段
    Sub CleanForm()
        ' Print is only offered while a saved receipt is being edited; FillUpforUp enables it.
        Button3.Enabled = False
        ' These combos are re-enabled because FillUpforUp disables all three while editing.
        PurposeCombo.Enabled = True
        ReceivedFromCombo.Enabled = True
        PayToCombo.Enabled = True
        ' Set before UpNo is cleared at the end. While a receipt is being edited, the
        ' DateTimePayment handler below therefore keeps its number.
        ReceivedNo.Text = GetRecNo(Format(Today, "ddMMyyyy")) '点击Activate
        ' Setting the payment date raises DateTimePayment_ValueChanged, which renumbers from this
        ' date only when UpNo is empty.
        DateTimePayment.Value = FormatDateTime(Today, DateFormat.ShortDate)
        ' Clearing this makes the next tenant lookup start again from the database.
        LastPayDate.Text = ""
        '-----------------------
        Select Case PurposeCombo.SelectedIndex
            ' Purposes 0–2 are paid by a tenant to the landlord, and 3–5 are paid by the landlord
            ' to a tenant. The tenant list always goes in the combo that indexes ComboList. Before
            ' any purpose is chosen, neither combo is filled.
            Case 0, 1, 2
                '-----------------------
                '将租客名单放入ReceivedFromCombo
                PutinTenant(ReceivedFromCombo)
                '将业主放入PayToCombo
                PutinLandlord(PayToCombo)
                '-----------------------
            Case 3, 4, 5
                '-----------------------
                '将业主放入ReceivedFromCombo
                PutinLandlord(ReceivedFromCombo)
                '将租客名单放入PayToCombo
                PutinTenant(PayToCombo)
                '-----------------------
        End Select
        ' Setting the dates raises DateTimeto_ValueChanged, which prices the period with the
        ' current DayAmount. The amount is reset to zero only after this.
        DateTimefrom.Value = FormatDateTime(Today, DateFormat.ShortDate)
        DateTimeto.Value = FormatDateTime(Today, DateFormat.ShortDate)
        ' Writing "0.00" raises Amount_TextChanged. It finds zero dollars and zero cents, leaves
        ' the words empty and stores the snapshot.
        Amount.Text = "0.00"
        TheSum.Text = ""
        Notes.Text = ""

        ' Focus goes to Amount so the next value can be typed straight in.
        Amount.Select()

        ' Cleared last, so the calls above still see the edit state. From here on the form is a
        ' new receipt.
        UpNo = ""
    End Sub

    '重新填入字段(重新编辑)
    Sub FillUpforUp()
        ' Loads the receipt named by UpNo for editing. Purpose and tenant are locked, and only
        ' dates, amount and notes can change before Savemain updates the row.
        Button3.Enabled = True
        ' With PurposeCombo disabled, its change handler skips CleanForm. The two tenant combos
        ' have no such check, so their handlers still run when selected below.
        PurposeCombo.Enabled = False
        ReceivedFromCombo.Enabled = False
        PayToCombo.Enabled = False
        '全部放入
        PutinAll()
        Dim Data As New DataSet
        ' Quotes in UpNo are doubled so the receipt number stays a single string literal in the
        ' query.
        DBadapter = New OleDbDataAdapter("select * from History where HReceivedNo='" & UpNo.Replace("'", "''") & "'", DBconn)
        DBadapter.Fill(Data, "DataForUp")
        If Data.Tables("DataForUp").Rows.Count > 0 Then
            ' HPurpose holds the combo index, so it selects the purpose directly.
            PurposeCombo.SelectedIndex = Data.Tables("DataForUp").Rows(0).Item("hpurpose")
            ' The payment-date handler runs here but keeps ReceivedNo unchanged, because UpNo is
            ' set.
            DateTimePayment.Value = Data.Tables("DataForUp").Rows(0).Item("hpaymentdate")
            ReceivedNo.Text = UpNo
            '-----------------------
            Select Case PurposeCombo.SelectedIndex
                Case 0
                    ' Matching is by display name, so with duplicate names the first match is
                    ' selected. This selection raises the ReceivedFromCombo handler, which
                    ' recalculates Amount.
                    ReceivedFromCombo.SelectedItem = UpName
                    ' The stored dates are set after the tenant is selected, so they replace the
                    ' period the tenant handler calculated.
                    DateTimefrom.Value = Data.Tables("DataForUp").Rows(0).Item("hfromdate").ToString
                    DateTimeto.Value = Data.Tables("DataForUp").Rows(0).Item("htodate").ToString
                Case 1, 2
                    ' For purpose 1 the ReceivedFromCombo handler proposes a bond amount. The
                    ' stored amount written below replaces it.
                    ReceivedFromCombo.SelectedItem = UpName
                Case 3
                    ' For purpose 3 the PayToCombo handler rebuilds a refund period, and the
                    ' stored dates on the next lines replace it.
                    PayToCombo.SelectedItem = UpName
                    DateTimefrom.Value = Data.Tables("DataForUp").Rows(0).Item("hfromdate").ToString
                    DateTimeto.Value = Data.Tables("DataForUp").Rows(0).Item("htodate").ToString
                Case 4, 5
                    PayToCombo.SelectedItem = UpName
            End Select
            '-----------------------
            If Data.Tables("DataForUp").Rows(0).Item("hreceive") <> 0 Then
                ' This is the last write to Amount, so the stored value wins over any amount the
                ' handlers calculated. TextChanged rebuilds the words from it.
                Amount.Text = Data.Tables("DataForUp").Rows(0).Item("hreceive").ToString
            Else
                Amount.Text = Data.Tables("DataForUp").Rows(0).Item("hpay").ToString
            End If
            '-----------------------
            Notes.Text = Data.Tables("DataForUp").Rows(0).Item("hnotes").ToString
        Else
            ' No History row has this number, so the form keeps whatever the earlier steps loaded.
            Select Case VerCharStr
                Case "T"
                    MsgBox("此收據無法找到。", MsgBoxStyle.Information, "訊息")
                Case "S"
                    MsgBox("此收据无法找到。", MsgBoxStyle.Information, "信息")
                Case Else
                    MsgBox("The receipt can not be found.", MsgBoxStyle.Information, "Message")
            End Select
            ' Brings the tenants form in front of this one after the message.
            tenants.BringToFront()
        End If

    End Sub

    '将业主放入ReceivedFromCombo/PayToCombo
    Sub PutinLandlord(ByVal Comboname As ComboBox)
        ' The landlord is the only entry, so index 0 is a real choice here and ComboList(0) stays
        ' 0.
        Comboname.Items.Clear()
        ' The landlord name comes from the Setting form's TextBox1. ComboList is not changed here,
        ' because the other combo's tenant list owns it.
        Comboname.Items.Add(Setting.TextBox1.Text)
        ' Selecting index 0 raises the combo's change handler, which ignores index 0, so no lookup
        ' runs.
        Comboname.SelectedIndex = 0
    End Sub

    '将租客名单放入PayToCombo
    Sub PutinTenant(ByVal Comboname As ComboBox)
        ' Fills one combo with active tenants and rebuilds ComboList so its positions match that
        ' combo.
        Dim TenantData As New DataSet
        ' This local adapter hides the DBadapter field inside this method.
        Dim DBadapter As OleDbDataAdapter
        ' Only tenants not marked discontinued can start a new receipt.
        DBadapter = New OleDbDataAdapter("select * from Detail where DDiscontinue=false order by DTenantNo", DBconn)
        TenantData.Tables.Clear()
        ' Sorted by tenant number, so the items and ComboList share one order.
        DBadapter.Fill(TenantData, "TenantList")
        '-----------------------
        Comboname.Items.Clear()
        ' The placeholder sits at index 0 in the language chosen by VerCharStr.
        Select Case VerCharStr
            Case "T"
                Comboname.Items.Add("請選擇 ...")
            Case "S"
                Comboname.Items.Add("请选择 ...")
            Case Else
                Comboname.Items.Add("Please choose ...")
        End Select
        '-----------------------
        If TenantData.Tables("TenantList").Rows.Count > 0 Then
            ' Count + 1 slots: slot 0 matches the placeholder item, and tenants fill slots 1 to
            ' Count.
            ReDim ComboList(TenantData.Tables("TenantList").Rows.Count)
            For i = 0 To TenantData.Tables("TenantList").Rows.Count - 1
                Comboname.Items.Add(TenantData.Tables("TenantList").Rows(i).Item("DName"))
                ' Slot i + 1 matches item i + 1, because the placeholder takes item 0. When no
                ' rows come back, ComboList keeps its earlier size and values.
                ComboList(i + 1) = TenantData.Tables("TenantList").Rows(i).Item("DTenantNo")
            Next
        End If
        ' Clear reset the selection, so this raises the change handler. That handler ignores index
        ' 0.
        Comboname.SelectedIndex = 0
        '-----------------------
    End Sub

    '全部放入
    Sub PutinAll()
        ' Fills both combos with every tenant, in the same order. One ComboList then serves
        ' whichever combo holds the receipt's tenant.
        Dim TenantData As New DataSet
        Dim DBadapter As OleDbDataAdapter
        ' No DDiscontinue filter, unlike PutinTenant.
        DBadapter = New OleDbDataAdapter("select * from Detail order by DTenantNo", DBconn)
        TenantData.Tables.Clear()
        DBadapter.Fill(TenantData, "TenantList")
        PayToCombo.Items.Clear()
        ReceivedFromCombo.Items.Clear()
        '增加出第一笔资料
        PayToCombo.Items.Add(Setting.TextBox1.Text)
        ReceivedFromCombo.Items.Add(Setting.TextBox1.Text)
        If TenantData.Tables("TenantList").Rows.Count > 0 Then
            ReDim ComboList(TenantData.Tables("TenantList").Rows.Count)
            For i = 0 To TenantData.Tables("TenantList").Rows.Count - 1
                PayToCombo.Items.Add(TenantData.Tables("TenantList").Rows(i).Item("DName"))
                ReceivedFromCombo.Items.Add(TenantData.Tables("TenantList").Rows(i).Item("DName"))
                ' Both combos add the same names in the same order, so slot i + 1 is right for
                ' either combo.
                ComboList(i + 1) = TenantData.Tables("TenantList").Rows(i).Item("DTenantNo")
            Next
        End If
        PayToCombo.SelectedIndex = 0
        ReceivedFromCombo.SelectedIndex = 0
        '-----------------------
    End Sub
    '真正的Save
    Private Sub RealSave()
        ' Inserts a new History row. The values follow the table's column order: receipt number,
        ' tenant number, payment date, from, to, received, paid, purpose, notes.
        Dim CMD As OleDbCommand
        ' Quotes in the notes are doubled so they stay inside the SQL string literal.
        Dim NotesStr As String = Notes.Text.Replace("'", "''")
        Dim ReceiveAmount As Double = 0
        Dim PayAmount As Double = 0
        ' Money received (0–2) goes into the received column with paid 0. Money paid (3–5) goes
        ' the other way.
        Select Case PurposeCombo.SelectedIndex
            Case 0 '物业租金
                Try
                    ReceiveAmount = CDbl(Amount.Text)
                    ' The tenant comes from ReceivedFromCombo, because purposes 0–2 put the tenant
                    ' list there. The purpose index is written as quoted text.
                    CMD = New OleDbCommand("insert into History values ('" & ReceivedNo.Text & "'," & ComboList(ReceivedFromCombo.SelectedIndex) & ",'" & DateTimePayment.Value & "', '" & DateTimefrom.Value & "', '" & DateTimeto.Value & "'," & ReceiveAmount & "," & PayAmount & ",'" & PurposeCombo.SelectedIndex & "','" & NotesStr & "')", DBconn)
                    ' The connection is opened just for this command and closed right after it.
                    DBconn.Open()
                    CMD.ExecuteNonQuery()
                    DBconn.Close()
                Catch ex As Exception
                    ' Closed here too, so a failed insert does not leave the connection open for
                    ' the next query.
                    DBconn.Close()
                    Select Case VerCharStr
                        Case "T"
                            MsgBox("資料庫錯誤。", MsgBoxStyle.Exclamation, "訊息")
                        Case "S"
                            MsgBox("资料库错误。", MsgBoxStyle.Exclamation, "信息")
                        Case Else
                            MsgBox("Database error.", MsgBoxStyle.Information, "Message")
                    End Select
                    ' Exit Sub skips the print prompt, so the form keeps its values and the user
                    ' can try to save again.
                    Exit Sub
                End Try
            Case 1, 2 '按金 退还按金
                Try
                    ReceiveAmount = CDbl(Amount.Text)
                    ' Bond and other receipts also write the from and to pickers, which keep
                    ' whatever dates they last showed.
                    CMD = New OleDbCommand("insert into History values ('" & ReceivedNo.Text & "'," & ComboList(ReceivedFromCombo.SelectedIndex) & ",'" & DateTimePayment.Value & "','" & DateTimefrom.Value & "','" & DateTimeto.Value & "'," & ReceiveAmount & "," & PayAmount & ",'" & PurposeCombo.SelectedIndex & "','" & NotesStr & "')", DBconn)
                    DBconn.Open()
                    CMD.ExecuteNonQuery()
                    DBconn.Close()
                Catch ex As Exception
                    DBconn.Close()
                    Select Case VerCharStr
                        Case "T"
                            MsgBox("資料庫錯誤。", MsgBoxStyle.Exclamation, "訊息")
                        Case "S"
                            MsgBox("资料库错误。", MsgBoxStyle.Exclamation, "信息")
                        Case Else
                            MsgBox("Database error.", MsgBoxStyle.Information, "Message")
                    End Select
                    Exit Sub
                End Try
            Case 3 '偿还租金
                Try
                    PayAmount = CDbl(Amount.Text)
                    ' Refunds take the tenant from PayToCombo, where purposes 3–5 put the tenant
                    ' list.
                    CMD = New OleDbCommand("insert into History values ('" & ReceivedNo.Text & "'," & ComboList(PayToCombo.SelectedIndex) & ",'" & DateTimePayment.Value & "','" & DateTimefrom.Value & "','" & DateTimeto.Value & "'," & ReceiveAmount & "," & PayAmount & ",'" & PurposeCombo.SelectedIndex & "','" & NotesStr & "')", DBconn)
                    DBconn.Open()
                    CMD.ExecuteNonQuery()
                    DBconn.Close()
                Catch ex As Exception
                    DBconn.Close()
                    Select Case VerCharStr
                        Case "T"
                            MsgBox("資料庫錯誤。", MsgBoxStyle.Exclamation, "訊息")
                        Case "S"
                            MsgBox("资料库错误。", MsgBoxStyle.Exclamation, "信息")
                        Case Else
                            MsgBox("Database error.", MsgBoxStyle.Information, "Message")
                    End Select
                    Exit Sub
                End Try
            ' Covers purposes 4 and 5, and also any index outside 0–3.
            Case Else '偿还按金 其它
                Try
                    PayAmount = CDbl(Amount.Text)
                    CMD = New OleDbCommand("insert into History values ('" & ReceivedNo.Text & "'," & ComboList(PayToCombo.SelectedIndex) & ",'" & DateTimePayment.Value & "','" & DateTimefrom.Value & "','" & DateTimeto.Value & "'," & ReceiveAmount & "," & PayAmount & ",'" & PurposeCombo.SelectedIndex & "','" & NotesStr & "')", DBconn)
                    DBconn.Open()
                    CMD.ExecuteNonQuery()
                    DBconn.Close()
                Catch ex As Exception
                    DBconn.Close()
                    Select Case VerCharStr
                        Case "T"
                            MsgBox("資料庫錯誤。", MsgBoxStyle.Exclamation, "訊息")
                        Case "S"
                            MsgBox("资料库错误。", MsgBoxStyle.Exclamation, "信息")
                        Case Else
                            MsgBox("Database error.", MsgBoxStyle.Information, "Message")
                    End Select
                    Exit Sub
                End Try
        End Select
        ' This prompt is only reached after a successful insert; every failure branch exits before
        ' it.
        Dim TheASK As MsgBoxResult
        Select Case VerCharStr
            Case "T"
                TheASK = MsgBox("儲存完成。 " & vbLf & vbCrLf & "現在是否要列印收據?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "訊息")
            Case "S"
                TheASK = MsgBox("贮存完成。" & vbLf & vbCrLf & "现在是否要打印收据?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "信息")
            Case Else
                TheASK = MsgBox("SAVE completed. " & vbLf & vbCrLf & "Are you going to print this receipt?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Message")
        End Select
        ' When printing is chosen, the form is not cleared here.
        If TheASK = MsgBoxResult.Yes Then
            ' RecNo is set before Show so the printer form has the receipt number when it appears.
            printer.RecNo = ReceivedNo.Text
            printer.Show()
        Else
            ' Choosing not to print clears the form for the next receipt.
            CleanForm()
        End If
    End Sub

    '真正的Save
    Sub Savemain()
        ' Validates the form, then inserts a new receipt when UpNo is empty or updates the edited
        ' one. Quotes in the notes are doubled for the SQL literal.
        Dim NotesStr As String = Notes.Text.Replace("'", "''")
        ' Index 0 in both combos means no tenant is chosen. For each purpose the landlord entry is
        ' at index 0 of the other combo.
        If ReceivedFromCombo.SelectedIndex = 0 And PayToCombo.SelectedIndex = 0 Then
            Select Case VerCharStr
                Case "T"
                    MsgBox("請從[收到]欄 或 [付給]欄選擇一個房客。", MsgBoxStyle.Exclamation, "訊息")
                Case "S"
                    MsgBox("请从[收到]栏或[付给]栏选择一个房客。", MsgBoxStyle.Exclamation, "信息")
                Case Else
                    MsgBox("Please select a tenant from [Receive from] or [Pay to] list.", MsgBoxStyle.Exclamation, "Message")
            End Select
            Exit Sub
        End If
        ' Amount is rarely empty, because Amount_TextChanged turns an empty box into "0.00".
        If DateTimePayment.Text = "" Or Amount.Text = "" Then
            Select Case VerCharStr
                Case "T"
                    MsgBox("[付款日期]欄 和 [總額]欄 必須要填入。", MsgBoxStyle.Exclamation, "訊息")
                Case "S"
                    MsgBox("[付款日期]栏和[总额]栏必须要填入。", MsgBoxStyle.Exclamation, "信息")
                Case Else
                    MsgBox("[Payment date] and [Amount] must be filled.", MsgBoxStyle.Exclamation, "Message")
            End Select
            Exit Sub
        End If
        '------------------------------------------------------
        Dim Cmd As OleDbCommand
        Dim PayAmount As Double = 0
        Dim ReceiveAmount As Double = 0
        '------------------------------------------------------
        If UpNo = "" Then
            Dim Data As New DataSet
            ' One side of this query is the landlord's slot, ComboList(0), so it also counts
            ' History rows stored with tenant number 0.
            DBadapter = New OleDbDataAdapter("select * from history where DTenantNo=" & ComboList(ReceivedFromCombo.SelectedIndex) & " or DTenantNo=" & ComboList(PayToCombo.SelectedIndex), DBconn)
            DBadapter.Fill(Data, "CheckHistory")
            ' Three or more matching rows block the save, so each tenant is limited to three
            ' History rows.
            If Data.Tables("CheckHistory").Rows.Count < 3 Then
                RealSave()
            Else
                Select Case VerCharStr
                    Case "T"
                        MsgBox("在[試用版]中的每個房客只能有三筆記錄。", MsgBoxStyle.Information, "訊息")
                    Case "S"
                        MsgBox("在[试用版]中的每个房客只能有三笔记录。", MsgBoxStyle.Information, "信息")
                    Case Else
                        MsgBox("You can only have three records for each tenant in [Trial Version].", MsgBoxStyle.Information, "Message")
                End Select
                ' A blocked save also clears the form, so the entry is discarded.
                CleanForm()
            End If

            Exit Sub
        End If
        '------------------------------------------------------
        Dim Datefrom As Date
        Dim Dateto As Date
        ' Edit path. Purpose and tenant are not written, since the combos stay locked while
        ' editing.
        Select Case PurposeCombo.SelectedIndex
            Case 0 '租金
                ReceiveAmount = CDbl(Amount.Text)
                Datefrom = DateTimefrom.Value
                Dateto = DateTimeto.Value
            ' Bond and other purposes have no period, so the payment date is stored as both from
            ' and to.
            Case 1, 2 '按金 退还按金
                ReceiveAmount = CDbl(Amount.Text)
                Datefrom = DateTimePayment.Value
                ' Bond and other receipts store the payment date as both from and to, whatever the
                ' pickers show.
                Dateto = DateTimePayment.Value
            Case 3 '偿还租金
                PayAmount = CDbl(Amount.Text)
                Datefrom = DateTimefrom.Value
                Dateto = DateTimeto.Value
            Case Else '偿还按金 其它
                PayAmount = CDbl(Amount.Text)
                Datefrom = DateTimePayment.Value
                Dateto = DateTimePayment.Value
        End Select
        Try
            ' The row is matched by receipt number. ReceivedNo holds UpNo because the payment-date
            ' handler does not renumber while editing.
            Cmd = New OleDbCommand("update History set Hpaymentdate='" & DateTimePayment.Value & "', hfromdate='" & Datefrom & "',htodate='" & Dateto & "',hreceive=" & ReceiveAmount & ",hpay=" & PayAmount & ",hnotes='" & NotesStr & "' where hreceivedno='" & ReceivedNo.Text.Replace("'", "''") & "'", DBconn)
            DBconn.Open()
            Cmd.ExecuteNonQuery()
            DBconn.Close()
            Dim TheASK As MsgBoxResult
            Select Case VerCharStr
                Case "T"
                    TheASK = MsgBox("儲存完成。 " & vbLf & vbCrLf & "現在是否要列印收據?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "訊息")
                Case "S"
                    TheASK = MsgBox("贮存完成。" & vbLf & vbCrLf & "现在是否要打印收据?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "信息")
                Case Else
                    TheASK = MsgBox("SAVE completed. " & vbLf & vbCrLf & "Are you going to print this receipt?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Message")
            End Select
            ' Unlike RealSave, the form is cleared whether or not printing is chosen.
            If TheASK = MsgBoxResult.Yes Then
                printer.RecNo = ReceivedNo.Text
                printer.Show()
            End If
            CleanForm()
        Catch ex As Exception
            ' Closed so the next open does not fail on an already open connection.
            DBconn.Close()
            Select Case VerCharStr
                Case "T"
                    MsgBox("資料庫錯誤。", MsgBoxStyle.Exclamation, "訊息")
                Case "S"
                    MsgBox("资料库错误。", MsgBoxStyle.Exclamation, "信息")
                Case Else
                    MsgBox("Database error.", MsgBoxStyle.Information, "Message")
            End Select
        End Try
        '------------------------------------------------------
    End Sub

    '清除
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Cleared before CleanForm, so the payment-date handler it raises renumbers the receipt
        ' from today.
        UpNo = ""
        CleanForm()
    End Sub

    '存储
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' All checks and the choice between insert and update happen inside Savemain.
        Savemain()
    End Sub

    '打印
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' A receipt can be printed only while editing one that is already saved, identified by
        ' UpNo.
        If UpNo = "" Then
            Select Case VerCharStr
                Case "T"
                    MsgBox("列印前請儲存您的資料。", MsgBoxStyle.Information, "訊息")
                Case "S"
                    MsgBox("打印前请贮存您的资料。", MsgBoxStyle.Information, "信息")
                Case Else
                    MsgBox("Please SAVE your data before printing.", MsgBoxStyle.Information, "Message")
            End Select
            Exit Sub
        End If
        ' The number handed to the printer is UpNo, not the text shown in ReceivedNo.
        printer.RecNo = UpNo
        printer.Show()
        printer.BringToFront()
    End Sub

    Private Sub DateTimePayment_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePayment.ValueChanged
        ' Only a new receipt is renumbered from the chosen payment date. An edited receipt keeps
        ' its number.
        If UpNo = "" Then
            ' An empty picker text falls back to today's date for the number prefix.
            If DateTimePayment.Text <> "" Then
                ReceivedNo.Text = GetRecNo(Format(DateTimePayment.Value, "ddMMyyyy"))
            Else
                ReceivedNo.Text = GetRecNo(Format(Today, "ddMMyyyy"))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prices the period whenever the end date changes. The start-date handler is empty, so
    ''' changing only the start date does not reprice it.
    ''' </summary>
    Private Sub DateTimeto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimeto.ValueChanged
        ' The sender is this picker, and its empty text is the only case that skips the pricing.
        If sender.text <> "" Then
            '----------------------------------------------------
            Dim startday As Date = FormatDateTime(DateTimefrom.Value, DateFormat.ShortDate)
            Dim endday As Date = FormatDateTime(DateTimeto.Value, DateFormat.ShortDate)
            ' Both end days count. Example: the 1st to the 10th is 10 days, and at 500/7 a day the
            ' amount is 714.29.
            Dim tempnum As Long = DateDiff(DateInterval.Day, startday, endday) + 1 '因为从0开始，所以要+1
            ' An end date before the start gives zero or fewer days. Example: the end one day
            ' before the start gives 0 days and 0.00.
            Amount.Text = Format(DayAmount * tempnum, "######0.00")
            '----------------------------------------------------
        End If
    End Sub

    ''' <summary>
    ''' Empty on purpose of the code: the amount follows only the end date, so the tenant handlers
    ''' set the start date first and the amount afterwards.
    ''' </summary>
    Private Sub DateTimefrom_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimefrom.ValueChanged
    End Sub

    Private Sub Notes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Notes.TextChanged

    End Sub

    Private Sub main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
