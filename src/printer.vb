' Loads one payment-history record by receipt number, turns its amount into words in the current
' language, and draws it as a receipt, both as a small preview on Panel1 and as a printed page
' holding an original and a copy. Load fills the shared text fields (date, parties, purpose,
' period, amount, amount in words, notes). Panel1_Paint then sets the localized titles and splits
' the amount-in-words and notes into the PrintSum and PrintNotice line arrays. PrintPage redraws
' those same fields and arrays at a larger scale, so it reads titles and lines that only
' Panel1_Paint fills. Finishing a print job or pressing the exit button disposes the form, and its
' Disposed handler calls main.CleanForm.
Imports System.Drawing.Printing


Public Class printer
    ''' <summary>
    ''' Set by the caller before the form loads; it is the query key for the history table and is
    ''' printed after the number title.
    ''' </summary>
    Public RecNo As String  'R110009 record no.
    ''' <summary>
    ''' Holds the HisData and TenData tables that Load fills; only the first row of each is read.
    ''' </summary>
    Dim DBdataset As New DataSet   '資料集
    Dim drawFont As Font

    'for printing
    Dim PrintSum(3), PrintNotice() As String
    Dim DateStr, ReceivFrom, Payto, BeingFor, Period, TheSum, Notes As String
    Dim NumberStr, LabelName As String
    ''' <summary>
    ''' Index 0 is the original's heading and 9 the copy's heading; 1 to 8 are the field labels,
    ''' filled per language on every panel paint.
    ''' </summary>
    Dim PrintTitle(9) As String
    ''' <summary>
    ''' Index of the note line FindingNotesDetail is currently filling; it is reset to -1 before
    ''' each rewrap so the first call lands on 0.
    ''' </summary>
    Dim PrintNoticeIndex As Integer = 0

    ''' <summary>
    ''' Made an MDI child only in Load, Mono keeps the form's first, top-level window, and that
    ''' window fails on the next mouse move once the form is disposed; so it joins MDI here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.MdiParent = MDI
    End Sub

    ''' <summary>
    ''' Disposal, whether from the exit button or from the end of a print job, hands control back to
    ''' main.CleanForm.
    ''' </summary>
    Private Sub printer_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        main.CleanForm()

    End Sub

    Private Sub printer_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        With Me
            .BackgroundImage = New Bitmap(VersionPath + "AppBackSmallEmpty.jpg")
            .PictureBox1.Image = New Bitmap(VersionPath + "BannerWordPV.jpg")

            ' Only "T" and "S" replace the designer captions; any other value keeps the designer
            ' text.
            Select Case VerCharStr
                Case "T"
                    .PrintButn.Text = "開始列印"
                    .Button9.Text = "離開"
                    .Label22.Text = "<只適用於A4紙張大小>"
                Case "S"
                    .PrintButn.Text = "开始打印"
                    .Button9.Text = "离开"
                    .Label22.Text = "<只适用于A4纸张大小>"
            End Select
            .MdiParent = MDI
        End With

        ' The receipt number is passed as a positional OleDb parameter, with an empty string in
        ' place of a RecNo that is Nothing.
        Dim histAdapter As New OleDb.OleDbDataAdapter("select * from history where hreceivedno=?", DBconn)
        histAdapter.SelectCommand.Parameters.AddWithValue("?", If(RecNo, ""))
        histAdapter.Fill(DBdataset, "HisData")

        ' Only the first matching history row is used; with no match the Else branch below clears
        ' the sum and shows a message.
        If DBdataset.Tables("HisData").Rows.Count > 0 Then

            DateStr = FormatDateTime(DBdataset.Tables("HisData").Rows(0)("hpaymentdate"), DateFormat.ShortDate)
            BeingFor = DBdataset.Tables("HisData").Rows(0)("hpurpose")

            Dim Tenantstr As String = ""
            ' The fixed party name is used as whichever side of the payment is not the tenant.
            Dim CompanySTR As String = "Test"
            LabelName = "ALVERO RentalMate Property Management System          www.alvero.example"

            Dim tenantAdapter As New OleDb.OleDbDataAdapter("select * from detail where dtenantno=?", DBconn)
            tenantAdapter.SelectCommand.Parameters.AddWithValue("?", DBdataset.Tables("HisData").Rows(0)("dtenantno"))
            tenantAdapter.Fill(DBdataset, "TenData")

            ' A tenant number with no detail row still prints, with a placeholder name.
            If DBdataset.Tables("TenData").Rows.Count > 0 Then
                Tenantstr = DBdataset.Tables("TenData").Rows(0)("Dname")
            Else
                Tenantstr = "Tenant--"
            End If

            ' hpurpose is compared against integer cases, so a code of 0 to 2 is money received
            ' from the tenant and 3 to 5 is money paid to the tenant. Any other code leaves
            ' ReceivFrom and Payto as they were.
            Select Case BeingFor
                Case 0, 1, 2    'bond ,rent, others
                    ReceivFrom = Tenantstr
                    Payto = CompanySTR
                Case 3, 4, 5    'commission, maintenence, others
                    ReceivFrom = CompanySTR
                    Payto = Tenantstr

            End Select
            ' Only codes 0 and 3 carry a from~to period; for other codes Period keeps its earlier
            ' value.
            Select Case BeingFor
                Case 0, 3   'bond, commission
                    Period = FormatDateTime(DBdataset.Tables("HisData").Rows(0)("hfromdate"), DateFormat.ShortDate) & "~" & FormatDateTime(DBdataset.Tables("HisData").Rows(0)("htodate"), DateFormat.ShortDate)
            End Select

            ' A non-zero received amount wins; otherwise the paid amount is shown. The format
            ' always gives at least one integer digit and two decimals, e.g. 1234.5 becomes
            ' "1234.50".
            If DBdataset.Tables("HisData").Rows(0)("hreceive") <> 0 Then

                NumberStr = Format(DBdataset.Tables("HisData").Rows(0)("hreceive"), "######0.00")
            Else
                NumberStr = Format(DBdataset.Tables("HisData").Rows(0)("hpay"), "######0.00")
            End If
            Dim NumberParts As String()
            ' Splitting "1234.50" on the point gives "1234" for the whole part and "50" for the
            ' cents, which are worded separately below.
            NumberParts = NumberStr.Split(".")

            ' A zero whole part leaves TheSum empty, so the words start at the cents. For example
            ' "0.50" in English ends up as NumberToUpper(50) & " CENT(s) ONLY" with no dollar
            ' part.
            If CLng(NumberParts(0)) > 0 Then
                Select Case VerCharStr
                    Case "T"
                        TheSum = ChangeAmountToUpperT(NumberParts(0))
                    Case "S"
                        TheSum = ChangeAmountToUpperS(NumberParts(0))
                    Case Else
                        TheSum = ChangeAmountToUpperE(NumberParts(0))
                End Select
            Else
                TheSum = ""
            End If
            ' Cents are worded only when non-zero. CStr(CInt("05")) strips the leading zero, so
            ' the Chinese converters get "5". English "1234.50" becomes
            ' ChangeAmountToUpperE("1234") & " DOLLAR(s) AND " & NumberToUpper(50) & " CENT(s)
            ' ONLY".
            If CInt(NumberParts(1)) > 0 Then
                If TheSum <> "" Then
                    Select Case VerCharStr
                        Case "T"
                            TheSum += "元"
                        Case "S"
                            TheSum += "元"
                        Case Else
                            TheSum += " DOLLAR(s) AND "
                    End Select
                End If
                Select Case VerCharStr
                    Case "T"
                        TheSum = TheSum & ChangeAmountToUpperT(CStr(CInt(NumberParts(1)))) & "分整"
                    Case "S"
                        TheSum = TheSum & ChangeAmountToUpperS(CStr(CInt(NumberParts(1)))) & "分整"
                    Case Else
                        TheSum = TheSum & NumberToUpper(CInt(NumberParts(1))) & " CENT(s) ONLY"
                End Select
            Else
                ' With whole dollars and no cents, the "whole amount" suffix is added. When both
                ' parts are zero, TheSum stays empty.
                If TheSum <> "" Then

                    Select Case VerCharStr
                        Case "T"
                            TheSum += "元整"
                        Case "S"
                            TheSum += "元整"
                        Case Else
                            TheSum += " DOLLAR(s) ONLY "
                    End Select
                End If
            End If
            Notes = DBdataset.Tables("HisData").Rows(0)("hnotes")
        Else
            ' With no record found, every field but TheSum keeps its earlier value, so the preview
            ' shows labels with little or no data.
            TheSum = ""
            Select Case VerCharStr
                Case "T"
                    MsgBox("找不到此收據供列印。", MsgBoxStyle.Information, "訊息")
                Case "S"
                    MsgBox("找不到此收据供打印。", MsgBoxStyle.Information, "信息")
                Case Else
                    MsgBox("Can not find the receipt to print.", MsgBoxStyle.Information, "Message")
            End Select

        End If
    End Sub


    ''' <summary>
    ''' Draws the preview at about half the printed scale (a 320-wide frame against 640 on paper).
    ''' It also rebuilds the titles and the sum and note line arrays that PrintPage reuses.
    ''' </summary>
    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        Dim i, tlen, endlen As Integer
        Select Case VerCharStr
            Case "T"
                PrintTitle(0) = "收   據 - 正    本"
                PrintTitle(9) = "收   據 - 副    本"
                PrintTitle(1) = "編號#"
                PrintTitle(2) = "日期:"
                PrintTitle(3) = "收到:"
                PrintTitle(4) = "付給:"
                PrintTitle(5) = "目的:"
                PrintTitle(6) = "金額大寫:"
                PrintTitle(7) = "備註:"
                PrintTitle(8) = "簽名:"
            Case "S"
                PrintTitle(0) = "收   据 - 正    本"
                PrintTitle(9) = "收   据 - 副    本"
                PrintTitle(1) = "编号#"
                PrintTitle(2) = "日期:"
                PrintTitle(3) = "收到:"
                PrintTitle(4) = "付给:"
                PrintTitle(5) = "目的:"
                PrintTitle(6) = "金额大写:"
                PrintTitle(7) = "备注:"
                PrintTitle(8) = "签名:"
            Case Else
                PrintTitle(0) = "Receipt - Original"
                PrintTitle(9) = "Receipt - Copy"
                PrintTitle(1) = "No#"
                PrintTitle(2) = "Date:"
                PrintTitle(3) = "Receive From:"
                PrintTitle(4) = "Pay To:"
                PrintTitle(5) = "Being For:"
                PrintTitle(6) = "The sum of:"
                PrintTitle(7) = "Notes:"
                PrintTitle(8) = "Signature:"
        End Select


        ' Outer frame, header band and number box, with a dark footer band filled at the bottom
        ' where LabelName is written in white.
        e.Graphics.Clear(Color.White)
        e.Graphics.DrawRectangle(Pens.DarkGray, 30, 10, 320, 20)    'first row
        e.Graphics.DrawRectangle(Pens.DarkGray, 215, 35, 120, 15)    'first row
        e.Graphics.DrawRectangle(Pens.DarkGray, 30, 10, 320, 215)    'last row
        e.Graphics.FillRectangle(Brushes.DarkGray, 30, 210, 320, 15)
        drawFont = New Font("Verdana", 10, FontStyle.Bold)

        ' The preview uses small point sizes (10, 6, 4 and 5) so the layout fits the panel;
        ' PrintPage uses the same fonts at double those sizes.
        e.Graphics.DrawString(PrintTitle(0), drawFont, Brushes.Black, 123, 12)
        drawFont = New Font("Verdana", 6)
        e.Graphics.DrawString(PrintTitle(1) & RecNo, drawFont, Brushes.Black, 235, 38)

        drawFont = New Font("Arial", 6, FontStyle.Bold)
        e.Graphics.DrawString(PrintTitle(2), drawFont, Brushes.Black, 30, 38) '"日期:"
        e.Graphics.DrawString(PrintTitle(3), drawFont, Brushes.Black, 30, 50) '"Receive From:"
        e.Graphics.DrawString(PrintTitle(4), drawFont, Brushes.Black, 30, 62) '"Pay To:"
        e.Graphics.DrawString(PrintTitle(5), drawFont, Brushes.Black, 30, 75) '"Being For:"
        e.Graphics.DrawString(PrintTitle(6), drawFont, Brushes.Black, 30, 87) '"The sum of:"
        e.Graphics.DrawString(PrintTitle(7), drawFont, Brushes.Black, 30, 137) '"Notes:"
        e.Graphics.DrawString(PrintTitle(8), drawFont, Brushes.Black, 30, 187) '"Signature:"
        e.Graphics.DrawString("$", drawFont, Brushes.Black, 210, 187)


        drawFont = New Font("Arial", 4, FontStyle.Regular)
        e.Graphics.DrawString(LabelName, drawFont, Brushes.White, 70, 215)
        e.Graphics.DrawLine(Pens.Black, 30, 197, 30 + 20 * 7, 197)
        e.Graphics.DrawLine(Pens.Black, 210, 199, 210 + 110, 199)
        e.Graphics.DrawLine(Pens.Black, 210, 199, 210 + 110, 199)

        drawFont = New Font("Comic Sans MS", 5)
        e.Graphics.DrawString(DateStr, drawFont, Brushes.Black, 100, 38) '"Date:"
        e.Graphics.DrawString(ReceivFrom, drawFont, Brushes.Black, 100, 50) '"Receive From:"
        e.Graphics.DrawString(Payto, drawFont, Brushes.Black, 100, 62) '"Pay To:"
        ' The purpose code is converted to an integer and used as an index into main.PurposeCombo,
        ' so the shown text is the combo entry at that position.
        e.Graphics.DrawString(main.PurposeCombo.Items(CInt(BeingFor)), drawFont, Brushes.Black, 100, 75) '"Being For:"
        e.Graphics.DrawString(Period, drawFont, Brushes.Black, 220, 75) '"Being For:"

        e.Graphics.DrawString(NumberStr, drawFont, Brushes.Black, 220, 187)

        Select Case VerCharStr
            Case "S", "T"
                ' Chinese text is cut into fixed 20-character chunks. For 45 characters, endlen =
                ' 44 \ 20 = 2, giving chunks 0-19, 20-39 and 40-44 (tlen 5). An empty sum gives
                ' endlen 0 and one empty chunk.
                endlen = (TheSum.Length - 1) \ 20
                For i = 0 To endlen
                    tlen = TheSum.Length - (i * 20)
                    If tlen > 20 Then tlen = 20
                    PrintSum(i) = TheSum.Substring(i * 20, tlen)
                Next i
            Case Else
                Dim Words As String() = TheSum.Split(" ")
                Dim kLen As Integer
                PrintSum = New String(3) {}
                For i = 0 To Words.Length - 1
                    Words(i) += " "
                    kLen += Words(i).Length

                    Select Case kLen
                        Case Is <= 40
                            PrintSum(0) += Words(i)
                        Case Is <= 80
                            PrintSum(1) += Words(i)
                        Case Is <= 120
                            PrintSum(2) += Words(i)
                        Case Else
                            PrintSum(3) += Words(i)
                    End Select

                Next

        End Select


        ' The four sum lines sit about 12 to 13 pixels apart under the label.
        e.Graphics.DrawString(PrintSum(0), drawFont, Brushes.Black, 100, 87)
        e.Graphics.DrawString(PrintSum(1), drawFont, Brushes.Black, 100, 87 + 13)
        e.Graphics.DrawString(PrintSum(2), drawFont, Brushes.Black, 100, 87 + 25)
        e.Graphics.DrawString(PrintSum(3), drawFont, Brushes.Black, 100, 87 + 38)

        ' When Notes is empty PrintNotice is not rebuilt, so the drawing block below uses whatever
        ' it already holds.
        If (Notes) <> "" Then
            Select Case VerCharStr
                Case "S", "T"
                    ' Same 20-character chunking as the Chinese sum, but the array is sized to the
                    ' exact chunk count.
                    endlen = (Notes.Length - 1) \ 20
                    ReDim PrintNotice(endlen)
                    For i = 0 To endlen
                        tlen = Notes.Length - (i * 20)
                        If tlen > 20 Then tlen = 20
                        PrintNotice(i) = Notes.Substring(i * 20, tlen)
                    Next i
                Case Else


                    ' Each carriage-return paragraph starts a new note line. A line feed left at
                    ' the start of the next piece is removed by Trim when drawing.
                    Dim Lines As String() = Notes.Split(Chr(13))

                    PrintNoticeIndex = -1
                    ReDim PrintNotice(0)
                    For i = 0 To Lines.Length - 1
                        FindingNotesDetail(Lines(i).Split(" "))
                    Next

            End Select
        End If
        ' Fewer than four note lines, or a Nothing entry, raises an exception here. Lines already
        ' drawn stay and the rest are skipped silently.
        Try
            e.Graphics.DrawString(PrintNotice(0).Trim(), drawFont, Brushes.Black, 100, 137) '"Notes:"

            e.Graphics.DrawString(PrintNotice(1).Trim(), drawFont, Brushes.Black, 100, 137 + 13) '"Notes:"

            e.Graphics.DrawString(PrintNotice(2).Trim(), drawFont, Brushes.Black, 100, 137 + 25) '"Notes:"

            e.Graphics.DrawString(PrintNotice(3).Trim(), drawFont, Brushes.Black, 100, 137 + 38) '"Notes:"
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Wraps one paragraph's words into PrintNotice. It always opens a new line first, then appends
    ''' words while the current length plus the word's length is at most 60. For example, a
    ''' 55-character line plus a 6-letter word gives 61 and starts another line.
    ''' </summary>
    Private Sub FindingNotesDetail(ByVal NotesStr() As String)
        PrintNoticeIndex += 1
        ReDim Preserve PrintNotice(PrintNoticeIndex)

        For j As Integer = 0 To NotesStr.Length - 1

            ' ReDim Preserve leaves the new slot as Nothing, so it is set to "" before its Length
            ' is read.
            If PrintNotice(PrintNoticeIndex) Is Nothing Then PrintNotice(PrintNoticeIndex) = ""
            If (PrintNotice(PrintNoticeIndex).Length + NotesStr(j).Length) <= 60 Then
                PrintNotice(PrintNoticeIndex) += NotesStr(j) + " "
            Else
                PrintNoticeIndex += 1
                ReDim Preserve PrintNotice(PrintNoticeIndex)
                PrintNotice(PrintNoticeIndex) += NotesStr(j) + " "
            End If

        Next
    End Sub


    ''' <summary>
    ''' Print raises BeginPrint, PrintPage and EndPrint for the chosen printer. Any exception from
    ''' it is shown as a localized printer-not-ready message instead of propagating.
    ''' </summary>
    Private Sub PrintButn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButn.Click
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            Try
                PrintDocument1.Print()

            Catch ex As Exception
                Select Case VerCharStr
                    Case "T"
                        MsgBox("印表機未準備好或正在忙碌中!")
                    Case "S"
                        MsgBox("打印机未准备好或正在忙碌中!")
                    Case Else
                        MsgBox("Device is not ready or printer is busy!")

                End Select

            End Try

        End If

    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint

    End Sub

    ''' <summary>
    ''' Ending the print job closes the form, which in turn runs the Disposed handler.
    ''' </summary>
    Private Sub PrintDocument1_EndPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Prints one page holding two receipts at double the preview scale. The original is at the
    ''' top, and the copy repeats the same layout 600 units lower (28 to 628, 408 to 1008), with a
    ''' dashed cut line between them. It relies on PrintTitle, PrintSum and PrintNotice having been
    ''' filled by Panel1_Paint.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage

        e.Graphics.Clear(Color.White)
        e.Graphics.DrawRectangle(Pens.DarkGray, 60, 28, 640, 410)    'first row
        e.Graphics.FillRectangle(Brushes.DarkGray, 60, 408, 640, 30)
        drawFont = New Font("Verdana", 20, FontStyle.Bold)

        ' On a printer page the default units are hundredths of an inch, so the 640-wide frame is
        ' about 6.4 inches.
        e.Graphics.DrawString(PrintTitle(0), drawFont, Brushes.Black, 246, 30)
        drawFont = New Font("Verdana", 12)
        e.Graphics.DrawString(PrintTitle(1) & RecNo, drawFont, Brushes.Black, 470, 75)

        drawFont = New Font("Arial", 12, FontStyle.Bold)
        e.Graphics.DrawString(PrintTitle(2), drawFont, Brushes.Black, 60, 75) '"Date:"
        e.Graphics.DrawString(PrintTitle(3), drawFont, Brushes.Black, 60, 100) '"Receive From:"
        e.Graphics.DrawString(PrintTitle(4), drawFont, Brushes.Black, 60, 125) '"Pay To:"
        e.Graphics.DrawString(PrintTitle(5), drawFont, Brushes.Black, 60, 150) '"Being For:"
        e.Graphics.DrawString(PrintTitle(6), drawFont, Brushes.Black, 60, 175) '"The sum of:"
        e.Graphics.DrawString(PrintTitle(7), drawFont, Brushes.Black, 60, 275) '"Notes:"
        e.Graphics.DrawString(PrintTitle(8), drawFont, Brushes.Black, 60, 375) '"Signature:"
        e.Graphics.DrawString("$", drawFont, Brushes.Black, 420, 375)

        drawFont = New Font("Arial", 8, FontStyle.Regular)
        e.Graphics.DrawString(LabelName, drawFont, Brushes.White, 80, 418)
        e.Graphics.DrawLine(Pens.Black, 60, 395, 60 + 20 * 15, 395)
        e.Graphics.DrawLine(Pens.Black, 420, 399, 420 + 220, 399)
        e.Graphics.DrawLine(Pens.Black, 420, 399, 420 + 220, 399)

        drawFont = New Font("Comic Sans MS", 10)
        e.Graphics.DrawString(DateStr, drawFont, Brushes.Black, 200, 75) '"Date:"
        e.Graphics.DrawString(ReceivFrom, drawFont, Brushes.Black, 200, 100) '"Receive From:"
        e.Graphics.DrawString(Payto, drawFont, Brushes.Black, 200, 125) '"Pay To:"
        ' Same purpose lookup as the preview, so the combo must still hold an entry at that index
        ' when printing.
        e.Graphics.DrawString(main.PurposeCombo.Items(CInt(BeingFor)), drawFont, Brushes.Black, 200, 150) '"Being For:"
        e.Graphics.DrawString(Period, drawFont, Brushes.Black, 440, 150) '"Being For:"

        e.Graphics.DrawString(NumberStr, drawFont, Brushes.Black, 440, 375)
        ' The sum lines come from the wrapping done in Panel1_Paint, not recomputed here.
        e.Graphics.DrawString(PrintSum(0), drawFont, Brushes.Black, 200, 175)
        e.Graphics.DrawString(PrintSum(1), drawFont, Brushes.Black, 200, 200)
        e.Graphics.DrawString(PrintSum(2), drawFont, Brushes.Black, 200, 225)
        e.Graphics.DrawString(PrintSum(3), drawFont, Brushes.Black, 200, 250)


        ' As in the preview, missing note lines end this block early without stopping the rest of
        ' the page.
        Try
            e.Graphics.DrawString(PrintNotice(0).Trim(), drawFont, Brushes.Black, 200, 275) '"Notes:"

            e.Graphics.DrawString(PrintNotice(1).Trim(), drawFont, Brushes.Black, 200, 300) '"Notes:"

            e.Graphics.DrawString(PrintNotice(2).Trim(), drawFont, Brushes.Black, 200, 325) '"Notes:"

            e.Graphics.DrawString(PrintNotice(3).Trim(), drawFont, Brushes.Black, 200, 350) '"Notes:"
        Catch ex As Exception
        End Try


        'Original Tear line
        e.Graphics.DrawRectangle(Pens.DarkGray, 60, 628, 640, 40)
        e.Graphics.DrawRectangle(Pens.DarkGray, 460, 670, 180, 36)

        ' The copy's frame and footer band mirror the original's, offset by 600.
        e.Graphics.DrawRectangle(Pens.DarkGray, 60, 628, 640, 410)    'last row
        e.Graphics.FillRectangle(Brushes.DarkGray, 60, 1008, 640, 30)
        drawFont = New Font("Verdana", 20, FontStyle.Bold)

        e.Graphics.DrawString(PrintTitle(9), drawFont, Brushes.Black, 246, 630)

        drawFont = New Font("Verdana", 12)
        e.Graphics.DrawString(PrintTitle(1) & RecNo, drawFont, Brushes.Black, 470, 675)

        drawFont = New Font("Arial", 12, FontStyle.Bold)
        e.Graphics.DrawString(PrintTitle(2), drawFont, Brushes.Black, 60, 675) '"Date:"
        e.Graphics.DrawString(PrintTitle(3), drawFont, Brushes.Black, 60, 700) '"Receive From:"
        e.Graphics.DrawString(PrintTitle(4), drawFont, Brushes.Black, 60, 725) '"Pay To:"
        e.Graphics.DrawString(PrintTitle(5), drawFont, Brushes.Black, 60, 750) '"Being For:"
        e.Graphics.DrawString(PrintTitle(6), drawFont, Brushes.Black, 60, 775) '"The sum of:"
        e.Graphics.DrawString(PrintTitle(7), drawFont, Brushes.Black, 60, 875) '"Notes:"
        e.Graphics.DrawString(PrintTitle(8), drawFont, Brushes.Black, 60, 975) '"Signature:"
        e.Graphics.DrawString("$", drawFont, Brushes.Black, 420, 975)

        drawFont = New Font("Arial", 8, FontStyle.Regular)
        e.Graphics.DrawString(LabelName, drawFont, Brushes.White, 80, 1018)
        e.Graphics.DrawLine(Pens.Black, 60, 995, 60 + 20 * 15, 995)
        e.Graphics.DrawLine(Pens.Black, 420, 999, 420 + 220, 999)
        e.Graphics.DrawLine(Pens.Black, 420, 999, 420 + 220, 999)


        drawFont = New Font("Comic Sans MS", 10)
        e.Graphics.DrawString(DateStr, drawFont, Brushes.Black, 200, 675) '"Date:"
        e.Graphics.DrawString(ReceivFrom, drawFont, Brushes.Black, 200, 700) '"Receive From:"
        e.Graphics.DrawString(Payto, drawFont, Brushes.Black, 200, 725) '"Pay To:"
        e.Graphics.DrawString(main.PurposeCombo.Items(CInt(BeingFor)), drawFont, Brushes.Black, 200, 750) '"Being For:"
        e.Graphics.DrawString(Period, drawFont, Brushes.Black, 400, 750) '"Being For:"
        e.Graphics.DrawString(NumberStr, drawFont, Brushes.Black, 440, 975)
        e.Graphics.DrawString(PrintSum(0), drawFont, Brushes.Black, 200, 775)
        e.Graphics.DrawString(PrintSum(1), drawFont, Brushes.Black, 200, 800)
        e.Graphics.DrawString(PrintSum(2), drawFont, Brushes.Black, 200, 825)
        e.Graphics.DrawString(PrintSum(3), drawFont, Brushes.Black, 200, 850)
        ' Same tolerance for fewer than four note lines on the copy.
        Try
            e.Graphics.DrawString(PrintNotice(0).Trim(), drawFont, Brushes.Black, 200, 875) '"Notes:"
            e.Graphics.DrawString(PrintNotice(1).Trim(), drawFont, Brushes.Black, 200, 900) '"Notes:"
            e.Graphics.DrawString(PrintNotice(2).Trim(), drawFont, Brushes.Black, 200, 925) '"Notes:"
            e.Graphics.DrawString(PrintNotice(3).Trim(), drawFont, Brushes.Black, 200, 950) '"Notes:"

        Catch ex As Exception

        End Try

        ' The dashed line at 510 marks where to cut between original and copy, with an image at
        ' each end. The pen and both images are disposed once drawn, because they are created anew
        ' for each page.
        Dim dashPen As New Pen(Color.DarkGray, 2)
        dashPen.DashStyle = Drawing2D.DashStyle.Dash    '創建畫筆實例
        e.Graphics.DrawLine(dashPen, 16, 510, 16 + 728, 510)
        Dim img1, img2 As Bitmap
        img1 = New Bitmap(Application.StartupPath + "/cut.gif", True)
        img2 = New Bitmap(Application.StartupPath + "/cut2.gif", True)
        e.Graphics.DrawImage(img2, 0, 500, 16, 18)
        e.Graphics.DrawImage(img1, 744, 500, 16, 18)
        img1.Dispose()
        img2.Dispose()
        dashPen.Dispose()
    End Sub

    ''' <summary>
    ''' Closing without printing also ends in Dispose and so in main.CleanForm.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Me.Dispose()
    End Sub

End Class
