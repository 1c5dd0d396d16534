Imports BelveLix

''' <summary>
''' A refused texted code on a supervisor item, after another item was chosen, leaves nothing
''' payable on either payment screen; the right code then pays the supervisor bill.
''' </summary>
Public Class SupervisorCodeTests

    <Fact>
    Public Sub AWrongCodeLeavesNothingPayableAndTheRightOnePaysOnAccount2()
        OnUi(Sub()
                 Dim main As New FrmMainV2
                 main.Show()
                 ' Nothing answers on account 1's port: the item is paid only if it goes to account 2's reader.
                 SetAccount(main, 1, "127.0.0.1", "1", "Parsian")
                 SetAccount(main, 2, "127.0.0.1", Terminal, "Parsian")
                 Dim screen = Open(Of FrmBilling)(main, "BtnBilling")
                 SearchByCode(screen, "1", "2", "3", "4")
                 RefuseThenPay(screen, Item(screen, "طراحی معماری"), Item(screen, "نظارت معماری"))
             End Sub)
    End Sub

    <Fact>
    Public Sub AWrongCodeLeavesNothingPayableAndTheRightOnePaysOnTheFirstPaymentScreen()
        OnUi(Sub()
                 Dim main As New FrmMainV2
                 main.Show()
                 SetAccount(main, 1, "127.0.0.1", Terminal, "Parsian")
                 Dim screen = Open(Of FrmMain)(main, "BtnMain")
                 SearchByCode(screen, "1", "2", "3", "4")
                 RefuseThenPay(screen, Find(screen, "S_2_1"), Find(screen, "S_1_1"))
             End Sub)
    End Sub

    ''' <summary>Chooses an item, then the supervisor item with a wrong code (nothing payable after
    ''' it), then with the texted code, and pays.</summary>
    Private Shared Sub RefuseThenPay(ByVal screen As Form, ByVal chosenFirst As Control, ByVal btn As Control)
        Press(chosenFirst)
        Using d As New Dialogs
            d.AnswerCode(Function() "0000")
            Press(btn)
            Assert.Equal({"کد وارد شده مطابقت ندارد"}, d.Messages)
        End Using
        Assert.False(Find(screen, "SimpleButton5").Enabled)
        Assert.Equal("", CType(Find(screen, "UiSearchCodePlan1"), UISearchCodePlan).ChargeValue)
        Using d As New Dialogs
            d.AnswerCode(Function() TextedCode(btn.Tag))
            Press(btn)
        End Using
        Press(Find(screen, "SimpleButton5"))
        AssertRecorded(btn.Tag, Find(screen, "txtLog").Text, "6104337812345678")
        Assert.Contains("2500000ریال", Find(screen, "txtLog").Text)
    End Sub
End Class
