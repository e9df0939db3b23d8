Public Class StartTests

    <Fact>
    Sub StartShowsEveryScreenWithTheReceiptOnTop()
        OnScreen(Sub()
                     With Screen
                         Assert.EndsWith("(Trial Version)", .MDI.Text)
                         For Each Child As Form In {.Aboutus, .Advance, .TenantsData, .HowToUse, .Setting, .Maintain, .tenants, .main}
                             Assert.Same(.MDI, Child.MdiParent)
                         Next
                         Assert.Same(.main, .MDI.MdiChildren.OrderBy(Function(F) F.Parent.Controls.GetChildIndex(F)).First())
                     End With
                 End Sub)
    End Sub
End Class
