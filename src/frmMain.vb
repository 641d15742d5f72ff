Public Class frmMain
    Dim DataSet1 As DataSet
    Dim SqlDataAdapter1 As SqlClient.SqlDataAdapter
    Dim myView As New DataView
    Dim nodeSelected As String

    Public Sub New()
        InitializeComponent()
        ' Load is wired here rather than with a Handles clause, so Form2_Load runs on each
        ' instance after InitializeComponent.
        AddHandler Load, AddressOf Form2_Load
    End Sub

    Private Sub DataGridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        fun_update()
    End Sub

End Class
