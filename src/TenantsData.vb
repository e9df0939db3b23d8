' Edits one tenant record in the Detail table, either adding a new tenant or updating an existing
' one picked by the number in upNo. Each activation either resets the inputs (upNo empty) or loads
' the tenant's Detail row, then derives a bond balance and a last payment date from History rows.
' SaveMe validates the inputs and rejects duplicate names. It then runs a parameterized insert or
' update through DBconn, opening and closing that connection around each command. Lost-focus
' handlers normalize the rental, payment frequency and leave date, and the Discontinue handler
' limits how many Detail rows may share each discontinue value. Messages follow VerCharStr: "T"
' and "S" pick the two Chinese texts, and any other value picks English.
Imports System.Data.OleDb

Public Class TenantsData

    ''' <summary>
    ''' Reused for every query; each load or check replaces it with a new adapter for its own
    ''' select.
    ''' </summary>
    Private DBadapter As OleDbDataAdapter
    ''' <summary>
    ''' Holds the loaded tenant in table "detail" plus the "Bond", "RBond" and "LastPay" tables that
    ''' PutTextBox fills; Activated clears all of them before refilling.
    ''' </summary>
    Private DBdataset As New DataSet
    ''' <summary>
    ''' Row index into the "detail" table whose DTenantNo the update targets; as a Long field it
    ''' starts at 0, the first row of the filtered load.
    ''' </summary>
    Private ChosenRow As Long
    ''' <summary>
    ''' Set by the caller before the form is shown: empty means add a new tenant, otherwise it must
    ''' be a tenant number that CLng can convert.
    ''' </summary>
    Public upNo As String = ""
    ''' <summary>
    ''' Name as loaded, so an update only checks for duplicates when the name was actually changed.
    ''' </summary>
    Private OriginalName As String

    ''' <summary>
    ''' Runs on every activation, not just the first, so bringing the form back always reloads or
    ''' resets instead of showing stale input.
    ''' </summary>
    Private Sub TenantsData_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        If upNo = "" Then
            CleanMe()
        Else
            ' CLng forces the value into a number inside the SQL text and throws here if upNo is
            ' not numeric.
            DBadapter = New OleDbDataAdapter("select * from Detail where DTenantNo=" & CLng(upNo), DBconn)
            ' Clearing first stops repeated activations from appending into the same named tables,
            ' which would leave extra rows in "detail", "Bond", "RBond" and "LastPay".
            DBdataset.Tables.Clear()
            DBadapter.Fill(DBdataset, "detail")
            If DBdataset.Tables("detail").Rows.Count > 0 Then
                PutTextBox()
            Else
                ' No matching row: warn in the selected language and hand focus back to the
                ' previous form.
                Select Case VerCharStr
                    Case "T"c
                        MsgBox("資料庫錯誤。", MsgBoxStyle.Exclamation, "訊息")
                    Case "S"c
                        MsgBox("资料库错误。", MsgBoxStyle.Exclamation, "信息")
                    Case Else
                        MsgBox("Can not find this tenant, please try again!", MsgBoxStyle.Information, "Message")
                End Select
                lastForm.BringToFront()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Puts the form into add mode with defaults: zero rental and bond, a frequency of 1, and both
    ''' combos on their first entry.
    ''' </summary>
    Private Sub CleanMe()

        ' Me.Controls lists only controls placed directly on the form, so text boxes inside
        ' containers are not reached here; the fields below are set explicitly.
        For Each objCtrl As Control In Me.Controls
            If TypeOf objCtrl Is TextBox Then
                objCtrl.Text = ""
            End If
        Next
        ' Tag must be reset before Checked: clearing Checked raises CheckedChanged, and with Tag
        ' already False the handler sees no change and skips its database check.
        Discontinue.Tag = False
        Discontinue.Checked = False
        LeftDate.Text = ""
        Rental.Text = "0.00"
        RentalDays.Text = "1"
        Bond.Text = "0.00"
        StartDate.Text = ""
        TenantName.Select()
        SexCombo.SelectedIndex = 0
        WeekCombo.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Copies row 0 of "detail" into the inputs, then totals the bond and finds the latest paid-to
    ''' date from History, all for tenant upNo.
    ''' </summary>
    Private Sub PutTextBox()
        TenantName.Text = DBdataset.Tables("detail").Rows(0)("DName").ToString
        OriginalName = TenantName.Text
        Telephone1.Text = DBdataset.Tables("detail").Rows(0)("DTelephone1").ToString
        Telephone2.Text = DBdataset.Tables("detail").Rows(0)("DTelephone2").ToString
        StartDate.Value = CDate(DBdataset.Tables("detail").Rows(0)("DStartDate"))
        ' SaveMe stores the start date as DLeftDate when no leave date was given, so equal dates
        ' are read back as a blank leave date.
        If DBdataset.Tables("detail").Rows(0)("DLeftDate") = DBdataset.Tables("detail").Rows(0)("DStartDate") Then
            LeftDate.Text = ""
        Else
            LeftDate.Text = CDate(DBdataset.Tables("detail").Rows(0)("DLeftDate"))
        End If
        ' The format pattern gives at least one integer digit and exactly two decimals, e.g. 350
        ' becomes "350.00" and 12.5 becomes "12.50".
        Rental.Text = Format(DBdataset.Tables("detail").Rows(0)("DRental"), "######0.00")
        RentalDays.Text = DBdataset.Tables("detail").Rows(0)("DDay")
        Others.Text = DBdataset.Tables("detail").Rows(0)("DOthers").ToString
        ' Tag keeps the stored flag so Discontinue_CheckedChanged only queries when the user moves
        ' away from it; it is set before Checked for that reason.
        Discontinue.Tag = DBdataset.Tables("detail").Rows(0)("DDiscontinue")
        Discontinue.Checked = DBdataset.Tables("detail").Rows(0)("DDiscontinue")
        ' DBase and DSex hold the combo positions SaveMe wrote from SelectedIndex, so they map
        ' straight back to SelectedIndex.
        WeekCombo.SelectedIndex = DBdataset.Tables("detail").Rows(0)("DBase")
        SexCombo.SelectedIndex = CInt(DBdataset.Tables("detail").Rows(0)("DSex"))

        ' Rows with HPurpose 1 fill "Bond" and rows with HPurpose 4 fill "RBond"; their HReceive
        ' and HPay are netted below, while HPurpose 0 rows give the last payment date.
        DBadapter = New OleDbDataAdapter("select * from History where HPurpose=1 and DTenantNo=" & CLng(upNo), DBconn)
        DBadapter.Fill(DBdataset, "Bond")
        DBadapter = New OleDbDataAdapter("select * from History where HPurpose=4 and DTenantNo=" & CLng(upNo), DBconn)
        DBadapter.Fill(DBdataset, "RBond")
        ' Descending order puts the latest HToDate in row 0, which is the only row read.
        DBadapter = New OleDbDataAdapter("select * from History where HPurpose=0 and DTenantNo=" & CLng(upNo) & " order by HToDate DESC", DBconn)
        DBadapter.Fill(DBdataset, "LastPay")

        ' Net bond is the sum of HReceive over "Bond" minus the sum of HPay over "RBond", staying
        ' 0 with no rows; e.g. 200 and 100 received with one 50 paid give "250.00".
        Dim BondPrice As Double = 0
        If DBdataset.Tables("Bond").Rows.Count > 0 Then
            For i As Integer = 0 To DBdataset.Tables("Bond").Rows.Count - 1
                BondPrice += DBdataset.Tables("Bond").Rows(i)("HReceive")
            Next i
        End If
        If DBdataset.Tables("RBond").Rows.Count > 0 Then
            For j As Integer = 0 To DBdataset.Tables("RBond").Rows.Count - 1
                BondPrice -= DBdataset.Tables("RBond").Rows(j)("HPay")
            Next j
        End If
        Bond.Text = Format(BondPrice, "######0.00")
        ' Cleared first so a tenant with no HPurpose 0 rows shows a blank date rather than the
        ' previous tenant's.
        LastPaymentDate.Text = ""
        If DBdataset.Tables("LastPay").Rows.Count > 0 Then
            LastPaymentDate.Text = DBdataset.Tables("LastPay").Rows(0)("HToDate")
        End If

    End Sub

    Private Sub TenantsData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Called by Button2 and public for other callers; validates, then inserts when upNo is empty
    ''' or updates the loaded row otherwise, closing DBconn and showing a generic message on any
    ''' database exception.
    ''' </summary>
    Public Sub SaveMe()
        Dim DBcommand As OleDbCommand
        Dim TenantNameStr As String = TenantName.Text
        Dim Telephone1Str As String = Telephone1.Text
        Dim Telephone2Str As String = Telephone2.Text
        Dim OthersStr As String = Others.Text
        ' Name and rental are the required fields; failing them stops before any other check.
        If TenantNameStr = "" Or Rental.Text = "" Then
            Select Case VerCharStr
                Case "T"c
                    MsgBox("[房客姓名]欄 和 [租金]欄必須要填入。", MsgBoxStyle.Exclamation, "訊息")
                Case "S"c
                    MsgBox("[房客姓名]栏和[租金]栏必须要填入。", MsgBoxStyle.Exclamation, "信息")
                Case Else
                    MsgBox("[Tenant name] and [Rental] are mandatory fields", MsgBoxStyle.Exclamation, "Message")
            End Select
            TenantName.Select()
        Else
            ' Collects the text of every later check so all problems show together in one box; any
            ' text in it blocks saving.
            Dim Warning As String = ""
            ' CDbl below converts Rental and RentalDays without its own guard, so this IsNumeric
            ' check must pass before either command is built.
            If IsNumeric(Rental.Text) And IsNumeric(RentalDays.Text) And IsNumeric(Bond.Text) Then
            Else
                Select Case VerCharStr
                    Case "T"c
                        Warning &= "[租金]欄，[付款頻率]欄 和 [押金]欄必須是數字。"
                    Case "S"c
                        Warning &= "。"
                    Case Else
                        Warning &= "[Rental] and [per]  must be numeric."
                End Select
                TenantName.Select()
            End If
            If LeftDate.Text = "" Then
            Else
                ' CDate normalizes a valid leave date in the text box; a bad one adds a warning
                ' and clears the field.
                Try
                    LeftDate.Text = CDate(LeftDate.Text)
                Catch ex As Exception
                    Select Case VerCharStr
                        Case "T"c
                            Warning &= "[離開日期] 欄格式錯誤。"
                        Case "S"c
                            Warning &= "。"
                        Case Else
                            Warning &= "The [Leave date] formating error."
                    End Select
                    LeftDate.Text = ""
                End Try
            End If
            If Warning = "" Then
                Try
                    ' Add path: duplicate-name check first, then the per-discontinue-value limit,
                    ' then the insert.
                    If upNo = "" Then
                        Dim CheckNameDSet As New DataSet
                        ' The name is passed as a parameter rather than concatenated, so quotes in
                        ' it do not change the query text.
                        Dim CheckNameAdapter As New OleDbDataAdapter("select * from detail where dname=?", DBconn)
                        CheckNameAdapter.SelectCommand.Parameters.AddWithValue("@dname", TenantNameStr)
                        CheckNameDSet.Tables.Clear()
                        CheckNameAdapter.Fill(CheckNameDSet, "CheckName")
                        If CheckNameDSet.Tables("CheckName").Rows.Count > 0 Then
                            Select Case VerCharStr
                                Case "T"c
                                    MsgBox("房客姓名重覆。", MsgBoxStyle.Exclamation, "訊息")
                                    ' Exit Try leaves the whole Try block, so no insert runs after
                                    ' a duplicate name.
                                    Exit Try
                                Case "S"c
                                    MsgBox("房客姓名重覆。", MsgBoxStyle.Exclamation, "信息")
                                    Exit Try
                                Case Else
                                    MsgBox("Tenant name is existing.", MsgBoxStyle.Exclamation, "Message")
                                    Exit Try
                            End Select
                        End If

                        ' CStr of a Boolean puts "True" or "False" into the SQL; the insert goes
                        ' ahead only when no Detail row has the same discontinue value as the
                        ' checkbox.
                        CheckNameAdapter = New OleDbDataAdapter("select * from detail where ddiscontinue=" & CStr(Discontinue.Checked), DBconn)
                        CheckNameAdapter.Fill(CheckNameDSet, "Trail")
                        If CheckNameDSet.Tables("Trail").Rows.Count = 0 Then
                            Dim LeftDateValue As Date
                            ' A blank leave date is stored as the start date; PutTextBox turns
                            ' equal dates back into a blank.
                            If LeftDate.Text = "" Then
                                LeftDateValue = StartDate.Value
                            Else
                                LeftDateValue = CDate(LeftDate.Text)
                            End If
                            ' OleDb binds ? markers by position, not by parameter name, so the Add
                            ' calls must stay in the same order as the column list.
                            DBcommand = New OleDbCommand("insert into Detail (DName,DTelephone1,DTelephone2,DStartDate,DSex,DLeftDate,DRental,DBase,DDay,DOthers,DDiscontinue) values (?,?,?,?,?,?,?,?,?,?,?)", DBconn)
                            DBcommand.Parameters.AddWithValue("@DName", TenantNameStr)
                            DBcommand.Parameters.AddWithValue("@DTelephone1", Telephone1Str)
                            DBcommand.Parameters.AddWithValue("@DTelephone2", Telephone2Str)
                            DBcommand.Parameters.Add("@DStartDate", OleDbType.Date).Value = StartDate.Value
                            ' Combo positions are stored as index text, e.g. the second entry is
                            ' saved as "1".
                            DBcommand.Parameters.AddWithValue("@DSex", CStr(SexCombo.SelectedIndex))
                            DBcommand.Parameters.Add("@DLeftDate", OleDbType.Date).Value = LeftDateValue
                            DBcommand.Parameters.Add("@DRental", OleDbType.Double).Value = CDbl(Rental.Text)
                            DBcommand.Parameters.AddWithValue("@DBase", CStr(WeekCombo.SelectedIndex))
                            DBcommand.Parameters.Add("@DDay", OleDbType.Double).Value = CDbl(RentalDays.Text)
                            DBcommand.Parameters.AddWithValue("@DOthers", OthersStr)
                            DBcommand.Parameters.Add("@DDiscontinue", OleDbType.Boolean).Value = Discontinue.Checked
                            ' The connection is open only around the command; the Catch also
                            ' closes it so a failed run does not leave it open for the next Open.
                            DBconn.Open()
                            DBcommand.ExecuteNonQuery()
                            DBconn.Close()
                            Select Case VerCharStr
                                Case "T"c
                                    MsgBox("房客資料新增完成。", MsgBoxStyle.Information, "訊息")
                                Case "S"c
                                    MsgBox("房客资料新增完成。", MsgBoxStyle.Information, "信息")
                                Case Else
                                    MsgBox("Add new tenant successful.", MsgBoxStyle.Information, "Message")
                            End Select
                            ' Resets the form so another tenant can be entered straight away.
                            CleanMe()
                        Else
                            ' A row already shares this discontinue value, so nothing is inserted.
                            Select Case VerCharStr
                                Case "T"c
                                    MsgBox("在[試用版]您只能新增一個目前的房客及一個已終止的房客。", MsgBoxStyle.Information, "訊息")
                                Case "S"c
                                    MsgBox("在[试用版]您只能新增一个目前的房客及一个已终止的房客。", MsgBoxStyle.Information, "信息")
                                Case Else
                                    MsgBox("You can only add ONE current tenant and ONE discontinue tenant in [Trial Version].", MsgBoxStyle.Information, "Message")
                            End Select
                            lastForm.BringToFront()
                        End If
                    Else
                        ' Edit path: the duplicate check runs only when the name differs from
                        ' OriginalName, otherwise the tenant's own row would match.
                        Dim CheckNameBool As Boolean = False
                        If OriginalName <> TenantName.Text Then
                            Dim CheckNameDSet As New DataSet
                            Dim CheckNameAdapter As New OleDbDataAdapter("select * from detail where dname=?", DBconn)
                            CheckNameAdapter.SelectCommand.Parameters.AddWithValue("@dname", TenantNameStr)
                            CheckNameDSet.Tables.Clear()
                            CheckNameAdapter.Fill(CheckNameDSet, "CheckName")
                            If CheckNameDSet.Tables("CheckName").Rows.Count > 0 Then
                                CheckNameBool = True
                            End If
                        End If
                        If CheckNameBool Then
                            Select Case VerCharStr
                                Case "T"c
                                    MsgBox("房客姓名重覆。", MsgBoxStyle.Exclamation, "訊息")
                                Case "S"c
                                    MsgBox("房客姓名重覆。", MsgBoxStyle.Exclamation, "信息")
                                Case Else
                                    MsgBox("Tenant name is existing.", MsgBoxStyle.Exclamation, "Message")
                            End Select
                            ' Leaves the Try block so the update does not run.
                            Exit Try
                        End If

                        Dim LeftDateValue As Date
                        If LeftDate.Text = "" Then
                            LeftDateValue = StartDate.Value
                        Else
                            LeftDateValue = CDate(LeftDate.Text)
                        End If
                        ' Same positional binding as the insert, with the tenant number added last
                        ' to match the where clause.
                        DBcommand = New OleDbCommand("update Detail set DName=?,DTelephone1=?,DTelephone2=?,DStartDate=?,DSex=?,DLeftDate=?,DRental=?,DBase=?,DDay=?,DOthers=?,DDiscontinue=? where DTenantNo=?", DBconn)
                        DBcommand.Parameters.AddWithValue("@DName", TenantNameStr)
                        DBcommand.Parameters.AddWithValue("@DTelephone1", Telephone1Str)
                        DBcommand.Parameters.AddWithValue("@DTelephone2", Telephone2Str)
                        DBcommand.Parameters.Add("@DStartDate", OleDbType.Date).Value = StartDate.Value
                        DBcommand.Parameters.AddWithValue("@DSex", CStr(SexCombo.SelectedIndex))
                        DBcommand.Parameters.Add("@DLeftDate", OleDbType.Date).Value = LeftDateValue
                        DBcommand.Parameters.Add("@DRental", OleDbType.Double).Value = CDbl(Rental.Text)
                        DBcommand.Parameters.AddWithValue("@DBase", CStr(WeekCombo.SelectedIndex))
                        DBcommand.Parameters.Add("@DDay", OleDbType.Double).Value = CDbl(RentalDays.Text)
                        DBcommand.Parameters.AddWithValue("@DOthers", OthersStr)
                        DBcommand.Parameters.Add("@DDiscontinue", OleDbType.Boolean).Value = Discontinue.Checked
                        ' The key comes from row ChosenRow of the loaded "detail" table rather
                        ' than from upNo.
                        DBcommand.Parameters.AddWithValue("@DTenantNo", DBdataset.Tables("detail").Rows(ChosenRow)("DTenantNo"))

                        DBconn.Open()
                        DBcommand.ExecuteNonQuery()
                        DBconn.Close()
                        Select Case VerCharStr
                            Case "T"c
                                MsgBox("資料編輯完成。", MsgBoxStyle.Information, "訊息")
                            Case "S"c
                                MsgBox("资料编辑完成。", MsgBoxStyle.Information, "信息")
                            Case Else
                                MsgBox("Update successful.", MsgBoxStyle.Information, "Message")
                        End Select
                        lastForm.BringToFront()
                    End If
                Catch ex As Exception
                    ' Closed before the message so the shared connection is not left open after a
                    ' failure during ExecuteNonQuery.
                    DBconn.Close()
                    Select Case VerCharStr
                        Case "T"c
                            MsgBox("資料庫錯誤。", MsgBoxStyle.Exclamation, "訊息")
                        Case "S"c
                            MsgBox("资料库错误。", MsgBoxStyle.Exclamation, "信息")
                        Case Else
                            MsgBox("Database error.", MsgBoxStyle.Information, "Message")
                    End Select
                End Try

            Else
                ' Shows the collected warnings; nothing is saved.
                MsgBox(Warning, MsgBoxStyle.Exclamation, "Message")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Normalizes a typed leave date when the field loses focus; an unparsable value is cleared and
    ''' focus returned so the user can retry or leave it blank.
    ''' </summary>
    Private Sub LeftDate_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeftDate.LostFocus
        If LeftDate.Text = "" Then
        Else
            Try
                ' CDate parses with the current culture, and assigning the Date back to Text
                ' writes it in that culture's short date form.
                LeftDate.Text = CDate(LeftDate.Text)
            Catch ex As Exception
                Select Case VerCharStr
                    Case "T"c
                        MsgBox("[離開日期]欄不是 '日期/月份/西元年' 格式， 請再試一次或保留空白。", MsgBoxStyle.Exclamation, "訊息")
                    Case "S"c
                        MsgBox("[离开日期]栏不是'日期/月份/公元年' 格式，请再试一次或保留空白。", MsgBoxStyle.Exclamation, "信息")
                    Case Else
                        MsgBox("The date entered in [Leave Date] field does not follow the 'DD/MM/YYYY' formation. Please try again or you may leave it empty.", MsgBoxStyle.Exclamation, "Message")
                End Select
                LeftDate.Text = ""
                LeftDate.Select()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' For VerCharStr "E" the label gets "(s)" after the chosen item; other languages show the item
    ''' as it is.
    ''' </summary>
    Private Sub WeekCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeekCombo.SelectedIndexChanged
        If VerCharStr = "E" Then
            Label24.Text = WeekCombo.SelectedItem & "(s)"
        Else
            Label24.Text = CStr(WeekCombo.SelectedItem)
        End If
    End Sub

    ''' <summary>
    ''' Splits on "." to count decimal points: one part gets ".00" appended ("350" becomes
    ''' "350.00"), two numeric parts are reformatted ("12.5" becomes "12.50"), and three or more
    ''' ("1.2.3") reset to "0.00" with a message.
    ''' </summary>
    Private Sub Rental_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rental.LostFocus
        ' Empty input becomes "0.00", so the field is never left blank after losing focus.
        If Rental.Text = "" Then
            Rental.Text = "0.00"
        Else
            Dim RentalStr As String() = Rental.Text.Split("."c)
            Select Case RentalStr.Length
                Case 1
                    ' IsNumeric on the single part catches letters; a non-numeric entry resets to
                    ' "0.00".
                    If IsNumeric(RentalStr(0)) Then
                        Rental.Text &= ".00"
                    Else
                        Rental.Text = "0.00"
                        Select Case VerCharStr
                            Case "T"c
                                MsgBox("[租金] 欄必須是數字， 請再試一次。", MsgBoxStyle.Exclamation, "訊息")
                            Case "S"c
                                MsgBox("[租金] 栏必须是数字，请再试一次。", MsgBoxStyle.Exclamation, "信息")
                            Case Else
                                MsgBox("The amount in [Rental] must be numeric. Please try again.", MsgBoxStyle.Exclamation, "Message")
                        End Select
                    End If
                Case 2
                    If IsNumeric(RentalStr(0)) And IsNumeric(RentalStr(1)) Then
                        Rental.Text = Format(CDbl(Rental.Text), "######0.00")
                    Else
                        Rental.Text = "0.00"
                        Select Case VerCharStr
                            Case "T"c
                                MsgBox("[租金] 欄必須是數字， 請再試一次。", MsgBoxStyle.Exclamation, "訊息")
                            Case "S"c
                                MsgBox("[租金] 栏必须是数字，请再试一次。", MsgBoxStyle.Exclamation, "信息")
                            Case Else
                                MsgBox("The amount in [Rental] must be numeric. Please try again.", MsgBoxStyle.Exclamation, "Message")
                        End Select
                    End If
                Case Else
                    Rental.Text = "0.00"
                    Select Case VerCharStr
                        Case "T"c
                            MsgBox("[租金] 欄有多於一個以上的小數點'.'。 請再試一次。", MsgBoxStyle.Exclamation, "訊息")
                        Case "S"c
                            MsgBox("[租金] 栏有多于一个以上的小数点'.'。请再试一次。", MsgBoxStyle.Exclamation, "信息")
                        Case Else
                            MsgBox("The amount in [Rental] has more than one of '.' mark. Please try again.", MsgBoxStyle.Exclamation, "Message")
                    End Select
            End Select
        End If
    End Sub

    ''' <summary>
    ''' A non-numeric frequency is replaced by the default "1" and focus returns to the field.
    ''' </summary>
    Private Sub RentalDays_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RentalDays.LostFocus
        If IsNumeric(RentalDays.Text) Then
        Else
            Select Case VerCharStr
                Case "T"c
                    MsgBox("[付款頻率]欄必須是數字， 請再試一次。", MsgBoxStyle.Exclamation, "Message")
                Case "S"c
                    MsgBox("[付款频率]栏必须是数字，请再试一次。", MsgBoxStyle.Exclamation, "Message")
                Case Else
                    MsgBox("The amount in [Payment frequency] must be numeric. Please try again.", MsgBoxStyle.Exclamation, "Message")
            End Select
            RentalDays.Text = "1"
            RentalDays.Select()
        End If
    End Sub

    ''' <summary>
    ''' Returns to the previous form without saving.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        lastForm.BringToFront()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SaveMe()
    End Sub

    ''' <summary>
    ''' Only acts when the new state differs from the stored one in Tag, so sets that match Tag
    ''' (CleanMe, PutTextBox) skip the query.
    ''' </summary>
    Private Sub Discontinue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Discontinue.CheckedChanged
        If Discontinue.Checked <> Discontinue.Tag Then
            Dim CheckNameDSet As New DataSet
            DBadapter = New OleDbDataAdapter("select * from detail where ddiscontinue=" & CStr(Discontinue.Checked), DBconn)
            DBadapter.Fill(CheckNameDSet, "Trail")
            ' A row already has the requested value: warn and revert. Setting Checked back to Tag
            ' raises this event again, but then Checked equals Tag and nothing runs.
            If CheckNameDSet.Tables("Trail").Rows.Count > 0 Then
                Select Case VerCharStr
                    Case "T"c
                        MsgBox("在[試用版]您只能新增一個目前的房客及一個已終止的房客。", MsgBoxStyle.Information, "訊息")
                    Case "S"c
                        MsgBox("在[试用版]您只能新增一个目前的房客及一个已终止的房客。", MsgBoxStyle.Information, "信息")
                    Case Else
                        MsgBox("You can only add ONE current tenant and ONE discontinue tenant in [Trial Version].", MsgBoxStyle.Information, "Message")
                End Select
                Discontinue.Checked = Discontinue.Tag
            End If

            ' Disposes the temporary dataset; DBadapter keeps the last adapter created here.
            CheckNameDSet.Dispose()
        End If


    End Sub
End Class
