''' <summary>
''' Shows T_SYS_MENU as a tree built from PARENTID, with a grid of the selected node's children, and
''' runs toolbar add, update and delete. Load fills DataSet1 through an adapter that has only select
''' and delete commands. Add and update pass their target through shared globals to frmDetail, which
''' saves on its own. After OK this form refills DataSet1 and rebuilds the tree only when the shared
''' update flags are set.
''' </summary>
Public Class frmMain
    Dim DataSet1 As DataSet
    Dim SqlDataAdapter1 As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Its Table and Sort are set once in Load; each tree selection changes RowFilter.
    ''' </summary>
    Dim myView As New DataView
    ''' <summary>
    ''' Name (MENUID) of the selected node, with "0" for the root; used as the parent for new menus
    ''' and to reselect after a rebuild.
    ''' </summary>
    Dim nodeSelected As String

    Public Sub New()
        InitializeComponent()
        ' Load is wired here rather than with a Handles clause, so frmMain_Load runs on each
        ' instance after InitializeComponent.
        AddHandler Load, AddressOf frmMain_Load
    End Sub

    Private Sub DataGridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        fun_update()
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        DataSet1 = New DataSet
        SqlDataAdapter1 = New SqlClient.SqlDataAdapter("SELECT * FROM T_SYS_MENU", My.Settings.baking6ConnectionString)
        ' Shares the select connection; the parameter takes each deleted row's MENUID column
        ' value.
        SqlDataAdapter1.DeleteCommand = New SqlClient.SqlCommand("DELETE FROM T_SYS_MENU WHERE MENUID = @MENUID", SqlDataAdapter1.SelectCommand.Connection)
        SqlDataAdapter1.DeleteCommand.Parameters.Add("@MENUID", SqlDbType.NVarChar, 0, "MENUID")
        SqlDataAdapter1.Fill(DataSet1, "T_SYS_MENU")
        myView.Table = DataSet1.Tables("T_SYS_MENU")
        ' Same order as the tree children.
        myView.Sort = "OrderNumber"
        DataGridView1.DataSource = myView
        ' Start at the root so the grid lists top-level menus.
        nodeSelected = "0"
        fun_tree()
    End Sub

    ' Rebuilds the tree from PARENTID, the top level ("0") as its root, and selects nodeSelected again.
    Private Sub fun_tree()
        TreeView1.Nodes.Clear()
        fun_addnodes(TreeView1.Nodes.Add("0", "Menus"))
        TreeView1.ExpandAll()
        ' Searches every level by node Name; a deleted menu is not found, so the root is selected
        ' instead.
        Dim found() As TreeNode = TreeView1.Nodes.Find(nodeSelected, True)
        TreeView1.SelectedNode = If(found.Length > 0, found(0), TreeView1.Nodes(0))
    End Sub

    Private Sub fun_addnodes(ByVal parent As TreeNode)
        For Each r As DataRow In DataSet1.Tables("T_SYS_MENU").Select("PARENTID = '" & parent.Name & "'", "OrderNumber")
            ' Recurses through rows whose PARENTID equals this node's key, ordered by OrderNumber;
            ' the key is MENUID so that Find and AfterSelect can use Name.
            fun_addnodes(parent.Nodes.Add(r("MENUID"), r("MENUNAME").ToString()))
        Next
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        nodeSelected = e.Node.Name
        myView.RowFilter = "PARENTID = '" & nodeSelected & "'"
    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        If e.Button Is tbAdd Then
            fun_add()
        ElseIf e.Button Is tbUpdate Then
            fun_update()
        ElseIf e.Button Is tbDelete Then
            fun_delete()
        ElseIf e.Button Is tbExit Then
            Close()
        End If
    End Sub

    Private Sub fun_add()
        ' An empty id makes frmDetail add a row, with the selected node as its default parent.
        g_str_menuid = ""
        g_str_parentid = nodeSelected
        fun_detail()
    End Sub

    Private Sub fun_update()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        g_str_menuid = DataGridView1.CurrentRow.Cells("MENUID").Value
        fun_detail()
    End Sub

    Private Sub fun_delete()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("Delete this menu?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        ' Marks the row Deleted in DataSet1; Update then runs DeleteCommand.
        CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Delete()
        Try
            SqlDataAdapter1.Update(DataSet1, "T_SYS_MENU")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Reloads even after a failed Update, so the view shows the database.
        fun_reload()
        fun_tree()
    End Sub

    ' Opens frmDetail for g_str_menuid, then reloads the menus after OK.
    Private Sub fun_detail()
        ' Cleared first so that only changes made in this dialog count.
        g_bol_menuname_update = False
        g_bol_parentid_update = False
        Using f As New frmDetail
            ' Using disposes the form even on an early exit.
            If f.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        End Using
        fun_reload()
        If g_bol_menuname_update Or g_bol_parentid_update Then fun_tree()
    End Sub

    Private Sub fun_reload()
        ' Clear before Fill keeps rows from duplicating; myView keeps the same table, so the grid
        ' refreshes.
        DataSet1.Clear()
        SqlDataAdapter1.Fill(DataSet1, "T_SYS_MENU")
    End Sub

End Class
