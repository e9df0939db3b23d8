Imports System.IO

Public Class StartTests

    <Fact>
    Sub StartShowsEveryScreenWithTheReceiptOnTop()
        ' NewData ends by clicking the first toolbar button, which brings the receipt screen
        ' forward, so main should be the frontmost child when TopScreen runs below.
        NewData()
        OnScreen(Sub()
                     With Screen
                         Assert.Equal("ALVERO RentalMate Property Management System(Trial Version)", .MDI.Text)
                         ' These are the same default instances that the other tests drive, and
                         ' each one must already be an MDI child of MDI.
                         For Each Child As Form In {.Aboutus, .Advance, .TenantsData, .HowToUse, .Setting, .Maintain, .tenants, .main}
                             Assert.Same(.MDI, Child.MdiParent)
                         Next
                         ' TopScreen sorts the children by their index in the parent's Controls
                         ' collection, where index 0 is the front, so main has to sit at the
                         ' front.
                         Assert.Same(.main, TopScreen())
                     End With
                 End Sub)
    End Sub

    ''' <summary>
    ''' A new application domain runs the program's module anew, as the next start does.
    ''' </summary>
    Public Class NextStart
        Inherits MarshalByRefObject

        ''' <summary>
        ''' This runs inside the new domain, so it reads that domain's own copy of VerCharStr, which
        ''' is set by that domain's fresh start, not the value changed here.
        ''' </summary>
        Function Language() As Char
            Return VerCharStr
        End Function
    End Class

    <Fact>
    Sub LanguageMenuWritesTheLetterThatTheNextStartReads()
        Dim LetterFile As String = Path.Combine(Application.StartupPath, "L.txt")
        Try
            ' The menu click shows exactly one message box; Answering clicks OK and keeps its text
            ' for Replies.Single.
            OnScreen(Sub() Answering(DialogResult.OK, Sub() Screen.MDI.ChineseSimplifiedToolStripMenuItem.PerformClick()))
            Assert.Equal("语言设定将会在您下次激活程序时生效。", Replies.Single())
            Assert.Equal("S", File.ReadAllText(LetterFile))
            ' The new domain reuses this domain's setup, so it loads the program from the same
            ' start-up folder and reads the same L.txt.
            Dim Domain As AppDomain = AppDomain.CreateDomain("next start", Nothing, AppDomain.CurrentDomain.SetupInformation)
            ' NextStart inherits MarshalByRefObject, so Start is a proxy and Language runs in the
            ' other domain.
            Dim Start As NextStart = Domain.CreateInstanceAndUnwrap(GetType(NextStart).Assembly.FullName, GetType(NextStart).FullName)
            Assert.Equal("S"c, Start.Language())
            AppDomain.Unload(Domain)
        Finally
            ' Writing E back makes later starts English, and NewData also sets VerCharStr back to
            ' E in this domain.
            File.WriteAllText(LetterFile, "E")
            NewData()
        End Try
    End Sub
End Class
