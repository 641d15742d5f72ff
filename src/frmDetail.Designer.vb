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

    'Windows 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim MENUIDLabel As New System.Windows.Forms.Label
        Dim MENUNAMELabel As New System.Windows.Forms.Label
        Dim PARENTIDLabel As New System.Windows.Forms.Label
        Dim OrderNumberLabel As New System.Windows.Forms.Label
        Dim MenuParaLabel As New System.Windows.Forms.Label
        Dim Menu_ClassNameLabel As New System.Windows.Forms.Label
        Dim ToolTipTextLabel As New System.Windows.Forms.Label
        Dim Image_NameLabel As New System.Windows.Forms.Label
        Dim ShortcutKeysLabel As New System.Windows.Forms.Label
        Dim Sys_FlagLabel As New System.Windows.Forms.Label
        Dim MEMOLabel As New System.Windows.Forms.Label
        Me.Baking6DataSet = New XsMenu.baking6DataSet
        Me.T_SYS_MENUBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.T_SYS_MENUTableAdapter = New XsMenu.baking6DataSetTableAdapters.T_SYS_MENUTableAdapter
        Me.MENUIDTextBox = New System.Windows.Forms.TextBox
        Me.MENUNAMETextBox = New System.Windows.Forms.TextBox
        Me.PARENTIDComboBox = New System.Windows.Forms.ComboBox
        Me.OrderNumberTextBox = New System.Windows.Forms.TextBox
        Me.MenuParaTextBox = New System.Windows.Forms.TextBox
        Me.Menu_ClassNameTextBox = New System.Windows.Forms.TextBox
        Me.ToolTipTextTextBox = New System.Windows.Forms.TextBox
        Me.Image_NameTextBox = New System.Windows.Forms.TextBox
        Me.ShortcutKeysTextBox = New System.Windows.Forms.TextBox
        Me.cmbSysFlag = New System.Windows.Forms.ComboBox
        Me.MEMOTextBox = New System.Windows.Forms.TextBox
        Me.Menu_WindowsStateCheckBox = New System.Windows.Forms.CheckBox
        Me.Start_ModeCheckBox = New System.Windows.Forms.CheckBox
        Me.IsSeparatorCheckBox = New System.Windows.Forms.CheckBox
        Me.btnOk = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        '
        'T_SYS_MENUBindingSource
        '
        Me.T_SYS_MENUBindingSource.DataMember = "T_SYS_MENU"
        Me.T_SYS_MENUBindingSource.DataSource = Me.Baking6DataSet
        '
        'MENUIDTextBox
        '
        Me.MENUIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_SYS_MENUBindingSource, "MENUID", True))
        Me.MENUIDTextBox.Location = New System.Drawing.Point(130, 12)
        Me.MENUIDTextBox.Size = New System.Drawing.Size(240, 21)
        Me.MENUIDTextBox.TabIndex = 0
        MENUIDLabel.Location = New System.Drawing.Point(12, 15)
        MENUIDLabel.Text = "MENUID:"
        '
        'MENUNAMETextBox
        '
        Me.MENUNAMETextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_SYS_MENUBindingSource, "MENUNAME", True))
        Me.MENUNAMETextBox.Location = New System.Drawing.Point(130, 39)
        Me.MENUNAMETextBox.Size = New System.Drawing.Size(240, 21)
        Me.MENUNAMETextBox.TabIndex = 1
        MENUNAMELabel.Location = New System.Drawing.Point(12, 42)
        MENUNAMELabel.Text = "MENUNAME:"
        '
        'PARENTIDComboBox
        '
        Me.PARENTIDComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PARENTIDComboBox.Location = New System.Drawing.Point(130, 66)
        Me.PARENTIDComboBox.Size = New System.Drawing.Size(240, 21)
        Me.PARENTIDComboBox.TabIndex = 2
        PARENTIDLabel.Location = New System.Drawing.Point(12, 69)
        PARENTIDLabel.Text = "PARENTID:"
        '
        'OrderNumberTextBox
        '
        Me.OrderNumberTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_SYS_MENUBindingSource, "OrderNumber", True))
        Me.OrderNumberTextBox.Location = New System.Drawing.Point(130, 93)
        Me.OrderNumberTextBox.Size = New System.Drawing.Size(240, 21)
        Me.OrderNumberTextBox.TabIndex = 3
        OrderNumberLabel.Location = New System.Drawing.Point(12, 96)
        OrderNumberLabel.Text = "Order Number:"
        '
        'MenuParaTextBox
        '
        Me.MenuParaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_SYS_MENUBindingSource, "MenuPara", True))
        Me.MenuParaTextBox.Location = New System.Drawing.Point(130, 120)
        Me.MenuParaTextBox.Size = New System.Drawing.Size(240, 21)
        Me.MenuParaTextBox.TabIndex = 4
        MenuParaLabel.Location = New System.Drawing.Point(12, 123)
        MenuParaLabel.Text = "Menu Para:"
        '
        'Menu_ClassNameTextBox
        '
        Me.Menu_ClassNameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_SYS_MENUBindingSource, "Menu_ClassName", True))
        Me.Menu_ClassNameTextBox.Location = New System.Drawing.Point(130, 147)
        Me.Menu_ClassNameTextBox.Size = New System.Drawing.Size(240, 21)
        Me.Menu_ClassNameTextBox.TabIndex = 5
        Menu_ClassNameLabel.Location = New System.Drawing.Point(12, 150)
        Menu_ClassNameLabel.Text = "Class Name:"
        '
        'ToolTipTextTextBox
        '
        Me.ToolTipTextTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_SYS_MENUBindingSource, "ToolTipText", True))
        Me.ToolTipTextTextBox.Location = New System.Drawing.Point(130, 174)
        Me.ToolTipTextTextBox.Size = New System.Drawing.Size(240, 21)
        Me.ToolTipTextTextBox.TabIndex = 6
        ToolTipTextLabel.Location = New System.Drawing.Point(12, 177)
        ToolTipTextLabel.Text = "Tool Tip Text:"
        '
        'Image_NameTextBox
        '
        Me.Image_NameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_SYS_MENUBindingSource, "Image_Name", True))
        Me.Image_NameTextBox.Location = New System.Drawing.Point(130, 201)
        Me.Image_NameTextBox.Size = New System.Drawing.Size(240, 21)
        Me.Image_NameTextBox.TabIndex = 7
        Image_NameLabel.Location = New System.Drawing.Point(12, 204)
        Image_NameLabel.Text = "Image Name:"
        '
        'ShortcutKeysTextBox
        '
        Me.ShortcutKeysTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_SYS_MENUBindingSource, "ShortcutKeys", True))
        Me.ShortcutKeysTextBox.Location = New System.Drawing.Point(130, 228)
        Me.ShortcutKeysTextBox.Size = New System.Drawing.Size(240, 21)
        Me.ShortcutKeysTextBox.TabIndex = 8
        ShortcutKeysLabel.Location = New System.Drawing.Point(12, 231)
        ShortcutKeysLabel.Text = "Shortcut Keys:"
        '
        'cmbSysFlag
        '
        Me.cmbSysFlag.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSysFlag.Location = New System.Drawing.Point(130, 255)
        Me.cmbSysFlag.Size = New System.Drawing.Size(240, 21)
        Me.cmbSysFlag.TabIndex = 9
        Sys_FlagLabel.Location = New System.Drawing.Point(12, 258)
        Sys_FlagLabel.Text = "Sys Flag:"
        '
        'MEMOTextBox
        '
        Me.MEMOTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.T_SYS_MENUBindingSource, "MEMO", True))
        Me.MEMOTextBox.Location = New System.Drawing.Point(130, 282)
        Me.MEMOTextBox.Size = New System.Drawing.Size(240, 21)
        Me.MEMOTextBox.TabIndex = 10
        MEMOLabel.Location = New System.Drawing.Point(12, 285)
        MEMOLabel.Text = "MEMO:"
        '
        'Menu_WindowsStateCheckBox
        '
        Me.Menu_WindowsStateCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.T_SYS_MENUBindingSource, "Menu_WindowsState", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.Menu_WindowsStateCheckBox.Location = New System.Drawing.Point(12, 309)
        Me.Menu_WindowsStateCheckBox.Size = New System.Drawing.Size(125, 24)
        Me.Menu_WindowsStateCheckBox.TabIndex = 11
        Me.Menu_WindowsStateCheckBox.Text = "Windows State"
        '
        'Start_ModeCheckBox
        '
        Me.Start_ModeCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.T_SYS_MENUBindingSource, "Start_Mode", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.Start_ModeCheckBox.Location = New System.Drawing.Point(137, 309)
        Me.Start_ModeCheckBox.Size = New System.Drawing.Size(125, 24)
        Me.Start_ModeCheckBox.TabIndex = 12
        Me.Start_ModeCheckBox.Text = "Start Mode"
        '
        'IsSeparatorCheckBox
        '
        Me.IsSeparatorCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.T_SYS_MENUBindingSource, "IsSeparator", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.IsSeparatorCheckBox.Location = New System.Drawing.Point(262, 309)
        Me.IsSeparatorCheckBox.Size = New System.Drawing.Size(125, 24)
        Me.IsSeparatorCheckBox.TabIndex = 13
        Me.IsSeparatorCheckBox.Text = "Is Separator"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(214, 345)
        Me.btnOk.TabIndex = 14
        Me.btnOk.Text = "OK"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(295, 345)
        Me.ButtonCancel.TabIndex = 15
        Me.ButtonCancel.Text = "Cancel"
        '
        'frmDetail
        '
        Me.AcceptButton = Me.btnOk
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(384, 380)
        Me.Controls.Add(MENUIDLabel)
        Me.Controls.Add(Me.MENUIDTextBox)
        Me.Controls.Add(MENUNAMELabel)
        Me.Controls.Add(Me.MENUNAMETextBox)
        Me.Controls.Add(PARENTIDLabel)
        Me.Controls.Add(Me.PARENTIDComboBox)
        Me.Controls.Add(OrderNumberLabel)
        Me.Controls.Add(Me.OrderNumberTextBox)
        Me.Controls.Add(MenuParaLabel)
        Me.Controls.Add(Me.MenuParaTextBox)
        Me.Controls.Add(Menu_ClassNameLabel)
        Me.Controls.Add(Me.Menu_ClassNameTextBox)
        Me.Controls.Add(ToolTipTextLabel)
        Me.Controls.Add(Me.ToolTipTextTextBox)
        Me.Controls.Add(Image_NameLabel)
        Me.Controls.Add(Me.Image_NameTextBox)
        Me.Controls.Add(ShortcutKeysLabel)
        Me.Controls.Add(Me.ShortcutKeysTextBox)
        Me.Controls.Add(Sys_FlagLabel)
        Me.Controls.Add(Me.cmbSysFlag)
        Me.Controls.Add(MEMOLabel)
        Me.Controls.Add(Me.MEMOTextBox)
        Me.Controls.Add(Me.Menu_WindowsStateCheckBox)
        Me.Controls.Add(Me.Start_ModeCheckBox)
        Me.Controls.Add(Me.IsSeparatorCheckBox)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Text = "Menu"
    End Sub
End Class
