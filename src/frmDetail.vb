Public Class frmDetail
    Dim row As baking6DataSet.T_SYS_MENURow
    Dim parentid_update As String

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf Forml_Load
    End Sub

    Private Sub PARENTIDComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        
    End Sub

    Private Sub MENUNAMETextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        
    End Sub

    Private Sub OrderNumberTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Fires on programmatic changes as well, and sets g_bol_menuname_update.
        g_bol_menuname_update = True
    End Sub

    Private Sub PARENTIDComboBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' TextChanged also fires when code sets Text, so filling the combo box sets this shared
        ' flag too.
        g_bol_parentid_update = True
    End Sub
End Class
