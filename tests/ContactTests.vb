''' <summary>
''' Drives Main's contact commands against the four seeded contacts. Each test queues answers with
''' Answer before it clicks a menu item or raises a list event, because the modal form that opens
''' blocks until the base class's timer answers it. The assertions then read Shown for the order of
''' forms, Rows for what reached the Address table and Tree for the rebuilt tree.
''' </summary>
Public Class ContactTests
    Inherits ProgramTest

    Private Shared Function Fill(ByVal id As String, ByVal name As String, ByVal button As String) As Action(Of Form)
        Return Sub(f)
                   Dim dialog = CType(f, NewUser)
                   dialog.txtIdentity.Text = id
                   dialog.txtName.Text = name
                   dialog.txtContact.Text = "5556006"
                   dialog.txtBusEmail.Text = id & "@biz.test"
                   If button = "OK" Then dialog.Button1.PerformClick() Else dialog.Button2.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub NewContactSavesRowInTheSelectedGroup()
        StartMain()
        ' With a contact node selected, the new contact is still filed under that contact's group,
        ' here Work, as the saved Groupname shows.
        SelectNode("Work\bob")
        Answer(Fill("eve", "Eve Park", "OK"))
        Main.MenuItem2.PerformClick()
        SelectNode("Friends")
        Answer(Fill("fay", "Fay Wu", "OK"))
        Main.MenuItem5.PerformClick()
        Assert.Equal({"NewContact", "NewContact"}, Shown)
        Assert.Equal({"eve|Eve Park|5556006|eve@biz.test|Work", "fay|Fay Wu|5556006|fay@biz.test|Friends"}, Rows("select Idname, Name, ContactNo, BusEmail, Groupname from Address where Idname in ('eve', 'fay')"))
        Assert.Equal("General(ann,bob,cat,dan,eve,fay) Friends(ann,cat,fay) Work(bob,eve)", Tree())
    End Sub

    <Fact>
    Public Sub NewContactNeedsNameThenIdentity()
        StartMain()
        ' Once a message box is dismissed, the NewContact dialog is on top again, so it is
        ' recorded again and takes the next queued answer. An empty name is reported even when the
        ' identity is filled.
        Answer(Fill("eve", "", "OK"), Click("OK"), Fill("", "Eve Park", "OK"), Click("OK"), Fill("eve", "Eve Park", "Cancel"))
        Main.MenuItem2.PerformClick()
        Assert.Equal({"NewContact", "Please Enter the Name.", "NewContact", "Please Enter the Identity Name of the Person", "NewContact"}, Shown)
        Assert.Equal(4, Rows("select * from Address").Length)
    End Sub

    <Fact>
    Public Sub EditContactOpensFilledAndSavesChanges()
        StartMain()
        ListGroup("Friends")
        Dim filled As String = Nothing
        Answer(Sub(f)
                   Dim dialog = CType(f, NewUser)
                   ' The identity arrives disabled, so editing keeps the same Idname, and the date
                   ' of birth comes back as stored.
                   filled = String.Join("|", dialog.txtIdentity.Text, dialog.txtIdentity.Enabled, dialog.txtName.Text, dialog.txtContact.Text, dialog.txtDob.Text, dialog.txtEmailID.Text)
                   dialog.txtName.Text = "Ann Gray"
                   dialog.txtBusName.Text = "Gray Ltd"
                   dialog.Button1.PerformClick()
               End Sub)
        Main.lstData.SelectedIndex = 0
        Raise(Main.lstData, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal("ann|False|Ann Lee|5551001|1990-01-01|ann@mail.test", filled)
        Assert.Equal({"ann|Ann Gray|5551001|ann@mail.test|Gray Ltd|Friends"}, Rows("select Idname, Name, ContactNo, Email, BusName, Groupname from Address where Idname = 'ann'"))
        ' A contact that is not the table's first row and has no date of birth opens filled too.
        Exec("insert into Address (Idname, Name, ContactNo, Groupname) values (?,?,?,?)", "eve", "Eve Park", "5555005", "Friends")
        ListGroup("Friends")
        Answer(Sub(f)
                   Dim dialog = CType(f, NewUser)
                   filled = String.Join("|", dialog.txtIdentity.Text, dialog.txtName.Text, dialog.txtContact.Text, dialog.txtDob.Text)
                   dialog.txtContact.Text = "5555006"
                   dialog.Button1.PerformClick()
               End Sub)
        ' Friends now lists ann, cat and eve in that order, so index 2 is the inserted row.
        Main.lstData.SelectedIndex = 2
        Raise(Main.lstData, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal("eve|Eve Park|5555005|", filled)
        Assert.Equal({"ann|Ann Gray|5551001", "eve|Eve Park|5555006"}, Rows("select Idname, Name, ContactNo from Address where Idname in ('ann', 'eve')"))
    End Sub

    <Fact>
    Public Sub EnterOpensTheSelectedContactOnly()
        StartMain()
        ListGroup("General")
        ' With no list item selected, Enter opens nothing and no form is recorded.
        Raise(Main.lstData, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Assert.Empty(Shown)
        Dim opened As String = Nothing
        Answer(Sub(f)
                   opened = CType(f, NewUser).txtIdentity.Text
                   f.Close()
               End Sub)
        Main.lstData.SelectedIndex = 1
        Raise(Main.lstData, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Assert.Equal("bob", opened)
    End Sub

    <Fact>
    Public Sub DeleteContactOnYes()
        StartMain()
        ListGroup("General")
        Main.lstData.SelectedIndex = 0
        ' The confirmation names the selected identity, and Yes deletes the row before a second
        ' box reports success.
        Answer(Click("Yes"), Click("OK"))
        Main.MenuItem12.PerformClick()
        Assert.Equal({"Do you want to really delete the contact of ann", "Contact Deleted Successfully"}, Shown)
        Assert.Equal({"bob", "cat", "dan"}, Rows("select Idname from Address"))
        Assert.Equal("General(bob,cat,dan) Friends(cat) Work(bob)", Tree())
    End Sub

    <Fact>
    Public Sub DeleteContactKeepsRowOnNoOrWithNoSelection()
        StartMain()
        ListGroup("General")
        ' The first click has no selection and gets only a prompt. The second, on cat, is answered
        ' No, so all four rows stay.
        Answer(Click("OK"), Click("No"))
        Main.MenuItem12.PerformClick()
        Main.lstData.SelectedIndex = 2
        Main.MenuItem12.PerformClick()
        Assert.Equal({"Please Select the Contact", "Do you want to really delete the contact of cat"}, Shown)
        Assert.Equal(4, Rows("select * from Address").Length)
    End Sub
End Class
