''' <summary>
''' Checks what Main shows without dialogs: the tree built at start, the list filled by a
''' double-click, the search, the status bar, and the About and Exit menu items.
''' </summary>
Public Class MainTests
    Inherits ProgramTest

    <Fact>
    Public Sub StartFillsTreeWithGeneralThenEachGroup()
        StartMain()
        ' dan's group Old has no GroupDetails row, so dan appears only under General.
        Assert.Equal("General(ann,bob,cat,dan) Friends(ann,cat) Work(bob)", Tree())
    End Sub

    <Fact>
    Public Sub DoubleClickOnGroupListsItsContactsAndGeneralListsAll()
        StartMain()
        ListGroup("Friends")
        ' Each list item is the identity, then " : Phno ", then the phone number.
        Assert.Equal("ann : Phno 5551001|cat : Phno 5553003", Listed())
        ListGroup("General")
        Assert.Equal("ann : Phno 5551001|bob : Phno 5552002|cat : Phno 5553003|dan : Phno 5554004", Listed())
    End Sub

    <Fact>
    Public Sub SearchMatchesTheChosenFieldAnywhere()
        StartMain()
        Dim search = Function(field As String, text As String)
                         Main.cmbSearch.Text = field
                         Main.txtSearch.Text = text
                         Main.cmdSearch.PerformClick()
                         Return Listed()
                     End Function
        Assert.Equal("ann : Phno 5551001|cat : Phno 5553003", search("Name", "Lee"))
        Assert.Equal("bob : Phno 5552002", search("Phone No", "200"))
        Assert.Equal("dan : Phno 5554004", search("Email ID", "home"))
        Main.cmbSearch.Text = "Name"
        Main.txtSearch.Text = "Stone"
        ' Enter in the search box runs the same search as the button.
        Raise(Main.txtSearch, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Assert.Equal("bob : Phno 5552002", Listed())
        ' A field that is none of the three runs no query and leaves the list empty.
        Assert.Equal("", search("Age", "Lee"))
    End Sub

    <Fact>
    Public Sub StatusBarShowsTheClockAndHints()
        StartMain()
        Dim waited = Stopwatch.StartNew()
        ' A timer fills the clock panel, so the test pumps messages for up to five seconds until
        ' the panel has text.
        Do While Main.Sbar.Panels(1).Text = "" AndAlso waited.ElapsedMilliseconds < 5000
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Assert.InRange(Date.Parse(Main.Sbar.Panels(1).Text), Date.Now.AddMinutes(-1), Date.Now)
        Raise(Main.lstData, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
        Assert.Equal("Dbl Click any Contact to see details", Main.Sbar.Panels(0).Text)
        Raise(Main.TreeView1, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
        Assert.Equal("Click on file to add or delete a contact or group", Main.Sbar.Panels(0).Text)
    End Sub

    <Fact>
    Public Sub AboutShowsItsMessageAndExitClosesTheWindow()
        StartMain()
        Answer(Click("OK"))
        Main.MenuItem15.PerformClick()
        Assert.Equal({"This Software is fully developed by Mr.John Doe"}, Shown)
        Main.MenuItem4.PerformClick()
        ' Exit closes the main window, which disposes it.
        Assert.True(Main.IsDisposed)
    End Sub
End Class
