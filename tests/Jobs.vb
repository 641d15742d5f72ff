' XsMenu's jobs, run through frmMain and frmDetail as the program joins them, against the SQL Server stand-in
' (stubs/SqlServer), which StandIn starts on port 14330 with a new database in a folder of its own.
Public Class StandIn
    Implements IDisposable
    ''' <summary>
    ''' The program, through the setting the constructor writes, and the helpers Table and Execute
    ''' all use this string, so they reach the same database on the port passed to the server.
    ''' </summary>
    Public Const ConnectionString As String = "Data Source=127.0.0.1,14330;Initial Catalog=baking6;User ID=xsmenu;Password=xsmenu"
    ReadOnly server As Process

    Public Sub New()
        ' A new random folder as the server's working directory means it finds no database file
        ' there and builds one from the schema script, so each run starts from an empty table.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        ' CodeBase is a URI and LocalPath turns it into a file path, so SqlServer.exe has to sit
        ' beside the test assembly.
        Dim exe As String = Path.Combine(Path.GetDirectoryName(New Uri(GetType(StandIn).Assembly.CodeBase).LocalPath), "SqlServer.exe")
        server = Process.Start(New ProcessStartInfo("mono", exe & " 14330") With {.WorkingDirectory = folder, .UseShellExecute = False, .RedirectStandardOutput = True})
        ' Reading the server's first output line, its listening message, blocks until the port is
        ' open; without it the first connection could be refused.
        server.StandardOutput.ReadLine() ' it listens
        XsMenu.My.MySettings.Default("baking6ConnectionString") = ConnectionString
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit disposes a class fixture once, after all tests of Jobs have run, so one server
        ' serves every test.
        server.Kill()
    End Sub
End Class

