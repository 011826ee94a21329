''' <summary>
''' Exercises Main's group commands: creating, modifying and deleting GroupDetails rows through the
''' GroupDetails dialog and confirmation boxes, each answered in advance with Answer. Assertions
''' compare Shown with the expected forms and check the table and the tree, including that General
''' can be neither modified nor deleted.
''' </summary>
Public Class GroupTests
    Inherits ProgramTest

    ''' <summary>
    ''' Types the name, derives the website from it in lower case, so "Club" gives club.test, and
    ''' presses Button1 to save.
    ''' </summary>
    Private Shared Function Fill(ByVal name As String) As Action(Of Form)
        Return Sub(f)
                   Dim dialog = CType(f, GroupDetails)
                   dialog.txtGrpName.Text = name
                   dialog.txtWebSite.Text = LCase(name) & ".test"
                   dialog.Button1.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub NewGroupSavesRowFromEachMenu()
        StartMain()
        Answer(Fill("Club"), Fill("Team"), Fill("Band"))
        Main.MenuItem3.PerformClick()
        Main.MenuItem6.PerformClick()
        Main.MenuItem7.PerformClick()
        Assert.Equal({"GroupDetails", "GroupDetails", "GroupDetails"}, Shown)
        ' Main is enabled again once each dialog closes. Fields the dialog was not given come back
        ' empty, and each new group is appended to the tree with no contacts.
        Assert.True(Main.Enabled)
        Assert.Equal({"Club||club.test||", "Team||team.test||", "Band||band.test||"}, Rows("select * from GroupDetails where Groupname not in ('Friends', 'Work')"))
        Assert.Equal("General(ann,bob,cat,dan) Friends(ann,cat) Work(bob) Club() Team() Band()", Tree())
    End Sub

    <Fact>
    Public Sub NewGroupNeedsName()
        StartMain()
        ' A name of one space is rejected like an empty one. After the message box the dialog is
        ' answered again, and Button2 leaves without adding a row.
        Answer(Fill(" "), Click("OK"), Sub(f) CType(f, GroupDetails).Button2.PerformClick())
        Main.MenuItem3.PerformClick()
        Assert.Equal({"GroupDetails", "Please Enter the Group Name.", "GroupDetails"}, Shown)
        Assert.True(Main.Enabled)
        Assert.Equal(2, Rows("select * from GroupDetails").Length)
    End Sub

    <Fact>
    Public Sub ModifyGroupOpensFilledAndUpdatesItUnderANewName()
        StartMain()
        Dim filled As New List(Of String)
        Dim record = Sub(f As Form)
                         Dim dialog = CType(f, GroupDetails)
                         filled.Add(String.Join("|", dialog.txtGrpName.Text, dialog.txtAddress.Text, dialog.txtWebSite.Text, dialog.txtPhno.Text, dialog.txtEmail.Text))
                     End Sub
        ' The first answer records Work's fields, changes the address and renames the group
        ' Office; the second records Friends and cancels.
        Answer(Sub(f)
                   record(f)
                   CType(f, GroupDetails).txtAddress.Text = "9 Bay Rd"
                   Fill("Office")(f)
               End Sub,
               Sub(f)
                   record(f)
                   CType(f, GroupDetails).Button2.PerformClick()
               End Sub)
        ' With a contact node selected, the modify command opens that contact's parent group.
        SelectNode("Work\bob")
        Main.MenuItem16.PerformClick()
        SelectNode("Friends")
        Main.MenuItem14.PerformClick()
        Assert.Equal({"Work|2 Oak St|work.test|5550002|w@work.test", "Friends|1 Elm St|friends.test|5550001|f@friends.test"}, filled)
        ' Work's row is replaced in place rather than added anew, keeping its phone and email,
        ' while the cancelled Friends row is unchanged.
        Assert.Equal({"Friends|1 Elm St|friends.test|5550001|f@friends.test", "Office|9 Bay Rd|office.test|5550002|w@work.test"}, Rows("select * from GroupDetails"))
    End Sub

    <Fact>
    Public Sub GeneralCanNotBeModifiedOrDeleted()
        StartMain()
        SelectNode("General\ann")
        Answer(Click("OK"), Click("OK"))
        Main.MenuItem16.PerformClick()
        Main.MenuItem13.PerformClick()
        Assert.Equal({"Can't Modify General Group", "Can't Delete General"}, Shown)
        Assert.Equal(2, Rows("select * from GroupDetails").Length)
    End Sub

    <Fact>
    Public Sub DeleteGroupFromEachMenuOnYesKeepsItsContactsUnderGeneral()
        Exec("insert into GroupDetails (Groupname) values (?)", "Club")
        StartMain()
        For Each item In {Main.MenuItem13, Main.MenuItem11, Main.TreeView1.ContextMenu.MenuItems(0)}
            ' Nodes(1) is the first group after General, so each delete menu removes the next
            ' group in turn: Friends, Work, then Club.
            SelectNode(Main.TreeView1.Nodes(1).Text)
            Answer(Click("Yes"), Click("OK"))
            item.PerformClick()
        Next
        Assert.Equal({"Do you want to really delete the Group of Friends", "Group Deleted Successfully", "Do you want to really delete the Group of Work", "Group Deleted Successfully", "Do you want to really delete the Group of Club", "Group Deleted Successfully"}, Shown)
        Assert.Empty(Rows("select * from GroupDetails"))
        ' The deleted groups' contacts stay listed under General.
        Assert.Equal("General(ann,bob,cat,dan)", Tree())
    End Sub

    <Fact>
    Public Sub DeleteGroupKeepsItOnNo()
        StartMain()
        ' With a contact node selected, the confirmation names that contact's group.
        SelectNode("Friends\cat")
        Answer(Click("No"))
        Main.MenuItem13.PerformClick()
        Assert.Equal({"Do you want to really delete the Group of Friends"}, Shown)
        Assert.Equal("General(ann,bob,cat,dan) Friends(ann,cat) Work(bob)", Tree())
        Assert.Equal(2, Rows("select * from GroupDetails").Length)
    End Sub
End Class
