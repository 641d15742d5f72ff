''' <summary>
''' Edits one T_SYS_MENU row in a modal dialog, either a new row or the one whose MENUID is in the
''' shared g_str_menuid. Load fills the table and the parent combo, adds or finds the row, and keeps
''' it in row. The parent is preselected from g_str_parentid for a new row, or from the row's stored
''' PARENTID when editing. OK copies both combo values into that row, commits the binding and writes
''' the table through the table adapter. Text-change handlers raise shared flags that the caller
''' reads after the dialog closes.
''' </summary>
Public Class frmDetail
    ''' <summary>
    ''' The bound row being edited; set once in Load, and btnOk writes the combo values into it.
    ''' </summary>
    Dim row As baking6DataSet.T_SYS_MENURow
    Dim parentid_update As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf frmDetail_Load
    End Sub

    Private Sub frmDetail_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.T_SYS_MENUTableAdapter.Fill(Me.Baking6DataSet.T_SYS_MENU)
        ' "0" means no parent, the same key frmMain uses for its tree root.
        PARENTIDComboBox.Items.Add(New item("0", "(top level)"))
        For Each r As baking6DataSet.T_SYS_MENURow In Baking6DataSet.T_SYS_MENU
            ' Every menu is offered as a parent, including the one being edited.
            PARENTIDComboBox.Items.Add(New item(r.MENUID, r("MENUNAME").ToString()))
        Next
        cmbSysFlag.Items.Add(New item("0", "0"))
        cmbSysFlag.Items.Add(New item("1", "1"))
        If g_str_menuid = "" Then
            ' Under Mono, AddNew leaves Position where it was: stand on the new row.
            T_SYS_MENUBindingSource.Position = T_SYS_MENUBindingSource.IndexOf(T_SYS_MENUBindingSource.AddNew())
        Else
            ' Find returns the index of the bound row with this MENUID, which becomes current so
            ' that row below points at it.
            T_SYS_MENUBindingSource.Position = T_SYS_MENUBindingSource.Find("MENUID", g_str_menuid)
        End If
        ' Read only after Position is set, so it is the new or found row.
        row = CType(T_SYS_MENUBindingSource.Current, DataRowView).Row
        ' Adding under tree node "12" preselects parent "12"; editing keeps the stored parent.
        parentid_update = If(g_str_menuid = "", g_str_parentid, row.PARENTID)
        fun_select(PARENTIDComboBox, parentid_update)
        ' Index 0 stays selected when the stored flag matches neither "0" nor "1".
        cmbSysFlag.SelectedIndex = 0
        fun_select(cmbSysFlag, row("Sys_Flag").ToString())
    End Sub

    ''' <summary>
    ''' Selects the item whose value equals the string; with several matches the last wins, with
    ''' none the selection is unchanged.
    ''' </summary>
    Private Sub fun_select(ByVal cmb As ComboBox, ByVal value As String)
        For Each it As item In cmb.Items
            If it.value = value Then cmb.SelectedItem = it
        Next
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            ' With nothing selected the cast gives Nothing and reading value throws, so Catch
            ' shows the message and the dialog stays open.
            row.PARENTID = CType(PARENTIDComboBox.SelectedItem, item).value
            row.Sys_Flag = CType(cmbSysFlag.SelectedItem, item).value
            ' Commits pending edits from the bound controls so Update sends them.
            Me.T_SYS_MENUBindingSource.EndEdit()
            Me.T_SYS_MENUTableAdapter.Update(Me.Baking6DataSet.T_SYS_MENU)
            ' Closes the modal dialog; ShowDialog returns OK and the caller reloads.
            DialogResult = DialogResult.OK
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' Closing without a DialogResult makes ShowDialog return Cancel, so the caller skips the
        ' reload.
        Me.Close()
    End Sub

    Private Sub PARENTIDComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PARENTIDComboBox.SelectedIndexChanged
        
    End Sub

    Private Sub MENUNAMETextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENUNAMETextBox.TextChanged
        
    End Sub

    Private Sub OrderNumberTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OrderNumberTextBox.TextChanged
        ' Fires on programmatic changes as well, and sets g_bol_menuname_update.
        g_bol_menuname_update = True
    End Sub

    Private Sub PARENTIDComboBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PARENTIDComboBox.TextChanged
        ' TextChanged also fires when code sets Text, so filling the combo box sets this shared
        ' flag too.
        g_bol_parentid_update = True
    End Sub
End Class
