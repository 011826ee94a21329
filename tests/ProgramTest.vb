Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of the tests: each test gets a database made anew from src/Addressbook.sql at the path that
''' conn opens, with two groups and four contacts, and answers the modal forms that the program
''' shows, recording each one's text in Shown.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected Main As Main
    Protected ReadOnly Shown As New List(Of String)
    Private ReadOnly Pending As New Queue(Of Action(Of Form))
    Private ReadOnly Answerer As New Timer With {.Interval = 50}
    Private Handled As Form

    Protected Sub New()
        con.Close()
        IO.File.Delete("../Addressbook.mdb")
        Exec(IO.File.ReadAllText("Addressbook.sql"))
        Exec("insert into GroupDetails values (?,?,?,?,?)", "Friends", "1 Elm St", "friends.test", "5550001", "f@friends.test")
        Exec("insert into GroupDetails values (?,?,?,?,?)", "Work", "2 Oak St", "work.test", "5550002", "w@work.test")
        AddContact("ann", "Ann Lee", "5551001", "ann@mail.test", "Friends")
        AddContact("bob", "Bob Stone", "5552002", "bob@work.test", "Work")
        AddContact("cat", "Cat Lee", "5553003", "cat@mail.test", "Friends")
        AddContact("dan", "Dan Moss", "5554004", "dan@home.test", "Old")
        AddHandler Answerer.Tick, AddressOf AnswerTopForm
        Answerer.Start()
    End Sub

    Protected Sub AddContact(ByVal id As String, ByVal name As String, ByVal phone As String, ByVal email As String, ByVal group As String)
        Exec("insert into Address (Idname, Name, ContactNo, DOB, Email, Groupname) values (?,?,?,?,?,?)", id, name, phone, "1990-01-01", email, group)
    End Sub

    ''' <summary>Runs SQL on the database file through SQLite itself, values bound by position.</summary>
    Protected Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Using db As New SqliteConnection("Data Source=../Addressbook.mdb"), cmd As New SqliteCommand(sql, db)
            db.Open()
            For Each value In values
                cmd.Parameters.Add(New SqliteParameter(CType(Nothing, String), value))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>A query's rows, one "col|col|…" string each.</summary>
    Protected Function Rows(ByVal sql As String) As String()
        Dim table As New DataTable
        Using da As New SqliteDataAdapter(sql, "Data Source=../Addressbook.mdb")
            da.Fill(table)
        End Using
        Return table.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
    End Function

    ''' <summary>Shows Main, as Sub Main's Application.Run does.</summary>
    Protected Sub StartMain()
        Main = New Main
        Main.Show()
    End Sub

    ''' <summary>The tree as "Group(contact,contact) Group()…".</summary>
    Protected Function Tree() As String
        Return String.Join(" ", Main.TreeView1.Nodes.Cast(Of TreeNode).Select(Function(g) g.Text & "(" & String.Join(",", g.Nodes.Cast(Of TreeNode).Select(Function(c) c.Text)) & ")"))
    End Function

    Protected Function Listed() As String
        Return String.Join("|", Main.lstData.Items.Cast(Of Object))
    End Function

    Protected Sub SelectNode(ByVal path As String)
        Dim names = path.Split("\"c)
        Dim node = Main.TreeView1.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = names(0))
        If names.Length > 1 Then node = node.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = names(1))
        Main.TreeView1.SelectedNode = node
    End Sub

    ''' <summary>Double-clicks a group in the tree, which lists its contacts.</summary>
    Protected Sub ListGroup(ByVal name As String)
        SelectNode(name)
        Raise(Main.TreeView1, "OnDoubleClick", EventArgs.Empty)
    End Sub

    ''' <summary>Raises a control's event through its protected On… method, as a user's act would.</summary>
    Protected Shared Sub Raise(ByVal target As Control, ByVal onEvent As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(onEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {e})
    End Sub

    ''' <summary>Queues actions for the modal forms that open next, one form each, in turn.</summary>
    Protected Sub Answer(ByVal ParamArray actions() As Action(Of Form))
        For Each act In actions
            Pending.Enqueue(act)
        Next
    End Sub

    ''' <summary>An action that clicks a message box's button.</summary>
    Protected Shared Function Click(ByVal button As String) As Action(Of Form)
        Return Sub(f) f.Controls.OfType(Of Button).First(Function(b) b.Text = button).PerformClick()
    End Function

    ' The action runs later from the modal form's own loop, so a message box that it opens is
    ' answered by the next tick; a form that no action awaits is closed. Mono's message box keeps
    ' its text in msgbox_text; a dialog is known by its title.
    Private Sub AnswerTopForm(ByVal sender As Object, ByVal e As EventArgs)
        Dim top = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal)
        If top Is Nothing OrElse top Is Handled Then Return
        Handled = top
        Dim text = top.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Shown.Add(If(text Is Nothing, top.Text, text.GetValue(top).ToString))
        Dim act As Action(Of Form) = If(Pending.Count > 0, Pending.Dequeue(), Sub(f) f.Close())
        top.BeginInvoke(act, top)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answerer.Dispose()
        If Main IsNot Nothing Then
            Main.Timer1.Stop()
            Main.Dispose()
        End If
    End Sub
End Class
