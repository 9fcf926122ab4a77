<TestFixture>
Public Class FormsTests
    Inherits WindowFixture

    Protected Overrides Function NewWindow() As MainApplication
        MainApplication.messagePanels = Nothing
        Return New MainApplication()
    End Function

    ' Three notifications fill the three slots; the fourth closes the oldest, the other two move
    ' up one slot and the new one takes the last.
    <Test>
    Public Sub FourthNotificationClosesTheOldestAndMovesTheOthersUp()
        For Each m In {"one", "two", "three"}
            main.notifyUser(m, ToolTipIcon.Info)
        Next
        Dim one = MainApplication.messagePanels(0), two = MainApplication.messagePanels(1), three = MainApplication.messagePanels(2)
        Dim top0 = one.Top, top1 = two.Top

        main.notifyUser("four", ToolTipIcon.Warning)

        Assert.IsTrue(one.IsDisposed)
        Assert.IsFalse(main.Controls.Contains(one))
        Assert.AreSame(two, MainApplication.messagePanels(0))
        Assert.AreSame(three, MainApplication.messagePanels(1))
        Assert.AreEqual("four", MainApplication.messagePanels(2).Label1.Text)
        Assert.AreEqual(top0, two.Top)
        Assert.AreEqual(top1, three.Top)
        Assert.AreEqual(3, main.amountOfMessages)

        ' A fifth one again closes the oldest still shown.
        main.notifyUser("five", ToolTipIcon.Error)
        Assert.IsTrue(two.IsDisposed)
        Assert.AreSame(three, MainApplication.messagePanels(0))
        Assert.AreEqual("five", MainApplication.messagePanels(2).Label1.Text)
    End Sub

    <Test>
    Public Sub ExtraButtonRunsItsFunctionAndClosesThePanel()
        Dim ran As Integer = 0
        main.notifyUser("bookmark added", ToolTipIcon.Info, "Edit bookmarks", New Action(Sub() ran += 1))
        Dim panel = MainApplication.messagePanels(0)
        Click(panel.Button1)

        Assert.AreEqual(1, ran)
        Assert.IsTrue(panel.IsDisposed)
        Assert.AreEqual(0, main.amountOfMessages)
    End Sub

    ' Closing a panel by hand moves the ones below it up, and the next notification takes the
    ' freed last slot.
    <Test>
    Public Sub ClosingAPanelMovesTheLaterOnesUp()
        For Each m In {"one", "two", "three"}
            main.notifyUser(m, ToolTipIcon.Info)
        Next
        Dim one = MainApplication.messagePanels(0), two = MainApplication.messagePanels(1), three = MainApplication.messagePanels(2)
        Dim top0 = one.Top

        Click(one.Button2)
        main.notifyUser("four", ToolTipIcon.Info)

        Assert.IsTrue(one.IsDisposed)
        Assert.AreSame(two, MainApplication.messagePanels(0))
        Assert.AreEqual(top0, two.Top)
        Assert.AreSame(three, MainApplication.messagePanels(1))
        Assert.AreEqual("four", MainApplication.messagePanels(2).Label1.Text)
        Assert.IsFalse(three.IsDisposed)
    End Sub
End Class
