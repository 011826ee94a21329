' Runs the main window of an address book kept in an OLE DB database reached through the shared
' connection con. The window has a tree of groups, each with its contacts, a list of contacts with
' phone numbers, a search box, and menu commands to add, edit and delete contacts and groups.
' Main_Load is the refresh routine: it reopens con and rebuilds the tree, and each add, edit or
' delete handler calls it once its dialog closes or its command succeeds. Dialogs NewUser and
' GroupDetails are opened modally after Mode, and for some commands Group, have been set. List
' entries read "idname : Phno number", and the handlers that act on a contact recover the idname
' as the text before the first colon.
Imports System.Data.OleDb
Imports System.Timers
Public Class Main

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Entry point. Windows Forms needs a single-threaded apartment, and Application.Run shows the
    ''' form and runs its message loop until that form is closed or disposed.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Main)
    End Sub

    ''' <summary>
    ''' Loop counters shared by Main_Load and TreeView1_DoubleClick; Main_Load also uses i after its
    ''' first loop as a node index.
    ''' </summary>
    Dim i As Short
    Dim j As Short

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim da As New OleDb.OleDbDataAdapter("select * from Address", con)
        Dim ds As New DataSet
        ' Closing and reopening con leaves it open when the load ends, which the handlers that
        ' call ExecuteReader or ExecuteNonQuery on it need.
        con.Close()
        ds.Clear()
        lstData.Items.Clear()
        con.Open()
        TreeView1.Nodes.Clear()
        ' Tables(0) holds every contact and Tables(1) the distinct group names; the unnamed Fill
        ' below creates Tables(2) on its first pass and reuses it afterwards.
        da.Fill(ds, "Address")
        da = New OleDb.OleDbDataAdapter("select distinct Groupname from GroupDetails", con)
        da.Fill(ds, "GroupDetails")
        For i = 0 To ds.Tables(1).Rows.Count - 1
            TreeView1.Nodes.Add(ds.Tables(1).Rows(i).Item(0).ToString)
            da = New OleDb.OleDbDataAdapter("select idname from Address where groupname=?", con)
            da.SelectCommand.Parameters.AddWithValue("?", Trim(ds.Tables(1).Rows(i).Item(0).ToString))
            da.Fill(ds)
            For j = 0 To ds.Tables(2).Rows.Count - 1
                TreeView1.Nodes(i).Nodes.Add(ds.Tables(2).Rows(j).Item(0))
            Next
            ' Tables(2) is emptied so the next group's contacts are not added on top of this
            ' group's.
            ds.Tables(2).Clear()
        Next
        ' After the loop, i equals the group count, which is the index of the node added here. For
        ' example, with 3 groups i is 3, so node 3 is cloned, removed and reinserted at 0, putting
        ' General first. With no groups i stays 0.
        TreeView1.Nodes.Add("General")
        Dim tnode As TreeNode
        tnode = TreeView1.Nodes(i).Clone()
        TreeView1.Nodes.RemoveAt(i)
        TreeView1.Nodes.Insert(0, tnode)
        ' General lists every contact, whatever its group.
        For i = 0 To ds.Tables(0).Rows.Count - 1
            TreeView1.Nodes(0).Nodes.Add(ds.Tables(0).Rows(i).Item(0).ToString)
        Next

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim newform As New NewUser
        Mode = "Insert"
        On Error Resume Next
        ' Element 0 of FullPath is the top-level group name, even when a contact node is selected.
        ' If nothing is selected, On Error Resume Next skips this assignment and the dialog still
        ' opens, with no group.
        Group = ""
        Group = Split(TreeView1.SelectedNode.FullPath, "\").GetValue(0)
        newform.ShowDialog()
        Main_Load(sender, e)
    End Sub

    ''' <summary>
    ''' Lists the contacts of the double-clicked group, or every contact for General.
    ''' </summary>
    Private Sub TreeView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeView1.DoubleClick
        Dim da As New OleDb.OleDbDataAdapter("select * from Address", con)
        Dim ds As New DataSet
        Dim groupname As String
        ds.Clear()
        da.Fill(ds, "Address")

        ' TreeNode.ToString gives "TreeNode: " followed by the node text, so the text after the
        ' first colon, trimmed, is the node text. For example, "TreeNode: Friends" gives
        ' "Friends". A double-clicked contact node is queried the same way, as a group name.
        groupname = Mid(TreeView1.SelectedNode.ToString, InStr(TreeView1.SelectedNode.ToString, ":", CompareMethod.Text) + 1)
        da = New OleDb.OleDbDataAdapter("select * from Address where groupname=?", con)
        da.SelectCommand.Parameters.AddWithValue("?", Trim(groupname))

        Dim ds1 As New DataSet
        da.Fill(ds1)

        i = 0
        lstData.Items.Clear()
        For i = 0 To ds1.Tables(0).Rows.Count - 1
            ' Column 0 is the idname and column 3 the number shown after "Phno". MenuItem12 and
            ' lstData_DoubleClick split this text on ":" to recover the idname.
            lstData.Items.Add(ds1.Tables(0).Rows(i).Item(0) & " : Phno " & ds1.Tables(0).Rows(i).Item(3))

        Next

        ' General is not a value in the groupname column, so its list comes from the full Address
        ' table loaded above.
        If Trim(groupname) = "General" Then
            lstData.Items.Clear()
            For i = 0 To ds.Tables(0).Rows.Count - 1
                lstData.Items.Add(ds.Tables(0).Rows(i).Item(0) & " : Phno " & ds.Tables(0).Rows(i).Item(3))
            Next
        End If


    End Sub
    Private Sub lstData_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstData.MouseEnter

    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        ' Disposing the form passed to Application.Run ends the message loop and so the program.
        Me.Dispose()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Dim grp As New GroupDetails()
        Mode = "Insert"
        grp.ShowDialog()
        Main_Load(sender, e)
    End Sub


    ''' <summary>
    ''' These menu items forward to the handlers that do the work, so each action has one
    ''' implementation.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        MenuItem2_Click(sender, e)
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        MenuItem3_Click(sender, e)
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        MenuItem3_Click(sender, e)
    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        Dim idname As String
        On Error Resume Next
        ' With no selection, idname ends up empty, either from the split or because the error
        ' skips the assignment and Trim of Nothing gives "". In both cases the guard below stops
        ' the handler.
        idname = Trim(Split(lstData.SelectedItem, ":").GetValue(0))
        If Trim(idname) = "" Then
            MsgBox("Please Select the Contact")
            Exit Sub
        End If

        If MsgBox("Do you want to really delete the contact of " & idname, MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim cmd As New OleDb.OleDbCommand("delete from Address where Idname=?", con)
        cmd.Parameters.AddWithValue("?", Trim(idname))
        cmd.ExecuteNonQuery()
        ' Under On Error Resume Next a failed delete does not stop the handler; Err keeps the
        ' error, so it is shown and the reload is skipped.
        If Err.Number <> 0 Then
            MsgBox(Err.Description)
            Exit Sub
        End If

        MsgBox("Contact Deleted Successfully")
        Main_Load(sender, e)

    End Sub


    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        Dim groupname As String
        On Error Resume Next
        ' Element 0 of FullPath is the top-level group even when a contact is selected, so
        ' selecting a contact targets its group.
        groupname = Split(TreeView1.SelectedNode.FullPath, "\").GetValue(0)
        If groupname = "General" Then
            MsgBox("Can't Delete General", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Trim(groupname) = "" Then
            MsgBox("Please select the Group Name")
            Exit Sub
        End If
        If MsgBox("Do you want to really delete the Group of " & groupname, MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' Only the GroupDetails row is deleted. After the reload the group leaves the tree because
        ' groups come from GroupDetails, while its contacts still appear under General.
        Dim cmd As New OleDb.OleDbCommand("delete from Groupdetails where groupname=?", con)
        cmd.Parameters.AddWithValue("?", Trim(groupname))
        cmd.ExecuteNonQuery()
        If Err.Number <> 0 Then
            MsgBox(Err.Description)
            Exit Sub
        End If

        MsgBox("Group Deleted Successfully")
        Main_Load(sender, e)
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        MenuItem13_Click(sender, e)
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        MenuItem12_Click(sender, e)
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        MenuItem13_Click(sender, e)
    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        MenuItem16_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Opens the selected contact in NewUser for editing, in Update mode, with its identity box
    ''' locked.
    ''' </summary>
    Private Sub lstData_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstData.DoubleClick
        Dim idname As String


        idname = Split(lstData.SelectedItem, ":").GetValue(0)
        Dim cmd As New OleDb.OleDbCommand("select * from address where idname=?", con)
        cmd.Parameters.AddWithValue("?", Trim(idname))
        Dim reader As OleDb.OleDbDataReader
        Try
            reader = cmd.ExecuteReader


            Mode = "Update"
            reader.Read()
            Dim frm As New NewUser
            frm.txtIdentity.Enabled = False
            ' Fields are read by ordinal, so columns 0 to 24 of Address must stay in this order.
            ' If no row matches, reading a column throws and the Catch closes the reader, so no
            ' dialog opens.
            frm.txtIdentity.Text = reader(0).ToString
            frm.txtName.Text = reader(1).ToString
            frm.txtAddress.Text = reader(2).ToString
            frm.txtContact.Text = reader(3).ToString
            frm.txtAge.Text = reader(4).ToString
            frm.txtDob.Text = reader(5).ToString
            frm.txtMobile.Text = reader(6).ToString
            frm.txtPhno.Text = reader(7).ToString
            frm.txtEmailID.Text = reader(8).ToString
            frm.txtWebsite.Text = reader(9).ToString
            frm.txtNotes.Text = reader(10).ToString
            frm.txtCompName.Text = reader(11).ToString
            frm.txtCompAddress.Text = reader(12).ToString
            frm.txtCompPhno1.Text = reader(13).ToString
            frm.txtCompPhno2.Text = reader(14).ToString
            frm.txtCompContactname.Text = reader(15).ToString
            frm.txtCompWebSite.Text = reader(16).ToString
            frm.txtcompEmail.Text = reader(17).ToString

            frm.txtBusName.Text = reader(18).ToString
            frm.txtBusAddress.Text = reader(19).ToString
            frm.txtBusPhno1.Text = reader(20).ToString
            frm.txtBusPhno2.Text = reader(21).ToString
            frm.txtBusContactName.Text = reader(22).ToString
            frm.txtBusEmail.Text = reader(23).ToString
            frm.txtBusWebsite.Text = reader(24).ToString
            ' The reader is closed before the dialog so the shared connection is free for other
            ' commands while the dialog is open.
            reader.Close()
            frm.ShowDialog()
            Main_Load(sender, e)
        Catch Ex As Exception
            reader.Close()

        End Try
    End Sub

    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        MsgBox("This Software is fully developed by Mr.John Doe", MsgBoxStyle.Information)
        Exit Sub
    End Sub

    Private Sub lstData_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstData.KeyUp
        ' KeyData includes modifier keys, so only a plain Enter matches; Shift+Enter does not.
        If e.KeyData = Keys.Enter Then
            lstData_DoubleClick(sender, e)
        End If
    End Sub

    Private Sub Timer1_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        ' Panel 1 shows the current date and time in its default string form each time the timer
        ' elapses.
        Sbar.Panels(1).Text = DateTime.Now
    End Sub

    Private Sub Main_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
    End Sub

    Private Sub lstData_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstData.MouseMove
        Sbar.Panels(0).Text = "Dbl Click any Contact to see details"
    End Sub


    Private Sub TreeView1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1.MouseMove
        Sbar.Panels(0).Text = "Click on file to add or delete a contact or group"

    End Sub

    ''' <summary>
    ''' Loads the selected group into GroupDetails for editing. General and an empty selection are
    ''' refused before Mode is set.
    ''' </summary>
    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        Dim frm As New GroupDetails()
        Dim dtcom As OleDb.OleDbCommand
        Dim dtread As OleDb.OleDbDataReader
        On Error Resume Next
        Group = ""
        Group = Split(TreeView1.SelectedNode.FullPath, "\").GetValue(0)
        If Group = "General" Then
            MsgBox("Can't Modify General Group", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Trim(Group) = "" Then
            MsgBox("Please select the Group Name")
            Exit Sub
        End If

        Mode = "Update"
        dtcom = New OleDb.OleDbCommand("select * from groupdetails where groupname=?", con)
        dtcom.Parameters.AddWithValue("?", Trim(Group))
        dtread = dtcom.ExecuteReader
        dtread.Read()
        With frm
            ' Columns 0 to 4 of groupdetails map by ordinal to name, address, website, phone and
            ' email.
            .txtGrpName.Text = dtread(0)
            .txtAddress.Text = dtread(1)
            .txtWebSite.Text = dtread(2)
            .txtPhno.Text = dtread(3)
            .txtEmail.Text = dtread(4)
        End With
        ' As with contacts, the reader is closed before the modal dialog so con can run other
        ' commands.
        dtread.Close()
        frm.ShowDialog()
        Main_Load(sender, e)
    End Sub

    Private Sub lstData_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstData.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Searches Address by the column named in cmbSearch. The trimmed text is wrapped in %
    ''' wildcards, so "smi" becomes "%smi%" and matches any value containing it.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        Dim da As OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim k As Integer
        ds.Clear()
        lstData.Items.Clear()
        If Trim(cmbSearch.Text) = "Name" Then
            da = New OleDb.OleDbDataAdapter("select * from Address where Name Like ?", con)
            da.SelectCommand.Parameters.AddWithValue("?", "%" & Trim(txtSearch.Text) & "%")
            da.Fill(ds)
        End If
        If Trim(cmbSearch.Text) = "Phone No" Then
            da = New OleDb.OleDbDataAdapter("select * from Address where ContactNo Like ?", con)
            da.SelectCommand.Parameters.AddWithValue("?", "%" & Trim(txtSearch.Text) & "%")
            da.Fill(ds)
        End If
        If Trim(cmbSearch.Text) = "Email ID" Then
            da = New OleDb.OleDbDataAdapter("select * from Address where Email Like ?", con)
            da.SelectCommand.Parameters.AddWithValue("?", "%" & Trim(txtSearch.Text) & "%")
            da.Fill(ds)
        End If
        ' If cmbSearch names none of the three options, no query runs and ds has no table; the
        ' listing then fails quietly and leaves the list empty.
        On Error Resume Next
        For k = 0 To ds.Tables(0).Rows.Count - 1
            lstData.Items.Add(ds.Tables(0).Rows(k).Item(0) & " : Phno " & ds.Tables(0).Rows(k).Item(3))
        Next
    End Sub

    Private Sub txtSearch_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyUp
        ' KeyCode ignores modifiers, so Enter with Shift or Ctrl also starts a search, unlike
        ' lstData_KeyUp.
        If e.KeyCode = Keys.Enter Then
            cmdSearch_Click(sender, e)
        End If

    End Sub
End Class
