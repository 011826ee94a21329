''' <summary>
''' Shows a contact dialog that either inserts a new Address row or edits an existing one, depending
''' on whether Mode is "Insert" or "Update". When the dialog loads in update mode, it reads the row
''' whose idname matches txtIdentity through aDp into dSet and copies it column by column into the
''' text boxes. Button1 writes the trimmed box values back with a positional parameterized command
''' and closes the form only when that command succeeds. Button2 disposes the form without saving.
''' The column order in the Load copy, the Update parameter list and the Insert value list must stay
''' aligned with each other and with the Address table.
''' </summary>
Public Class NewUser
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim dSet As New DataSet
    ''' <summary>
    ''' The single ? placeholder gets its value only in NewUser_Load, so Fill cannot run before that
    ''' parameter is added. The adapter opens and closes con itself when con is closed.
    ''' </summary>
    Dim aDp As New OleDb.OleDbDataAdapter("select * from Address where idname=?", con)

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Disposing the form discards any typed values without touching the database.
        Me.Dispose()

    End Sub

    Private Sub NewUser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any Mode other than these two leaves every box as the designer set it.
        Select Case Mode
            Case "Insert"
                Exit Sub
            Case "Update"
                ' The caller sets txtIdentity before showing the dialog; that contact's row is
                ' loaded.
                aDp.SelectCommand.Parameters.AddWithValue("?", Trim(txtIdentity.Text))
                ' Only Rows(0) of the filled table is used. If no row has that idname, Rows(0)
                ' throws on the next line, and any extra rows are ignored.
                aDp.Fill(dSet, "Address")
                ' Items are read by position: item 0 is the idname and items 1 to 24 follow the
                ' table's column order, so reordering the Address columns shifts every box below.
                txtIdentity.Text = dSet.Tables(0).Rows(0).Item(0).ToString
                txtName.Text = dSet.Tables(0).Rows(0).Item(1).ToString
                txtAddress.Text = dSet.Tables(0).Rows(0).Item(2).ToString
                txtContact.Text = dSet.Tables(0).Rows(0).Item(3).ToString
                txtAge.Text = dSet.Tables(0).Rows(0).Item(4).ToString
                txtDob.Text = dSet.Tables(0).Rows(0).Item(5).ToString
                txtMobile.Text = dSet.Tables(0).Rows(0).Item(6).ToString
                txtPhno.Text = dSet.Tables(0).Rows(0).Item(7).ToString
                txtEmailID.Text = dSet.Tables(0).Rows(0).Item(8).ToString
                txtWebsite.Text = dSet.Tables(0).Rows(0).Item(9).ToString
                txtNotes.Text = dSet.Tables(0).Rows(0).Item(10).ToString
                txtCompName.Text = dSet.Tables(0).Rows(0).Item(11).ToString
                txtCompAddress.Text = dSet.Tables(0).Rows(0).Item(12).ToString
                txtCompPhno1.Text = dSet.Tables(0).Rows(0).Item(13).ToString
                txtCompPhno2.Text = dSet.Tables(0).Rows(0).Item(14).ToString
                txtCompContactname.Text = dSet.Tables(0).Rows(0).Item(15).ToString
                txtCompWebSite.Text = dSet.Tables(0).Rows(0).Item(16).ToString
                txtcompEmail.Text = dSet.Tables(0).Rows(0).Item(17).ToString
                txtBusName.Text = dSet.Tables(0).Rows(0).Item(18).ToString
                txtBusAddress.Text = dSet.Tables(0).Rows(0).Item(19).ToString
                txtBusPhno1.Text = dSet.Tables(0).Rows(0).Item(20).ToString
                txtBusPhno2.Text = dSet.Tables(0).Rows(0).Item(21).ToString
                txtBusContactName.Text = dSet.Tables(0).Rows(0).Item(22).ToString
                txtBusEmail.Text = dSet.Tables(0).Rows(0).Item(23).ToString
                txtBusWebsite.Text = dSet.Tables(0).Rows(0).Item(24).ToString

        End Select

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Any Mode other than "Update" or "Insert" skips both branches and closes the form
            ' without saving.
            If Mode = "Update" Then
                Dim Cmd As New OleDb.OleDbCommand("Update Address set name=?,address=?,contactNo=?,Age=?,DOB=?,Mobile=?,Phno=?,Email=?,Webpage=?,Notes=?,Compname=?,CompAddress=?,CompPhno1=?,compPhno2=?,compContactName=?,CompWebsite=?,compEmail=?,BusName=?,BusAddress=?,BusPhno1=?,BusPhno2=?,BusContactName=?,BusEmail=?,BusWebsite=? where idname=?", con)
                ' OleDb binds ? placeholders by position, not by name, so this array must match
                ' the SET list: 24 field values, then the identity last for the WHERE clause, 25
                ' in all.
                For Each Value As String In New String() {Trim(txtName.Text), Trim(txtAddress.Text), Trim(txtContact.Text), Trim(txtAge.Text), Trim(txtDob.Text), Trim(txtMobile.Text), Trim(txtPhno.Text), Trim(txtEmailID.Text), Trim(txtWebsite.Text), Trim(txtNotes.Text), Trim(txtCompName.Text), Trim(txtCompAddress.Text), Trim(txtCompPhno1.Text), Trim(txtCompPhno2.Text), Trim(txtCompContactname.Text), Trim(txtCompWebSite.Text), Trim(txtcompEmail.Text), Trim(txtBusName.Text), Trim(txtBusAddress.Text), Trim(txtBusPhno1.Text), Trim(txtBusPhno2.Text), Trim(txtBusContactName.Text), Trim(txtBusEmail.Text), Trim(txtBusWebsite.Text), Trim(txtIdentity.Text)}
                    Cmd.Parameters.AddWithValue("?", Value)
                Next
                ' Unlike Fill, ExecuteNonQuery does not open con, so con must already be open. The
                ' affected row count is not checked.
                Cmd.ExecuteNonQuery()
            ElseIf Mode = "Insert" Then
                ' Name is checked before identity, so when both are blank only the name message
                ' appears.
                If Trim(txtName.Text) = "" Then
                    MsgBox("Please Enter the Name.", MsgBoxStyle.Information)
                    txtName.Focus()
                    Exit Sub
                ElseIf Trim(txtIdentity.Text) = "" Then
                    MsgBox("Please Enter the Identity Name of the Person", MsgBoxStyle.Information)
                    txtIdentity.Focus()
                    Exit Sub

                End If
                ' With no column list, the 26 values fill the table's columns in their stored
                ' order.
                Dim Cmd As New OleDb.OleDbCommand("insert into Address Values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", con)
                ' Identity comes first here, unlike the Update list, and Group follows the 24 form
                ' fields as the 26th value.
                For Each Value As String In New String() {Trim(txtIdentity.Text), Trim(txtName.Text), Trim(txtAddress.Text), Trim(txtContact.Text), Trim(txtAge.Text), Trim(txtDob.Text), Trim(txtMobile.Text), Trim(txtPhno.Text), Trim(txtEmailID.Text), Trim(txtWebsite.Text), Trim(txtNotes.Text), Trim(txtCompName.Text), Trim(txtCompAddress.Text), Trim(txtCompPhno1.Text), Trim(txtCompPhno2.Text), Trim(txtCompContactname.Text), Trim(txtCompWebSite.Text), Trim(txtcompEmail.Text), Trim(txtBusName.Text), Trim(txtBusAddress.Text), Trim(txtBusPhno1.Text), Trim(txtBusPhno2.Text), Trim(txtBusContactName.Text), Trim(txtBusEmail.Text), Trim(txtBusWebsite.Text), Trim(Group)}
                    Cmd.Parameters.AddWithValue("?", Value)
                Next
                Cmd.ExecuteNonQuery()
            End If

        Catch ex As Exception
            ' ex.ToString shows the full exception text, including the stack trace.
            MsgBox(ex.ToString)
            ' The dialog stays open with the entered values, so the save can be tried again.
            Exit Sub
        End Try

        ' Reached only after a successful save, or when Mode matches neither branch.
        Me.Close()

    End Sub
End Class
