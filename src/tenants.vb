Imports System.Data.OleDb

''' <summary>
''' Tenants screen: the current and the discontinued tenants, and the receipts of one tenant. Each
''' grid row keeps its DTenantNo in Tag; a receipt row is known by its receipt number.
''' </summary>
Public Class tenants

    ''' <summary>
    ''' Tenant numbers in the same order as the items of ComboBox1.
    ''' </summary>
    Dim ComboList As New List(Of Long)

    ''' <summary>
    ''' Activated runs each time the screen comes to the front, so the lists show what TenantsData
    ''' saved meanwhile.
    ''' </summary>
    Private Sub tenants_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        FillLists()
    End Sub

    Sub FillLists()
        Label6.Text = FormatDateTime(Today, DateFormat.ShortDate)
        Dim Data As New DataSet
        Dim DBadapter As New OleDbDataAdapter("select * from Detail order by DName", DBconn)
        DBadapter.Fill(Data, "TenantList")
        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()
        For Each Tenant As DataRow In Data.Tables("TenantList").Rows
            Dim Row As Integer
            If Tenant("DDiscontinue") Then
                ' A leave date equal to the start date means none was given (see TenantsData).
                Dim LeftDateStr As String = ""
                If Tenant("DLeftDate") <> Tenant("DStartDate") Then LeftDateStr = FormatDateTime(Tenant("DLeftDate"), DateFormat.ShortDate)
                Row = DataGridView2.Rows.Add(Tenant("DName"), LeftDateStr, Tenant("DTelephone1"), Tenant("DTelephone2"), TenantsData.SexCombo.Items(CInt(Tenant("DSex"))))
                DataGridView2.Rows(Row).Tag = Tenant("DTenantNo")
            Else
                Dim LastPay As New DataSet
                DBadapter = New OleDbDataAdapter("select * from History where HPurpose=0 and DTenantNo=? order by HToDate DESC", DBconn)
                DBadapter.SelectCommand.Parameters.AddWithValue("@DTenantNo", Tenant("DTenantNo"))
                DBadapter.Fill(LastPay, "LastPay")
                Dim LastPayStr As String = ""
                Dim NextFrom As Date = Tenant("DStartDate")
                If LastPay.Tables("LastPay").Rows.Count > 0 Then
                    LastPayStr = FormatDateTime(LastPay.Tables("LastPay").Rows(0)("HToDate"), DateFormat.ShortDate)
                    NextFrom = CDate(LastPay.Tables("LastPay").Rows(0)("HToDate")).AddDays(1)
                End If
                Row = DataGridView1.Rows.Add(Tenant("DName"), LastPayStr, FormatDateTime(NextFrom, DateFormat.ShortDate), FormatDateTime(PeriodEnd(NextFrom, Tenant("DBase"), Tenant("DDay")), DateFormat.ShortDate), Tenant("DTelephone1"), Tenant("DTelephone2"))
                DataGridView1.Rows(Row).Tag = Tenant("DTenantNo")
            End If
        Next
        FillTenantCombo()
    End Sub

    ''' <summary>
    ''' The last day of one period from its first day, as the receipt screen proposes it: DBase 0
    ''' counts Units weeks, 1 months and 2 days.
    ''' </summary>
    Function PeriodEnd(ByVal FromDate As Date, ByVal DBase As Integer, ByVal Units As Integer) As Date
        Select Case DBase
            Case 0
                Return FromDate.AddDays(7 * Units - 1)
            Case 1
                Return FromDate.AddMonths(Units).AddDays(-1)
            Case Else
                Return FromDate.AddDays(Units - 1)
        End Select
    End Function

    ''' <summary>
    ''' Lists the tenants of the chosen kind for the history tab, keeping the chosen tenant where it
    ''' is still listed.
    ''' </summary>
    Sub FillTenantCombo()
        Dim Chosen As Long = If(ComboBox1.SelectedIndex >= 0, ComboList(ComboBox1.SelectedIndex), 0)
        Dim Grid As DataGridView = If(RadioButton1.Checked, DataGridView1, DataGridView2)
        ComboList.Clear()
        ComboBox1.Items.Clear()
        For Each Row As DataGridViewRow In Grid.Rows
            ComboList.Add(Row.Tag)
            ComboBox1.Items.Add(Row.Cells(0).Value)
        Next
        If ComboList.Count > 0 Then
            ComboBox1.SelectedIndex = Math.Max(ComboList.IndexOf(Chosen), 0)
        Else
            FillHistory()
        End If
    End Sub

    ''' <summary>
    ''' The receipts of the chosen tenant, and the received less the paid amounts for rental
    ''' (purposes 0 and 3), bond kept (1 and 4) and others (2 and 5).
    ''' </summary>
    Sub FillHistory()
        DataGridView3.Rows.Clear()
        Dim Totals(2) As Double
        If ComboBox1.SelectedIndex >= 0 Then
            Dim Data As New DataSet
            Dim DBadapter As New OleDbDataAdapter("select * from History where DTenantNo=? order by HPaymentDate, HReceivedNo", DBconn)
            DBadapter.SelectCommand.Parameters.AddWithValue("@DTenantNo", ComboList(ComboBox1.SelectedIndex))
            DBadapter.Fill(Data, "History")
            For Each Receipt As DataRow In Data.Tables("History").Rows
                Dim Purpose As Integer = Receipt("HPurpose")
                Dim FromStr As String = ""
                Dim ToStr As String = ""
                If Purpose = 0 Or Purpose = 3 Then
                    FromStr = FormatDateTime(Receipt("HFromDate"), DateFormat.ShortDate)
                    ToStr = FormatDateTime(Receipt("HToDate"), DateFormat.ShortDate)
                End If
                DataGridView3.Rows.Add(FormatDateTime(Receipt("HPaymentDate"), DateFormat.ShortDate), Receipt("HReceivedNo"), main.PurposeCombo.Items(Purpose), FromStr, ToStr, Format(Receipt("HReceive"), "######0.00"), Format(Receipt("HPay"), "######0.00"), Receipt("HNotes"))
                Totals(Purpose Mod 3) += Receipt("HReceive") - Receipt("HPay")
            Next
        End If
        RentalTotal.Text = Format(Totals(0), "######0.00")
        BondTotal.Text = Format(Totals(1), "######0.00")
        OthersTotal.Text = Format(Totals(2), "######0.00")
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ComboBox1.SelectedIndex = -1
        FillTenantCombo()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        FillHistory()
    End Sub

    ''' <summary>
    ''' An empty upNo puts TenantsData in add mode; lastForm brings this screen back.
    ''' </summary>
    Private Sub AddTenant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click, Button1.Click
        lastForm = Me
        TenantsData.upNo = ""
        TenantsData.BringToFront()
    End Sub

    Private Sub EditTenant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click, Button6.Click, DataGridView1.CellDoubleClick, DataGridView2.CellDoubleClick
        Dim Grid As DataGridView = If(sender Is Button5 Or sender Is DataGridView1, DataGridView1, DataGridView2)
        If Grid.CurrentRow Is Nothing Then Exit Sub
        lastForm = Me
        TenantsData.upNo = CStr(Grid.CurrentRow.Tag)
        TenantsData.BringToFront()
    End Sub

    ''' <summary>
    ''' Deletes the tenant's Detail row only: the receipts stay, and print with a placeholder name.
    ''' </summary>
    Private Sub DeleteTenant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click, Button7.Click
        Dim Grid As DataGridView = If(sender Is Button4, DataGridView1, DataGridView2)
        If Grid.CurrentRow Is Nothing Then Exit Sub
        Dim TheASK As MsgBoxResult
        Select Case VerCharStr
            Case "T"
                TheASK = MsgBox("確定要刪除房客 " & Grid.CurrentRow.Cells(0).Value & " 嗎?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "訊息")
            Case "S"
                TheASK = MsgBox("确定要删除房客 " & Grid.CurrentRow.Cells(0).Value & " 吗?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "信息")
            Case Else
                TheASK = MsgBox("Are you sure you want to delete the tenant " & Grid.CurrentRow.Cells(0).Value & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Message")
        End Select
        If TheASK = MsgBoxResult.Yes Then
            Dim CMD As New OleDbCommand("delete from Detail where DTenantNo=?", DBconn)
            CMD.Parameters.AddWithValue("@DTenantNo", Grid.CurrentRow.Tag)
            DBconn.Open()
            CMD.ExecuteNonQuery()
            DBconn.Close()
            FillLists()
        End If
    End Sub

    Private Sub AddReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        lastForm = main
        main.UpNo = ""
        main.CleanForm()
        main.BringToFront()
    End Sub

    ''' <summary>
    ''' Brings the receipt screen forward first: its Activated handler clears the form, and the
    ''' receipt is filled in after that.
    ''' </summary>
    Private Sub EditReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        If DataGridView3.CurrentRow Is Nothing Then Exit Sub
        lastForm = main
        main.BringToFront()
        main.UpNo = DataGridView3.CurrentRow.Cells(1).Value
        main.UpName = ComboBox1.Text
        main.FillUpforUp()
    End Sub

    Private Sub PrintReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        If DataGridView3.CurrentRow Is Nothing Then Exit Sub
        printer.RecNo = DataGridView3.CurrentRow.Cells(1).Value
        printer.Show()
        printer.BringToFront()
    End Sub

    Private Sub DeleteReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If DataGridView3.CurrentRow Is Nothing Then Exit Sub
        Dim RecNo As String = DataGridView3.CurrentRow.Cells(1).Value
        Dim TheASK As MsgBoxResult
        Select Case VerCharStr
            Case "T"
                TheASK = MsgBox("確定要刪除收據 " & RecNo & " 嗎?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "訊息")
            Case "S"
                TheASK = MsgBox("确定要删除收据 " & RecNo & " 吗?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "信息")
            Case Else
                TheASK = MsgBox("Are you sure you want to delete the receipt " & RecNo & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Message")
        End Select
        If TheASK = MsgBoxResult.Yes Then
            Dim CMD As New OleDbCommand("delete from History where HReceivedNo=?", DBconn)
            CMD.Parameters.AddWithValue("@HReceivedNo", RecNo)
            DBconn.Open()
            CMD.ExecuteNonQuery()
            DBconn.Close()
            FillLists()
        End If
    End Sub

    Private Sub Report_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Advance.BringToFront()
    End Sub
End Class
