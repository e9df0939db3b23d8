''' <summary>
''' The toolbar's screens and pages: Settings, Maintain, How to use, About, Buy, Support, Update.
''' </summary>
Public Class ToolbarTests

    ''' <summary>
    ''' Settings save, Maintain's start button and the update button each show this same refusal.
    ''' </summary>
    Const Refusal As String = "Sorry, This function is not supported by [Trial version]."

    <Fact>
    Sub SettingsSaveIsRefusedAndTheNameGoesBack()
        NewData()
        OnScreen(Sub()
                     With Screen.Setting
                         Screen.MDI.ToolStripButton4.PerformClick()
                         .TextBox1.Text = "Mary Landlord"
                         ' PrintButn saves here. After the refusal the name field goes back to the
                         ' stored name, Test, so the typed name is dropped.
                         Answering(DialogResult.OK, Sub() .PrintButn.PerformClick())
                         Assert.Equal(Refusal, Replies.Single())
                         Assert.Equal("Test", .TextBox1.Text)
                     End With
                 End Sub)
    End Sub

    <Fact>
    Sub MaintainOptionsNameTheStartButtonWhichTheTrialRefuses()
        OnScreen(Sub()
                     With Screen.Maintain
                         ' Each radio button renames Button1; the doubled ampersand shows as a
                         ' single ampersand.
                         Screen.MDI.ToolStripButton8.PerformClick()
                         .RadioButton2.Checked = True
                         Assert.Equal("Start Restore", .Button1.Text)
                         .RadioButton3.Checked = True
                         Assert.Equal(" Start   C && R", .Button1.Text)
                         .RadioButton1.Checked = True
                         Assert.Equal("Start Backup", .Button1.Text)
                         ' The backup option is chosen, and its start is refused with one message
                         ' box.
                         Answering(DialogResult.OK, Sub() .Button1.PerformClick())
                         Assert.Equal(Refusal, Replies.Single())
                     End With
                 End Sub)
    End Sub

    <Fact>
    Sub HowToUseAnswersFromTheHelpDatabaseAndOpensOnlineHelp()
        OnScreen(Sub()
                     With Screen.HowToUse
                         Screen.MDI.HelpToolStripButton.PerformClick()
                         ' Choosing a list item fills TextBox2 from the help database. ComboBox1
                         ' holds seven questions, and index 4 is the fifth.
                         .ListBox1.SelectedItem = "Bond"
                         Assert.StartsWith("Money a tenant leaves as security.", .TextBox2.Text)
                         Assert.Equal(7, .ComboBox1.Items.Count)
                         .ComboBox1.SelectedIndex = 4
                         Assert.Equal("5. How can I print a receipt ?", .ComboBox1.Text)
                         Assert.StartsWith("Answer Yes when a saved receipt", .TextBox1.Text)
                         ' Button2 opens the online help page, which is checked after OnScreen
                         ' returns.
                         .Button2.PerformClick()
                     End With
                 End Sub)
        ' BrowserAddresses waits up to 50 times 100 ms for the log file, then 200 ms more, and
        ' reads and deletes it, so each test sees only its own addresses.
        Assert.Equal({"http://www.alvero.example/RentalMate/help.aspx"}, BrowserAddresses())
    End Sub

    <Fact>
    Sub AboutShowsVersionTrialAndLicenceAndOpensTheWebSite()
        OnScreen(Sub()
                     With Screen.Aboutus
                         Screen.MDI.ToolStripButton2.PerformClick()
                         ' The version is the starting program's: the test runner's here.
                         Assert.Matches("^\d+\.\d+\.\d+\.\d+$", .Version.Text)
                         Assert.Equal("Trial Version", .Label6.Text)
                         Assert.Equal("Trial Version", .Label5.Text)
                         Assert.StartsWith("LICENSE AGREEMENT", .Others.Text)
                         ' Button1 opens the web site, which is checked once OnScreen has
                         ' returned.
                         .Button1.PerformClick()
                     End With
                 End Sub)
        Assert.Equal({"http://www.rentalvendor.example"}, BrowserAddresses())
    End Sub

    <Fact>
    Sub BuyAndSupportOpenTheirPagesAndUpdateIsRefused()
        OnScreen(Sub()
                     ' The two pages are opened in order, and one BrowserAddresses call must
                     ' return both of them in that order.
                     Screen.MDI.ToolStripButton5.PerformClick()
                     Screen.MDI.ToolStripButton6.PerformClick()
                 End Sub)
        Assert.Equal({"http://www.software-vendor.example/rentalmate/HowToBuy.aspx", "http://www.alvero.example/RentalMate/Support.aspx"}, BrowserAddresses())
        ' The update button only refuses, so no address is logged.
        OnScreen(Sub() Answering(DialogResult.OK, Sub() Screen.MDI.ToolStripButton7.PerformClick()))
        Assert.Equal(Refusal, Replies.Single())
    End Sub
End Class
