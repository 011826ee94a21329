' Saves group contact details from the form's text boxes into the GroupDetails table through the
' shared connection from conn. The shared Mode value chooses between inserting a new row and
' updating the row named by the shared Group value, which is then cleared.
Imports System.Data.OleDb

Public Class GroupDetails

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If Trim(txtGrpName.Text) = "" Then
                MsgBox("Please Enter the Group Name.", MsgBoxStyle.Information)
                txtGrpName.Focus()
                Exit Sub
            End If

            Dim Cmd As OleDbCommand

            ' If Mode is neither "Insert" nor "Update", nothing is written but the form still
            ' closes.
            If Mode = "Insert" Then
                ' OleDb placeholders are positional, so values bind in the order added and must
                ' follow the table's column order.
                Cmd = New OleDbCommand("Insert into GroupDetails values(?,?,?,?,?)", con)
                Cmd.Parameters.AddWithValue("?", Trim(txtGrpName.Text))
                Cmd.Parameters.AddWithValue("?", Trim(txtAddress.Text))
                Cmd.Parameters.AddWithValue("?", Trim(txtWebSite.Text))
                Cmd.Parameters.AddWithValue("?", Trim(txtPhno.Text))
                Cmd.Parameters.AddWithValue("?", Trim(txtEmail.Text))
                Cmd.ExecuteNonQuery()
            ElseIf Mode = "Update" Then
                Cmd = New OleDbCommand("Update GroupDetails set groupname=?,groupAddress=?,groupWebsite=?,GroupContactNo=?,GroupEmail=? where Groupname=?", con)
                Cmd.Parameters.AddWithValue("?", Trim(txtGrpName.Text))
                Cmd.Parameters.AddWithValue("?", Trim(txtAddress.Text))
                Cmd.Parameters.AddWithValue("?", Trim(txtWebSite.Text))
                Cmd.Parameters.AddWithValue("?", Trim(txtPhno.Text))
                Cmd.Parameters.AddWithValue("?", Trim(txtEmail.Text))
                ' The last placeholder binds the original name in Group, so a renamed group still
                ' matches its old row.
                Cmd.Parameters.AddWithValue("?", Trim(Group))
                Cmd.ExecuteNonQuery()
                Group = ""
            End If
            Me.Close()
        Catch ex As Exception
            ' Any failure shows the full exception text and leaves the form open.
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
