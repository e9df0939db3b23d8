Imports Mono.Data.Sqlite
Imports System.Threading

''' <summary>
''' Runs the program's screens for the tests on one thread with a message loop, as the program
''' does: the default form instances belong to the thread that made them. MDI is loaded once.
''' </summary>
Module Screens

    Private Loop_ As Control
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
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Loop_.Invoke(Sub() Application.ExitThread())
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
    ''' Runs Action while every message box or dialog that it opens is answered with Reply; the
    ''' message box texts are kept in Replies.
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
    ''' Empties the program's database and puts the screens back as they are after the start.
    ''' </summary>
    Sub NewData()
        Using Connection As New SqliteConnection("Data Source=" & Application.StartupPath & "/data3.mta")
            Connection.Open()
            Call New SqliteCommand("delete from History; delete from Detail", Connection).ExecuteNonQuery()
        End Using
        VerCharStr = "E"
    End Sub
End Module
