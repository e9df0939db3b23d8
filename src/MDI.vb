''' <summary>
''' Builds the main MDI window that hosts every other screen as a child and labels it for the
''' language in VerCharStr, where "T" and "S" select the two Chinese text sets and any other value
''' keeps the designer's English text. On load it quits if another process with the same name is
''' running. It then sets the menu captions and title, hooks the client area's Layout and
''' ControlRemoved events, and creates and configures each child screen in turn, showing main last.
''' The toolbar handlers bring a child to the front and record some of them in lastForm, with the
''' Layout hook raising Activated where reordering alone does not. The language menu items only save
''' a code for the next start, and a timer waits for a version file before offering an update.
''' </summary>
Public Class MDI
    ''' <summary>
    ''' Both stay at their initial text for any VerCharStr other than "T" or "S"; the load handler
    ''' puts RefNo in the title, and ShowAllForms shows both in the about screen.
    ''' </summary>
    Dim RefNo As String = "Trial Version"
    Dim ActCode As String = "Trial Version"

    Function PrevInstance() As Boolean
        ' GetProcessesByName includes this process, so UBound is 0 when it runs alone and 1 or
        ' more only when at least two processes share the name.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then Return True
        Return False
    End Function

    ''' <summary>
    ''' The order matters: the instance check comes first so a second copy builds no screens, and
    ''' the MdiClient handlers are attached before ShowAllForms adds the children they react to.
    ''' </summary>
    Private Sub MDI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Check if there is a previous instance running
        If PrevInstance() Then Application.Exit() : Exit Sub

        ' Only the two Chinese codes are handled here; any other value leaves the title and
        ' toolbar captions as the designer set them, and WeekName is not filled here for that
        ' case.
        Select Case VerCharStr
            Case "T"
                With Me
                    .Text = "ALVERO RentalMate 房租管理系統"
                    .ToolStripLabel1.Text = "收據"
                    .ToolStripLabel2.Text = "房客"
                    .ToolStripLabel3.Text = "設定"
                    .ToolStripLabel9.Text = "資料庫維謢"
                    .ToolStripLabel6.Text = "購買完整版"
                    .ToolStripLabel7.Text = "支緩"
                    .ToolStripLabel8.Text = "自動更新"
                    .ToolStripLabel5.Text = "關於"
                    .ToolStripLabel4.Text = "使用說明"
                End With
                ' ReDim with an upper bound of 6 gives seven entries, indexes 0 to 6, with
                ' Sunday's character at 0; both Chinese branches fill it the same way.
                ReDim WeekName(6)
                WeekName(0) = "日"
                WeekName(1) = "一"
                WeekName(2) = "二"
                WeekName(3) = "三"
                WeekName(4) = "四"
                WeekName(5) = "五"
                WeekName(6) = "六"
            Case "S"
                With Me
                    .Text = "ALVERO RentalMate 房租管理系统"
                    .ToolStripLabel1.Text = "收据"
                    .ToolStripLabel2.Text = "房客"
                    .ToolStripLabel3.Text = "设定"
                    .ToolStripLabel9.Text = "资料库维謢"
                    .ToolStripLabel6.Text = "购买完整版"
                    .ToolStripLabel7.Text = "支持"
                    .ToolStripLabel8.Text = "自动更新"
                    .ToolStripLabel5.Text = "关于"
                    .ToolStripLabel4.Text = "使用说明"
                End With
                ReDim WeekName(6)
                WeekName(0) = "日"
                WeekName(1) = "一"
                WeekName(2) = "二"
                WeekName(3) = "三"
                WeekName(4) = "四"
                WeekName(5) = "五"
                WeekName(6) = "六"
        End Select

        ' Kept apart from the caption switch above, this one only decides the trial text that the
        ' title suffix and the about screen show.
        Select Case VerCharStr
            Case "T"
                RefNo = "試用版"
                ActCode = "試用版"
            Case "S"
                RefNo = "试用版"
                ActCode = "试用版"
        End Select

        ' Must run after the language title is set above, or the suffix would be overwritten.
        ' English example: "ALVERO RentalMate Property Management System(Trial Version)", with no
        ' space before the bracket.
        Me.Text = Me.Text & "(" & RefNo & ")"

        ' First throws if the form has no MdiClient, which exists only when the form is an MDI
        ' container, as the MdiParent assignments in ShowAllForms also require.
        AddHandler Me.Controls.OfType(Of MdiClient)().First().Layout, AddressOf MdiClient_Layout
        AddHandler Me.Controls.OfType(Of MdiClient)().First().ControlRemoved, AddressOf MdiClient_ControlRemoved

        ShowAllForms()

    End Sub

    ''' <summary>
    ''' Holds the child that last got a raised Activated event, so repeated layout passes with the
    ''' same front child do not raise it again.
    ''' </summary>
    Dim TopChild As Form

    ''' <summary>
    ''' On Windows a child screen that BringToFront puts on top is activated, and the screens clear
    ''' or reload in their Activated handlers; Mono only reorders them. The client's layout follows
    ''' each reorder, so a new top child gets its Activated event here.
    ''' </summary>
    Private Sub MdiClient_Layout(ByVal sender As Object, ByVal e As LayoutEventArgs)
        ' A child's index in the client's Controls collection follows z-order, so index 0 is the
        ' front child; sender is late bound, so Controls is resolved at run time.
        If sender.Controls.Count > 0 AndAlso sender.Controls(0) IsNot TopChild Then
            TopChild = sender.Controls(0)
            ' OnActivated is a protected Form method, so it is reached through reflection with the
            ' NonPublic and Instance flags; calling it raises Activated on that child.
            GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(TopChild, {EventArgs.Empty})
        End If
    End Sub

    ''' <summary>
    ''' On Windows the child under a closed one comes back on top; Mono then activates another.
    ''' </summary>
    Private Sub MdiClient_ControlRemoved(ByVal sender As Object, ByVal e As ControlEventArgs)
        ' BeginInvoke posts the call to run after the removal in progress finishes, and
        ' BringToFront then reorders the new front child, which makes a layout pass and so reaches
        ' the Layout handler above.
        If sender.Controls.Count > 0 Then BeginInvoke(New MethodInvoker(AddressOf CType(sender.Controls(0), Form).BringToFront))
    End Sub

    ''' <summary>
    ''' Each child is configured, given this form as its MdiParent and shown; main is shown last and
    ''' becomes lastForm, so it is the child that is current when loading ends.
    ''' </summary>
    Private Sub ShowAllForms()

        With Aboutus
            ' Each background is loaded from a file named by VersionPath plus the image name. A
            ' missing file makes the Bitmap constructor throw, and the load stops there.
            .BackgroundImage = New Bitmap(VersionPath & "AppBackSmallAboutus.jpg")
            .Version.Text = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision
            .Label6.Text = RefNo
            .Label5.Text = ActCode
            ' ReadAllText throws if the agreement file is absent from the start-up folder, and
            ' loading stops like a missing image; the "/" separator is accepted as a path
            ' separator by .NET on Windows and Mono.
            .Others.Text = System.IO.File.ReadAllText(Application.StartupPath & "/LICENSE AGREEMENT.txt")
            Select Case VerCharStr
                Case "T"
                    ' The buy button is made visible only in the two Chinese branches; for any
                    ' other language it keeps its designer visibility.
                    .PrintButn.Visible = True
                    .PrintButn.Text = "馬上購買"
                    .Button9.Text = "離開"
                Case "S"
                    .PrintButn.Visible = True
                    .PrintButn.Text = "马上购买"
                    .Button9.Text = "离开"
            End Select
            .MdiParent = Me
            .Show()
        End With

        ' Only the background and the two button captions depend on the language here.
        With Advance
            .BackgroundImage = New Bitmap(VersionPath & "AppBackSmallReport.gif")
            Select Case VerCharStr
                Case "T"
                    .PrintButn.Text = "開始統計"
                    .Button9.Text = "離開"
                Case "S"
                    .PrintButn.Text = "开始统计"
                    .Button9.Text = "离开"
            End Select
            .MdiParent = Me
            .Show()
        End With

        ' In the Chinese branches the sex list is filled and the period list is rebuilt with three
        ' entries before index 0 is selected; the English branch keeps the designer's items and
        ' instead moves the input controls to fixed pixel positions.
        With TenantsData
            .BackgroundImage = New Bitmap(VersionPath & "AppBackSmallTenant.gif")
            Select Case VerCharStr
                Case "T"
                    .Discontinue.Text = "已終止"
                    .Button2.Text = "儲存"
                    .Button9.Text = "離開"
                    ' Unlike WeekCombo, SexCombo is not cleared first, so these two entries are
                    ' added after any items it already holds.
                    .SexCombo.Items.Add("男")
                    .SexCombo.Items.Add("女")
                    .SexCombo.SelectedIndex = 0
                    .WeekCombo.Items.Clear()
                    .WeekCombo.Items.Add("星期")
                    .WeekCombo.Items.Add("月")
                    .WeekCombo.Items.Add("天")
                    .WeekCombo.SelectedIndex = 0
                Case "S"
                    .Discontinue.Text = "已终止"
                    .Button2.Text = "储存"
                    .Button9.Text = "离开"
                    .SexCombo.Items.Add("男")
                    .SexCombo.Items.Add("女")
                    .SexCombo.SelectedIndex = 0
                    .WeekCombo.Items.Clear()
                    .WeekCombo.Items.Add("星期")
                    .WeekCombo.Items.Add("月")
                    .WeekCombo.Items.Add("天")
                    .WeekCombo.SelectedIndex = 0
                ' Left values are absolute pixel offsets inside the tenant form; changing the
                ' designer layout means updating these numbers too.
                Case Else
                    .TenantName.Left = 150
                    .Telephone1.Left = 150
                    .Discontinue.Left = 368
                    .Telephone2.Left = 150
                    .SexCombo.Left = 400
                    .StartDate.Left = 150
                    .LeftDate.Left = 150
                    .Rental.Left = 150
                    .WeekCombo.Left = 343
                    .RentalDays.Left = 250
                    .Label24.Left = 300
                    .Others.Left = 150
                    .Bond.Left = 150
                    .LastPaymentDate.Left = 150
                    .Button2.Left = 336
                    .Button9.Left = 409
            End Select
            .MdiParent = Me
            .Show()
        End With

        ' The trial notice is split across two labels: the Chinese branches put the whole text in
        ' Label4 and blank Label3, while the English branch puts "Trial" and "Version" on separate
        ' labels.
        With HowToUse
            .BackgroundImage = New Bitmap(VersionPath & "AppEmpty.jpg")
            .PictureBox1.Image = New Bitmap(VersionPath & "BannerWordHTU.jpg")
            Select Case VerCharStr
                Case "T"
                    .Label4.Text = "試用版"
                    .Label3.Text = ""
                    .Button2.Text = "線上說明"
                    ' TabPages is indexed by position, so these captions follow the designer's tab
                    ' order.
                    .TabControl1.TabPages(0).Text = "名詞解釋"
                    .TabControl1.TabPages(1).Text = "問答集"
                    .Label1.Text = "問題："
                    .Label2.Text = "解答："
                Case "S"
                    .Label4.Text = "试用版"
                    .Label3.Text = ""
                    .Button2.Text = "在线帮助"
                    .TabControl1.TabPages(0).Text = "名词解释"
                    .TabControl1.TabPages(1).Text = "问答集"
                    .Label1.Text = "问题："
                    .Label2.Text = "解答："
                Case Else
                    .Label4.Text = "Trial"
                    .Label3.Text = "Version"
            End Select
            .MdiParent = Me
            .Show()
        End With

        ' Setting gets no background image here, and its captions change only for the two Chinese
        ' codes.
        With Setting
            Select Case VerCharStr
                Case "T"
                    .PrintButn.Text = "儲存"
                    .Button9.Text = "離開"
                    .Label8.Text = "房東名稱 -"
                    .Label1.Text = "房東名稱將會出現在收據上的[收到]或[付給]欄."
                    .Label2.Text = "*此欄位不能空白."
                    .Label5.Text = "房東名稱:"
                    .Label9.Text = "公司名稱 -"
                    .Label4.Text = "公司名稱將會出現在收據的最下方."
                    .Label3.Text = "*此欄位空白者,將會以預設值取代."
                    .Label6.Text = "公司名稱:"
                Case "S"
                    .PrintButn.Text = "储存"
                    .Button9.Text = "离开"
                    .Label8.Text = "房东名称 -"
                    .Label1.Text = "房东名称将会出现在收据上的[收到]或[付给]栏."
                    .Label2.Text = "*此栏位不能空白."
                    .Label5.Text = "房东名称:"
                    .Label9.Text = "公司名称 -"
                    .Label4.Text = "公司名称将会出现在收据的最下方."
                    .Label3.Text = "*此栏位空白者,将会以预设值取代."
                    .Label6.Text = "公司名称:"
            End Select
            ' For other languages TextBox1 keeps whatever text the designer gave it.
            Select Case VerCharStr
                Case "T"
                    .TextBox1.Text = "試用版"
                Case "S"
                    .TextBox1.Text = "试用版"
            End Select
            .MdiParent = Me
            .Show()
        End With

        ' Follows the same two-label trial notice pattern as the help screen.
        With Maintain
            .BackgroundImage = New Bitmap(VersionPath & "AppMaintain.jpg")
            Select Case VerCharStr
                Case "T"
                    .Label5.Text = "試用版"
                    .Label1.Text = ""
                    .Button1.Text = "開始備份"
                Case "S"
                    .Label5.Text = "试用版"
                    .Label1.Text = ""
                    .Button1.Text = "开始备份"
                Case Else
                    .Label5.Text = "Trial"
                    .Label1.Text = "Version"
            End Select
            .MdiParent = Me
            .Show()
        End With

        ' Column headers are set by index, so they depend on the designer's column order; a grid
        ' with fewer columns than the highest index used would throw ArgumentOutOfRangeException.
        With tenants
            .BackgroundImage = New Bitmap(VersionPath & "AppEmpty.jpg")
            .PictureBox1.Image = New Bitmap(VersionPath & "BannerWordTN.jpg")
            Select Case VerCharStr
                Case "T"
                    .Label5.Text = "試用版"
                    .Label4.Text = ""
                    .TabControl1.TabPages(0).Text = "目前房客"
                    .Label7.Text = "目前房客一覽表"
                    .Label8.Text = "今天日期："
                    .Label2.Text = "雙擊滑鼠左鍵可編輯房客資料"
                    .DataGridView1.Columns(0).HeaderText = "姓名"
                    .DataGridView1.Columns(1).HeaderText = "前次付款-到"
                    .DataGridView1.Columns(2).HeaderText = "下次付款-起"
                    .DataGridView1.Columns(3).HeaderText = "下次付款-迄"
                    .DataGridView1.Columns(4).HeaderText = "電話1"
                    .DataGridView1.Columns(5).HeaderText = "電話2"
                    .Button3.Text = "新增房客"
                    .Button5.Text = "編輯房客"
                    .Button4.Text = "刪除房客"
                    .TabControl1.TabPages(1).Text = "已終止房客"
                    .Label1.Text = "已終止房客一覽表"
                    .Label3.Text = "雙擊滑鼠左鍵可編輯房客資料"
                    .DataGridView2.Columns(0).HeaderText = "姓名"
                    .DataGridView2.Columns(1).HeaderText = "離開日期"
                    .DataGridView2.Columns(2).HeaderText = "電話1"
                    .DataGridView2.Columns(3).HeaderText = "電話2"
                    .DataGridView2.Columns(4).HeaderText = "性別"
                    .Button1.Text = "新增房客"
                    .Button6.Text = "編輯房客"
                    .Button7.Text = "刪除房客"
                    .TabControl1.TabPages(2).Text = "歷史記錄"
                    .RadioButton1.Text = "目前房客"
                    .RadioButton2.Text = "已終止房客"
                    .Label28.Text = "房客"
                    .DataGridView3.Columns(0).HeaderText = "付款日期"
                    .DataGridView3.Columns(1).HeaderText = "收據編號"
                    .DataGridView3.Columns(2).HeaderText = "目的"
                    .DataGridView3.Columns(3).HeaderText = "收付款期間-起"
                    .DataGridView3.Columns(4).HeaderText = "收付款期間-迄"
                    ' Columns 5 and 6 are the income and expense columns, marked by (+) and (-) in
                    ' their headers.
                    .DataGridView3.Columns(5).HeaderText = "收入(+)$"
                    .DataGridView3.Columns(6).HeaderText = "支出(-)$"
                    .DataGridView3.Columns(7).HeaderText = "備註"
                    .Label15.Text = "租金總額:$"
                    .Label30.Text = "保留押金總額:$"
                    .Label31.Text = "其它總額:$"
                    .Button11.Text = "統計報告"
                    .Button10.Text = "列印收據"
                    .Button2.Text = "新增收據"
                    .Button8.Text = "編輯收據"
                    .Button9.Text = "刪除收據"
                Case "S"
                    .Label5.Text = "试用版"
                    .Label4.Text = ""
                    .TabControl1.TabPages(0).Text = "目前房客"
                    .Label7.Text = "目前房客一览表"
                    .Label8.Text = "今天日期："
                    .Label2.Text = "双击鼠标器左键可编辑房客资料"
                    .DataGridView1.Columns(0).HeaderText = "姓名"
                    .DataGridView1.Columns(1).HeaderText = "前次付款-到"
                    .DataGridView1.Columns(2).HeaderText = "下次付款-起"
                    .DataGridView1.Columns(3).HeaderText = "下次付款-迄"
                    .DataGridView1.Columns(4).HeaderText = "电话1"
                    .DataGridView1.Columns(5).HeaderText = "电话2"
                    .Button3.Text = "新增房客"
                    .Button5.Text = "编辑房客"
                    .Button4.Text = "删除房客"
                    .TabControl1.TabPages(1).Text = "已终止房客"
                    .Label1.Text = "已终止房客一览表"
                    .Label3.Text = "双击鼠标器左键可编辑房客资料"
                    .DataGridView2.Columns(0).HeaderText = "姓名"
                    .DataGridView2.Columns(1).HeaderText = "离开日期"
                    .DataGridView2.Columns(2).HeaderText = "电话1"
                    .DataGridView2.Columns(3).HeaderText = "电话2"
                    .DataGridView2.Columns(4).HeaderText = "性别"
                    .Button1.Text = "新增房客"
                    .Button6.Text = "编辑房客"
                    .Button7.Text = "删除房客"
                    .TabControl1.TabPages(2).Text = "历史记录"
                    .RadioButton1.Text = "目前房客"
                    .RadioButton2.Text = "已终止房客"
                    .Label28.Text = "房客"
                    .DataGridView3.Columns(0).HeaderText = "付款日期"
                    .DataGridView3.Columns(1).HeaderText = "收据编号"
                    .DataGridView3.Columns(2).HeaderText = "目的"
                    .DataGridView3.Columns(3).HeaderText = "收付款期间-起"
                    .DataGridView3.Columns(4).HeaderText = "收付款期间-迄"
                    .DataGridView3.Columns(5).HeaderText = "收入(+)$"
                    .DataGridView3.Columns(6).HeaderText = "支出(-)$"
                    .DataGridView3.Columns(7).HeaderText = "备注"
                    .Label15.Text = "租金总额:$"
                    .Label30.Text = "保留押金总额:$"
                    .Label31.Text = "其它总额:$"
                    .Button11.Text = "统计报告"
                    .Button10.Text = "打印收据"
                    .Button2.Text = "新增收据"
                    .Button8.Text = "编辑收据"
                    .Button9.Text = "删除收据"
                Case Else
                    .Label5.Text = "Trial"
                    .Label4.Text = "Version"
            End Select
            .MdiParent = Me
            .Show()
        End With

        ' In the Chinese branches the purpose list is rebuilt with six entries; the English branch
        ' keeps the designer items and moves the fields to fixed pixel positions.
        With main
            .BackgroundImage = New Bitmap(VersionPath & "AppReceipt.jpg")
            Select Case VerCharStr
                Case "T"
                    .Label1.Text = "試用版"
                    .Label2.Text = ""
                    .Button1.Text = "新增收據"
                    .Button2.Text = "儲存收據"
                    .Button3.Text = "列印收據"
                    .PurposeCombo.Items.Clear()
                    .PurposeCombo.Items.Add("收取房租")
                    .PurposeCombo.Items.Add("收取押金")
                    .PurposeCombo.Items.Add("收取其它")
                    .PurposeCombo.Items.Add("退還房租")
                    .PurposeCombo.Items.Add("退還押金")
                    .PurposeCombo.Items.Add("其它付款")
                Case "S"
                    .Label1.Text = "试用版"
                    .Label2.Text = ""
                    .Button1.Text = "新增收据"
                    .Button2.Text = "贮存收据"
                    .Button3.Text = "打印收据"
                    .PurposeCombo.Items.Clear()
                    .PurposeCombo.Items.Add("收取房租")
                    .PurposeCombo.Items.Add("收取押金")
                    .PurposeCombo.Items.Add("收取其它")
                    .PurposeCombo.Items.Add("退还房租")
                    .PurposeCombo.Items.Add("退还押金")
                    .PurposeCombo.Items.Add("其它付款")
                Case Else
                    .Label1.Text = "Trial"
                    .Label2.Text = "Version"
                    .PurposeCombo.Left = 169
                    .ReceivedFromCombo.Left = 169
                    .PayToCombo.Left = 169
                    .PurposeCombo.Left = 169
                    .DateTimefrom.Left = 169
                    .DateTimeto.Left = 380
                    .Amount.Left = 169
                    .TheSum.Left = 169
                    .Notes.Left = 169
                    .Button1.Left = 169
                    .DateTimePayment.Left = 615
                    .ReceivedNo.Left = 615
                    .LastPayDate.Left = 615
                    .Button2.Left = 642
                    .Button3.Left = 715
            End Select
            ' Applies to every language, so the purpose list must hold at least one item, or
            ' setting index 0 throws ArgumentOutOfRangeException.
            .PurposeCombo.SelectedIndex = 0
            .MdiParent = Me
            .Show()
        End With

        ' Records main as lastForm once it has been shown.
        lastForm = main

    End Sub

    ''' <summary>
    ''' Each toolbar action is bound to both its button and its text label, so either one triggers
    ''' it.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click, ToolStripLabel1.Click
        lastForm = main
        ' CleanForm runs before BringToFront, so the receipt screen is reset each time it is
        ' opened from the toolbar.
        main.CleanForm()
        main.BringToFront()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click, ToolStripLabel2.Click
        lastForm = tenants
        tenants.BringToFront()
    End Sub

    ''' <summary>
    ''' Setting and Aboutus are brought forward without changing lastForm, which keeps the value
    ''' from the last screen that set it.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click, ToolStripLabel3.Click
        Setting.BringToFront()
    End Sub

    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click, ToolStripLabel4.Click
        lastForm = HowToUse
        HowToUse.BringToFront()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click, ToolStripLabel5.Click
        Aboutus.BringToFront()
    End Sub

    ''' <summary>
    ''' One handler serves all nine toolbar labels; sender is late bound, so its Font is set on
    ''' whichever label raised the event.
    ''' </summary>
    Private Sub ToolStripLabel1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripLabel6.MouseEnter, ToolStripLabel1.MouseEnter, ToolStripLabel2.MouseEnter, ToolStripLabel3.MouseEnter, ToolStripLabel4.MouseEnter, ToolStripLabel5.MouseEnter, ToolStripLabel7.MouseEnter, ToolStripLabel8.MouseEnter, ToolStripLabel9.MouseEnter
        sender.Font = New Font("Verdana", 8, FontStyle.Bold)
        ' The cursor is set on the whole MDI form, not on the label, and the MouseLeave handler
        ' below puts it back.
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub ToolStripLabel1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripLabel6.MouseLeave, ToolStripLabel1.MouseLeave, ToolStripLabel2.MouseLeave, ToolStripLabel3.MouseLeave, ToolStripLabel4.MouseLeave, ToolStripLabel5.MouseLeave, ToolStripLabel7.MouseLeave, ToolStripLabel8.MouseLeave, ToolStripLabel9.MouseLeave
        ' Resets to the regular style at the same size, undoing the bold set on MouseEnter.
        sender.Font = New Font("Verdana", 8)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click, ToolStripLabel9.Click
        lastForm = Maintain
        Maintain.BringToFront()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click, ToolStripLabel6.Click
        ' Process.Start with a web address opens it in the default browser through the shell.
        Process.Start("http://www.software-vendor.example/rentalmate/HowToBuy.aspx")
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click, ToolStripLabel7.Click
        ' HttpStr supplies the base address and "Support.aspx" is appended to it.
        Process.Start(HttpStr & "Support.aspx")
    End Sub

    ''' <summary>
    ''' The update button only shows a notice, in the current language, that the trial does not
    ''' support this.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click, ToolStripLabel8.Click
        Select Case VerCharStr
            Case "T"
                MsgBox("很抱歉， [試用版]不支援此功能。", vbInformation, "訊息")
            Case "S"
                MsgBox("很抱歉， [试用版]不支持此功能。", vbInformation, "信息")
            Case Else
                MsgBox("Sorry, This function is not supported by [Trial version].", vbInformation, "Message")
        End Select
    End Sub

    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click
        ' The new code goes into VerCharStr before the message is chosen, so the switch below
        ' always takes the branch of the new language; screens already built keep their text.
        VerCharStr = "E"
        ' WriteAllText replaces the whole file each time, so it holds only the latest code.
        System.IO.File.WriteAllText(Application.StartupPath & "/L.txt", VerCharStr)

        Select Case VerCharStr
            Case "T"
                MsgBox("語言設定將會在您下次啟動程式時生效。", vbInformation, "訊息")
            Case "S"
                MsgBox("语言设定将会在您下次激活程序时生效。", vbInformation, "信息")
            Case Else
                MsgBox("RentalMate requires application to be re-started for language change to take affect.", vbInformation, "Message")
        End Select
    End Sub

    Private Sub ChineseTraditionalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChineseTraditionalToolStripMenuItem.Click
        ' Same sequence as the English item: store "T", save it, then show the restart message in
        ' Traditional Chinese.
        VerCharStr = "T"
        System.IO.File.WriteAllText(Application.StartupPath & "/L.txt", VerCharStr)

        Select Case VerCharStr
            Case "T"
                MsgBox("語言設定將會在您下次啟動程式時生效。", vbInformation, "訊息")
            Case "S"
                MsgBox("语言设定将会在您下次激活程序时生效。", vbInformation, "信息")
            Case Else
                MsgBox("RentalMate requires application to be re-started for language change to take affect.", vbInformation, "Message")
        End Select
    End Sub

    Private Sub ChineseSimplifiedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChineseSimplifiedToolStripMenuItem.Click
        ' Same sequence again for "S", so the restart message appears in Simplified Chinese.
        VerCharStr = "S"
        System.IO.File.WriteAllText(Application.StartupPath & "/L.txt", VerCharStr)

        Select Case VerCharStr
            Case "T"
                MsgBox("語言設定將會在您下次啟動程式時生效。", vbInformation, "訊息")
            Case "S"
                MsgBox("语言设定将会在您下次激活程序时生效。", vbInformation, "信息")
            Case Else
                MsgBox("RentalMate requires application to be re-started for language change to take affect.", vbInformation, "Message")
        End Select
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Until Ver.txt exists in the start-up folder each tick does nothing and the timer keeps
        ' running.
        If System.IO.File.Exists(Application.StartupPath & "/Ver.txt") Then
            ' Stopping first means a found file is handled on one tick only, so the update window
            ' or message appears once.
            Timer1.Stop()

            Dim currentVer, newVer As String

            currentVer = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision
            newVer = System.IO.File.ReadAllText(Application.StartupPath & "/Ver.txt")
            If currentVer <> newVer Then
                ' WebVer is assigned before Show, so the update form already has the new version
                ' when it opens.
                UpdateForm.WebVer = newVer
                UpdateForm.Show()
            Else
                MsgBox("No new updates are available.", vbInformation, "Message")
            End If

        End If
    End Sub

End Class
