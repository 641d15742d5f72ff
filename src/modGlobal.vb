Module modGlobal
    ' Set by frmDetail when the tree must be rebuilt after it closes.
    Public g_bol_menuname_update As Boolean
    Public g_bol_parentid_update As Boolean
    ' Handed from frmMain to frmDetail: the menu to change ("" for a new one) and the parent of a new one.
    Public g_str_menuid As String
    Public g_str_parentid As String
End Module
