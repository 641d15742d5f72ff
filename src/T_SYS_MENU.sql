CREATE TABLE T_SYS_MENU (
    MENUID nvarchar(50) NOT NULL PRIMARY KEY,
    OrderNumber int NULL,
    MENUNAME nvarchar(50) NULL,
    MenuPara nvarchar(100) NULL,
    PARENTID nvarchar(50) NULL,
    Menu_ClassName nvarchar(100) NULL,
    ToolTipText nvarchar(100) NULL,
    Image_Name nvarchar(100) NULL,
    ShortcutKeys nvarchar(50) NULL,
    Menu_WindowsState nvarchar(10) NULL,
    Start_Mode nvarchar(10) NULL,
    MEMO nvarchar(200) NULL,
    Sys_Flag nvarchar(10) NULL,
    OPERATOR nvarchar(50) NULL,
    IsSeparator nvarchar(10) NULL,
    Used_Flag nvarchar(10) NULL,
    Update_Date datetime NULL
);
