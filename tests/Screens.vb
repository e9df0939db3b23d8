Imports System.IO
Imports System.Threading
Imports Mono.Data.Sqlite

''' <summary>
''' Runs the program's screens for the tests on one thread with a message loop, as the program
''' does: the default form instances belong to the thread that made them. MDI is loaded once.
''' </summary>
Module Screens

    Private Loop_ As Control
    ''' <summary>
    ''' The texts of the message boxes that Answering answered.
    ''' </summary>
    Public Replies As New List(Of String)

    ''' <summary>
    ''' The program's default form instances, of the screens' thread.
    ''' </summary>
    ReadOnly Property Screen As Global.RentalInvoice.My.MyProject.MyForms
        Get
            Return Global.RentalInvoice.My.MyProject.Forms
        End Get
    End Property

    Sub OnScreen(ByVal Action As Action)
        If Loop_ Is Nothing Then
            Dim Ready As New ManualResetEvent(False)
            Dim Thread As New Thread(Sub()
                                         Loop_ = New Control
                                         Loop_.CreateControl()
                                         Ready.Set()
                                         Application.Run()
                                     End Sub)
            Thread.SetApartmentState(ApartmentState.STA)
            Thread.IsBackground = True
            Thread.Start()
            Ready.WaitOne()
            Loop_.Invoke(Sub() Screen.MDI.Show())
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub()
                                                                Loop_.BeginInvoke(New MethodInvoker(AddressOf Application.ExitThread))
                                                                Thread.Join(5000)
                                                            End Sub
        End If
        Dim Failure As Exception = Nothing
        Loop_.Invoke(Sub()
                         Try
                             Action()
                         Catch ex As Exception
                             Failure = ex
                         End Try
                     End Sub)
        If Failure IsNot Nothing Then Throw New Exception(Failure.Message, Failure)
    End Sub

    ''' <summary>
    ''' Runs Action while every message box or dialog that it opens is answered with Reply.
    ''' </summary>
    Sub Answering(ByVal Reply As DialogResult, ByVal Action As Action)
        Replies.Clear()
        Dim Timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler Timer.Tick, Sub()
                                   For Each Dialog As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If Dialog.Modal Then
                                           Dim Text = Dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                                           If Text IsNot Nothing Then Replies.Add(Text.GetValue(Dialog))
                                           Dialog.DialogResult = Reply
                                       End If
                                   Next
                               End Sub
        Timer.Start()
        Try
            Action()
        Finally
            Timer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Empties the program's database, and goes back to English and the receipt screen.
    ''' </summary>
    Sub NewData()
        Database("delete from History; delete from Detail")
        OnScreen(Sub()
                     VerCharStr = "E"
                     Screen.MDI.ToolStripButton1.PerformClick()
                 End Sub)
    End Sub

    Sub Database(ByVal Sql As String)
        Using Connection As New SqliteConnection("Data Source=" & Application.StartupPath & "/data3.mta")
            Connection.Open()
            Call New SqliteCommand(Sql, Connection).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Runs Action while the database refuses every new or changed row of Table, as it does when a
    ''' constraint fails.
    ''' </summary>
    Sub Refusing(ByVal Table As String, ByVal Action As Action)
        Database("create trigger RefuseNew before insert on " & Table & " begin select raise(abort, 'refused'); end; create trigger RefuseChange before update on " & Table & " begin select raise(abort, 'refused'); end")
        Try
            Action()
        Finally
            Database("drop trigger RefuseNew; drop trigger RefuseChange")
        End Try
    End Sub

    ''' <summary>
    ''' The addresses that the browser stand-in was handed since the last call.
    ''' </summary>
    Function BrowserAddresses() As String()
        Dim Log As String = Environment.GetEnvironmentVariable("BROWSER_LOG")
        For Wait As Integer = 1 To 50
            If File.Exists(Log) Then Exit For
            Thread.Sleep(100)
        Next
        Thread.Sleep(200)
        Dim Addresses As String() = File.ReadAllLines(Log)
        File.Delete(Log)
        Return Addresses
    End Function

    ''' <summary>
    ''' Adds a tenant as a user does: toolbar Tenants, Add tenant, the details, Save, Exit.
    ''' </summary>
    Sub AddTenant(ByVal Name As String, ByVal Rental As String, ByVal Base As Integer, ByVal Units As String, ByVal StartDate As Date, Optional ByVal Discontinued As Boolean = False)
        With Screen
            .MDI.ToolStripButton3.PerformClick()
            .tenants.TabControl1.SelectedIndex = 0
            .tenants.Button3.PerformClick()
            .TenantsData.TenantName.Text = Name
            .TenantsData.Telephone1.Text = "0400 000 001"
            .TenantsData.Rental.Text = Rental
            .TenantsData.WeekCombo.SelectedIndex = Base
            .TenantsData.RentalDays.Text = Units
            .TenantsData.StartDate.Value = StartDate
            .TenantsData.Discontinue.Checked = Discontinued
            Answering(DialogResult.OK, Sub() .TenantsData.Button2.PerformClick())
            .TenantsData.Button9.PerformClick()
        End With
    End Sub

    ''' <summary>
    ''' Starts a new receipt on the receipt screen for a purpose and, where given, the tenant at
    ''' that place of the tenant list.
    ''' </summary>
    Sub NewReceipt(ByVal Purpose As Integer, Optional ByVal Tenant As Integer = 0)
        With Screen.main
            Screen.MDI.ToolStripButton1.PerformClick()
            .PurposeCombo.SelectedIndex = -1
            .PurposeCombo.SelectedIndex = Purpose
            If Purpose < 3 Then .ReceivedFromCombo.SelectedIndex = Tenant Else .PayToCombo.SelectedIndex = Tenant
        End With
    End Sub

    ''' <summary>
    ''' Saves the receipt on the receipt screen, not printing it.
    ''' </summary>
    Sub SaveReceipt()
        Answering(DialogResult.No, Sub() Screen.main.Button2.PerformClick())
    End Sub

    ''' <summary>
    ''' The screen on top of MDI.
    ''' </summary>
    Function TopScreen() As Form
        Return Screen.MDI.MdiChildren.OrderBy(Function(Child) Child.Parent.Controls.GetChildIndex(Child)).First()
    End Function

    ''' <summary>
    ''' The rows of a grid of the tenants screen, as the texts of their cells.
    ''' </summary>
    Function Rows(ByVal Grid As DataGridView) As String()()
        Return Grid.Rows.Cast(Of DataGridViewRow).Select(Function(Row) Row.Cells.Cast(Of DataGridViewCell).Select(Function(Cell) CStr(Cell.Value)).ToArray()).ToArray()
    End Function
End Module