Public Class Jobs
    Implements IClassFixture(Of StandIn)
    ''' <summary>
    ''' Each entry is MENUID|MENUNAME|PARENTID|OrderNumber, with "0" as the parent of top-level
    ''' menus; Table returns the same format, so expected states are written as Seed plus or minus
    ''' entries.
    ''' </summary>
    Const Seed As String = "E|Edit|0|1,F|File|0|2,F1|Open|F|1,F2|Save|F|0"

    ' Each test starts from Edit (order 1) and File (order 2) at the top level, File holding Save (0) and Open (1).
    Public Sub New(ByVal standIn As StandIn)
        ' xUnit builds a new Jobs for each test, so this reset runs before every test while the
        ' server and its file stay shared.
        Execute("DELETE FROM T_SYS_MENU")
        For Each menu As String In Seed.Split(","c)
            Dim v() As String = menu.Split("|"c)
            Execute("INSERT INTO T_SYS_MENU (MENUID, MENUNAME, PARENTID, OrderNumber) VALUES (@p0, @p1, @p2, @p3)", v(0), v(1), v(2), CInt(v(3)))
        Next
    End Sub

    <Fact>
    Public Sub Start_ShowsTheMenuTreeInOrderAndTheTopLevelInTheGrid()
        Using main As frmMain = Open()
            ' Save (order 0) is listed before Open (order 1) although F2 sorts after F1, which
            ' shows that the tree follows OrderNumber, not MENUID.
            Assert.Equal("Menus(Edit,File(Save,Open))", Tree(main.TreeView1.Nodes))
            Assert.Equal("Edit,File", Grid(main))
        End Using
    End Sub

    <Fact>
    Public Sub Browse_ShowsTheChildrenOfTheSelectedNode()
        Using main As frmMain = Open()
            SelectNode(main, "F")
            Assert.Equal("Save,Open", Grid(main))
            SelectNode(main, "E")
            ' Edit has no children, so the grid is empty and Grid joins nothing into "".
            Assert.Equal("", Grid(main))
        End Using
    End Sub

    <Fact>
    Public Sub Add_StoresANewMenuUnderTheSelectedNode()
        Using main As frmMain = Open()
            SelectNode(main, "F")
            Dim parent As String = Nothing
            OnDialog(Of frmDetail)(Sub(detail)
                         parent = detail.PARENTIDComboBox.SelectedItem.value
                         Type(detail.MENUIDTextBox, "F3")
                         Type(detail.MENUNAMETextBox, "Close")
                         Type(detail.OrderNumberTextBox, "5")
                         detail.btnOk.PerformClick()
                     End Sub, Sub() Click(main, main.tbAdd))
            ' The dialog is expected to preselect the menu chosen in the tree, F, as the new
            ' menu's parent.
            Assert.Equal("F", parent)
            ' Table sorts by MENUID, so F3 comes after F2 and the new row simply extends Seed.
            Assert.Equal(Seed & ",F3|Close|F|5", Table())
            Assert.Equal("Menus(Edit,File(Save,Open,Close))", Tree(main.TreeView1.Nodes))
            Assert.Equal("Save,Open,Close", Grid(main))
        End Using
    End Sub

    <Fact>
    Public Sub Update_ByDoubleClick_StoresANewNameOrderAndParent()
        Using main As frmMain = Open()
            SelectNode(main, "F")
            SelectRow(main, "Open")
            Dim shown As String = Nothing
            OnDialog(Of frmDetail)(Sub(detail)
                         shown = detail.MENUNAMETextBox.Text
                         Type(detail.MENUNAMETextBox, "Open...")
                         Type(detail.OrderNumberTextBox, "3")
                         detail.PARENTIDComboBox.SelectedIndex = 1 ' Edit
                         detail.btnOk.PerformClick()
                     End Sub, Sub() GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.DataGridView1, {EventArgs.Empty}))
            Assert.Equal("Open", shown)
            ' Only F1 changes; its MENUID stays, while its name, order and parent become Open...,
            ' 3 and E, leaving File with just Save.
            Assert.Equal("E|Edit|0|1,F|File|0|2,F1|Open...|E|3,F2|Save|F|0", Table())
            Assert.Equal("Menus(Edit(Open...),File(Save))", Tree(main.TreeView1.Nodes))
            Assert.Equal("Save", Grid(main))
        End Using
    End Sub

    <Fact>
    Public Sub Update_OfTheMenuIdChangesThatRowAndAddsNone()
        Using main As frmMain = Open()
            SelectRow(main, "Edit")
            OnDialog(Of frmDetail)(Sub(detail)
                         Type(detail.MENUIDTextBox, "E9")
                         detail.btnOk.PerformClick()
                     End Sub, Sub() Click(main, main.tbUpdate))
            ' Still four rows: E9 replaces E in place, sorting between E and F, instead of a fifth
            ' row being added.
            Assert.Equal("E9|Edit|0|1,F|File|0|2,F1|Open|F|1,F2|Save|F|0", Table())
        End Using
    End Sub

    <Fact>
    Public Sub Delete_RemovesTheSelectedMenuOnlyAfterYes()
        Using main As frmMain = Open()
            SelectNode(main, "F")
            SelectRow(main, "Save")
            ' Setting DialogResult on the modal message box closes it with that answer, as
            ' clicking its button would.
            OnDialog(Of Form)(Sub(box) box.DialogResult = DialogResult.No, Sub() Click(main, main.tbDelete))
            Assert.Equal(Seed, Table())
            OnDialog(Of Form)(Sub(box) box.DialogResult = DialogResult.Yes, Sub() Click(main, main.tbDelete))
            Assert.Equal("E|Edit|0|1,F|File|0|2,F1|Open|F|1", Table())
            Assert.Equal("Menus(Edit,File(Open))", Tree(main.TreeView1.Nodes))
            Assert.Equal("Open", Grid(main))
            ' Another user deleted Open and added Close first: the failure shows, and the tree and grid show the database.
            Execute("DELETE FROM T_SYS_MENU WHERE MENUID = @p0", "F1")
            Execute("INSERT INTO T_SYS_MENU (MENUID, MENUNAME, PARENTID) VALUES (@p0, @p1, @p2)", "F3", "Close", "F")
            Dim message As String = Nothing
            OnDialog(Of Form)(Sub(box)
                                  message = MessageText(box)
                                  box.DialogResult = DialogResult.Yes
                              End Sub, Sub() Click(main, main.tbDelete))
            ' This is the text of the ADO.NET concurrency error raised when a delete matches no
            ' row.
            Assert.Contains("DeleteCommand affected 0 of the expected 1 records", message)
            Assert.Equal("Menus(Edit,File(Close))", Tree(main.TreeView1.Nodes))
            Assert.Equal("Close", Grid(main))
        End Using
    End Sub

    <Fact>
    Public Sub Cancel_StoresNothing_AndExitClosesTheProgram()
        ' No Using here because Exit is expected to dispose the form itself, which the last assert
        ' checks.
        Dim main As frmMain = Open()
        SelectRow(main, "Edit")
        OnDialog(Of frmDetail)(Sub(detail)
                     Type(detail.MENUNAMETextBox, "Changed")
                     detail.ButtonCancel.PerformClick()
                 End Sub, Sub() Click(main, main.tbUpdate))
        Assert.Equal(Seed, Table())
        Assert.Equal("Menus(Edit,File(Save,Open))", Tree(main.TreeView1.Nodes))
        Click(main, main.tbExit)
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub RefusedSave_ShowsTheDatabaseMessageAndStoresNothing()
        Using main As frmMain = Open()
            Dim message As String = Nothing
            Dim stillOpen As Boolean
            OnDialog(Of frmDetail)(Sub(detail)
                         Type(detail.MENUIDTextBox, "Z")
                         Type(detail.MENUNAMETextBox, "Mine")
                         ' Another user stores the same MENUID first.
                         Execute("INSERT INTO T_SYS_MENU (MENUID, MENUNAME, PARENTID) VALUES (@p0, @p1, @p2)", "Z", "Theirs", "0")
                         ' This inner OnDialog runs while frmDetail's modal loop is active, and
                         ' its timer is served by that loop too.
                         OnDialog(Of Form)(Sub(box)
                                      message = MessageText(box)
                                      box.Close()
                                  End Sub, Sub() detail.btnOk.PerformClick())
                         ' The detail form must still be visible after the refused save; Cancel
                         ' then closes it, so the outer OnDialog can return.
                         stillOpen = detail.Visible
                         detail.ButtonCancel.PerformClick()
                     End Sub, Sub() Click(main, main.tbAdd))
            Assert.Contains("UNIQUE constraint failed: T_SYS_MENU.MENUID", message)
            Assert.True(stillOpen)
            Assert.Equal(Seed & ",Z|Theirs|0|", Table())
            Assert.Equal("Menus(Edit,File(Save,Open))", Tree(main.TreeView1.Nodes))
        End Using
    End Sub

    <Fact>
    Public Sub UpdateAndDelete_DoNothingWithNoRowSelected()
        Using main As frmMain = Open()
            SelectNode(main, "E")
            ' False means no form opened at all; the handler closes any form that does open, so a
            ' failing check cannot leave the run stuck in a modal loop.
            Assert.False(OnDialog(Of Form)(Sub(form) form.Close(), Sub() Click(main, main.tbUpdate)))
            Assert.False(OnDialog(Of Form)(Sub(form) form.Close(), Sub() Click(main, main.tbDelete)))
            Assert.Equal(Seed, Table())
        End Using
    End Sub

    Private Shared Function Open() As frmMain
        Dim main As New frmMain
        main.Show()
        ' DoEvents processes pending window messages so the form's startup work is done before the
        ' first check.
        Application.DoEvents()
        Return main
    End Function

    Private Shared Sub Click(ByVal main As frmMain, ByVal button As ToolBarButton)
        ' OnButtonClick is protected; calling it raises ButtonClick with the given button, the
        ' same path as a real click.
        GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.ToolBar1, {New ToolBarButtonClickEventArgs(button)})
    End Sub

    Private Shared Sub SelectNode(ByVal main As frmMain, ByVal menuid As String)
        ' Nodes.Find matches the node Name at every level (True), so nodes are expected to be
        ' keyed by MENUID; indexing the result with 0 throws if none matches.
        main.TreeView1.SelectedNode = main.TreeView1.Nodes.Find(menuid, True)(0)
    End Sub

    Private Shared Sub SelectRow(ByVal main As frmMain, ByVal name As String)
        ' Making a cell of the row current selects that row; First throws if no row has that
        ' MENUNAME.
        main.DataGridView1.CurrentCell = main.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("MENUNAME").Value = name).Cells(0)
    End Sub

    ' What leaving the text box after typing does.
    Private Shared Sub Type(ByVal box As TextBox, ByVal text As String)
        box.Text = text
        ' WriteValue pushes the text into the bound data source at once; without it the value
        ' might not reach the data before OK reads it.
        box.DataBindings(0).WriteValue()
    End Sub

    ' Runs trigger, and handle on each modal form of type T (frmDetail or a message box) that opens meanwhile;
    ' tells whether one opened.
    Private Shared Function OnDialog(Of T As Form)(ByVal handle As Action(Of T), ByVal trigger As Action) As Boolean
        Dim handled As New List(Of T)
        ' A Windows Forms timer ticks on the UI thread, and ShowDialog runs its own message loop,
        ' so ticks keep arriving while trigger is blocked inside the modal dialog.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       ' LastOrDefault takes the newest modal form of type T; with
                                       ' T as Form this also matches frmDetail, so in nested
                                       ' dialogs the message box opened last is picked.
                                       Dim dialog As T = Application.OpenForms.OfType(Of T).LastOrDefault(Function(f) f.Modal)
                                       ' Ticks come every 50 ms, so the list keeps a dialog that
                                       ' is still open from being handled twice.
                                       If dialog Is Nothing OrElse handled.Contains(dialog) Then Return
                                       handled.Add(dialog)
                                       handle(dialog)
                                   End Sub
            timer.Start()
            trigger()
        End Using
        Return handled.Count > 0
    End Function

    ' Mono's message box keeps its text in a private field.
    Private Shared Function MessageText(ByVal box As Form) As String
        Return box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
    End Function

    Private Shared Function Tree(ByVal nodes As TreeNodeCollection) As String
        ' Recursion puts children in parentheses after their parent's text, for example File with
        ' Save and Open gives "File(Save,Open)".
        Return String.Join(",", nodes.Cast(Of TreeNode).Select(Function(n) n.Text & If(n.Nodes.Count > 0, "(" & Tree(n.Nodes) & ")", "")))
    End Function

    Private Shared Function Grid(ByVal main As frmMain) As String
        Return String.Join(",", main.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("MENUNAME").Value))
    End Function

    Private Shared Function Table() As String
        Dim rows As New DataTable
        ' Ordering by MENUID keeps the string stable, and a NULL OrderNumber turns into an empty
        ' field when joined.
        Call New SqlClient.SqlDataAdapter("SELECT MENUID, MENUNAME, PARENTID, OrderNumber FROM T_SYS_MENU ORDER BY MENUID", StandIn.ConnectionString).Fill(rows)
        Return String.Join(",", rows.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
    End Function

    Private Shared Sub Execute(ByVal sql As String, ParamArray values() As Object)
        Using connection As New SqlClient.SqlConnection(StandIn.ConnectionString), command As New SqlClient.SqlCommand(sql, connection)
            For i As Integer = 0 To values.Length - 1
                ' Values are named @p0, @p1 and so on by position, matching the placeholders in
                ' the SQL text.
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            connection.Open()
            ' Each call opens its own connection, so the change reaches the database the way
            ' another user's would, outside the program's connection.
            command.ExecuteNonQuery()
        End Using
    End Sub
End Class
