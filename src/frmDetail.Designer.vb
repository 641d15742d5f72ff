<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDetail
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Baking6DataSet As XsMenu.baking6DataSet
    Friend WithEvents T_SYS_MENUBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents T_SYS_MENUTableAdapter As XsMenu.baking6DataSetTableAdapters.T_SYS_MENUTableAdapter
    Friend WithEvents OrderNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MENUNAMETextBox As System.Windows.Forms.TextBox
    Friend WithEvents MenuParaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents Menu_ClassNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ToolTipTextTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Image_NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MEMOTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ShortcutKeysTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Menu_WindowsStateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Start_ModeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents IsSeparatorCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents PARENTIDComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSysFlag As System.Windows.Forms.ComboBox
    Friend WithEvents MENUIDTextBox As System.Windows.Forms.TextBox
End Class
