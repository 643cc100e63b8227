Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label_Rx3 = New System.Windows.Forms.Label
        Me.Label_Rx2 = New System.Windows.Forms.Label
        Me.Label_Rx1 = New System.Windows.Forms.Label
        Me.TB_Rx3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TB_Rx2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TB_Rx1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ButtonX_Save = New DevComponents.DotNetBar.ButtonX
        Me.LabelRead = New System.Windows.Forms.Label
        Me.PanelRequest = New System.Windows.Forms.Panel
        Me.BTRequestData = New DevComponents.DotNetBar.ButtonX
        Me.TBWeight1 = New System.Windows.Forms.TextBox
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer_COM = New System.Windows.Forms.Timer(Me.components)
        Me.DataSet1 = New System.Data.DataSet
        Me.DataTable1 = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.PanelDemo = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Bar2 = New DevComponents.DotNetBar.Bar
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem
        Me.BT_StartSql = New DevComponents.DotNetBar.ButtonItem
        Me.BT_Exit = New DevComponents.DotNetBar.ButtonItem
        Me.BT_Data = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem
        Me.BT_XlsExportTab = New DevComponents.DotNetBar.ButtonItem
        Me.BT_XlsExportSemik = New DevComponents.DotNetBar.ButtonItem
        Me.BT_XmlExport = New DevComponents.DotNetBar.ButtonItem
        Me.BT_PagePreview = New DevComponents.DotNetBar.ButtonItem
        Me.BT_TablePrint = New DevComponents.DotNetBar.ButtonItem
        Me.BT_User = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem_AddonDisplay = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem_Extras = New DevComponents.DotNetBar.ButtonItem
        Me.BT_DebugMode = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem_LogFile = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem8 = New DevComponents.DotNetBar.ButtonItem
        Me.BT_ServiceReset = New DevComponents.DotNetBar.ButtonItem
        Me.BT_ServiceOpenIni = New DevComponents.DotNetBar.ButtonItem
        Me.BT_ServiceDelIni = New DevComponents.DotNetBar.ButtonItem
        Me.BT_Setup = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem
        Me.BT_Info = New DevComponents.DotNetBar.ButtonItem
        Me.LBVersion = New DevComponents.DotNetBar.LabelItem
        Me.DataGridViewX1 = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.TimeStamp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TypID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.User = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.F1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.F2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.F3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.F4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.F5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Rx1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Rx2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Rx3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ComboItem1 = New DevComponents.Editors.ComboItem
        Me.ComboItem2 = New DevComponents.Editors.ComboItem
        Me.Label_F2 = New System.Windows.Forms.Label
        Me.Label_F1 = New System.Windows.Forms.Label
        Me.TextBoxX_F2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TextBoxX_F1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label_F4 = New System.Windows.Forms.Label
        Me.TextBoxX_F4 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label_F3 = New System.Windows.Forms.Label
        Me.TextBoxX_F3 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SwitchButton2 = New DevComponents.DotNetBar.Controls.SwitchButton
        Me.SwitchButton1 = New DevComponents.DotNetBar.Controls.SwitchButton
        Me.Timer_LAN = New System.Windows.Forms.Timer(Me.components)
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TextBoxX_F5 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label_F5 = New System.Windows.Forms.Label
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.Panel_SQLWiegelisteHilfe = New System.Windows.Forms.Panel
        Me.LabelX_ArtText = New DevComponents.DotNetBar.LabelX
        Me.Label3_ArtTextHilfe = New System.Windows.Forms.Label
        Me.CBAutoMode = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Label2 = New System.Windows.Forms.Label
        Me.ReflectionLabel1 = New DevComponents.DotNetBar.Controls.ReflectionLabel
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx
        Me.RBFilterStxEtx = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.RBFilterAscii = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.RBFilterNullBytes = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Bar3 = New DevComponents.DotNetBar.Bar
        Me.LB_Status = New DevComponents.DotNetBar.LabelItem
        Me.LB_Connection = New DevComponents.DotNetBar.LabelItem
        Me.CheckBoxItem_SQLWiegelisteAktiv = New DevComponents.DotNetBar.CheckBoxItem
        Me.RB_SqlConnection = New System.Windows.Forms.RadioButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PanelEx_Sql = New DevComponents.DotNetBar.PanelEx
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.BindingNavigatorEx1 = New DevComponents.DotNetBar.Controls.BindingNavigatorEx(Me.components)
        Me.BindingNavigatorAddNewItem = New DevComponents.DotNetBar.ButtonItem
        Me.BindingNavigatorCountItem = New DevComponents.DotNetBar.LabelItem
        Me.BindingNavigatorDeleteItem = New DevComponents.DotNetBar.ButtonItem
        Me.BindingNavigatorMoveFirstItem = New DevComponents.DotNetBar.ButtonItem
        Me.BindingNavigatorMovePreviousItem = New DevComponents.DotNetBar.ButtonItem
        Me.BindingNavigatorPositionItem = New DevComponents.DotNetBar.TextBoxItem
        Me.BindingNavigatorMoveNextItem = New DevComponents.DotNetBar.ButtonItem
        Me.BindingNavigatorMoveLastItem = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem
        Me.dgv1 = New System.Windows.Forms.DataGridView
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.TextBox_SKUText = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.BindingNavigatorEx2 = New DevComponents.DotNetBar.Controls.BindingNavigatorEx(Me.components)
        Me.BindingNavigatorAddNewItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.BindingSource_SQLWiegelist = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingNavigatorCountItem1 = New DevComponents.DotNetBar.LabelItem
        Me.BindingNavigatorDeleteItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.BindingNavigatorMoveFirstItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.BindingNavigatorMovePreviousItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.BindingNavigatorPositionItem1 = New DevComponents.DotNetBar.TextBoxItem
        Me.BindingNavigatorMoveNextItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.BindingNavigatorMoveLastItem1 = New DevComponents.DotNetBar.ButtonItem
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem
        Me.BT_SQLBarcode = New DevComponents.DotNetBar.ButtonX
        Me.TB_SQLWiegelisteTableName = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.DGV_SqlHost = New DevComponents.DotNetBar.Controls.DataGridViewX
        Me.ItemNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SubItem = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemText = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel
        Me.TextBoxX_DataViewer = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem
        Me.BalloonTip1 = New DevComponents.DotNetBar.BalloonTip
        Me.PanelRequest.SuspendLayout()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDemo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.Panel_SQLWiegelisteHilfe.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        CType(Me.Bar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.PanelEx_Sql.SuspendLayout()
        CType(Me.BindingNavigatorEx1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuperTabControlPanel3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.BindingNavigatorEx2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource_SQLWiegelist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV_SqlHost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.SuspendLayout()
        'Label_Rx3
        Me.Label_Rx3.AutoSize = True
        Me.Label_Rx3.BackColor = System.Drawing.Color.Transparent
        Me.Label_Rx3.Location = New System.Drawing.Point(718, 43)
        Me.Label_Rx3.Name = "Label_Rx3"
        Me.Label_Rx3.Size = New System.Drawing.Size(58, 13)
        Me.Label_Rx3.TabIndex = 16
        Me.Label_Rx3.Text = "Label_Rx3"
        'Label_Rx2
        Me.Label_Rx2.AutoSize = True
        Me.Label_Rx2.BackColor = System.Drawing.Color.Transparent
        Me.Label_Rx2.Location = New System.Drawing.Point(361, 43)
        Me.Label_Rx2.Name = "Label_Rx2"
        Me.Label_Rx2.Size = New System.Drawing.Size(58, 13)
        Me.Label_Rx2.TabIndex = 15
        Me.Label_Rx2.Text = "Label_Rx2"
        'Label_Rx1
        Me.Label_Rx1.AutoSize = True
        Me.Label_Rx1.BackColor = System.Drawing.Color.Transparent
        Me.Label_Rx1.Location = New System.Drawing.Point(8, 43)
        Me.Label_Rx1.Name = "Label_Rx1"
        Me.Label_Rx1.Size = New System.Drawing.Size(58, 13)
        Me.Label_Rx1.TabIndex = 14
        Me.Label_Rx1.Text = "Label_Rx1"
        'TB_Rx3
        Me.TB_Rx3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB_Rx3.Border.Class = "TextBoxBorder"
        Me.TB_Rx3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_Rx3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Rx3.Location = New System.Drawing.Point(717, 63)
        Me.TB_Rx3.Name = "TB_Rx3"
        Me.TB_Rx3.ReadOnly = True
        Me.TB_Rx3.Size = New System.Drawing.Size(351, 26)
        Me.TB_Rx3.TabIndex = 13
        Me.TB_Rx3.TabStop = False
        Me.TB_Rx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TB_Rx2
        Me.TB_Rx2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB_Rx2.Border.Class = "TextBoxBorder"
        Me.TB_Rx2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_Rx2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Rx2.Location = New System.Drawing.Point(360, 63)
        Me.TB_Rx2.Name = "TB_Rx2"
        Me.TB_Rx2.ReadOnly = True
        Me.TB_Rx2.Size = New System.Drawing.Size(351, 26)
        Me.TB_Rx2.TabIndex = 12
        Me.TB_Rx2.TabStop = False
        Me.TB_Rx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TB_Rx1
        Me.TB_Rx1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TB_Rx1.Border.Class = "TextBoxBorder"
        Me.TB_Rx1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_Rx1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Rx1.Location = New System.Drawing.Point(3, 63)
        Me.TB_Rx1.Name = "TB_Rx1"
        Me.TB_Rx1.ReadOnly = True
        Me.TB_Rx1.Size = New System.Drawing.Size(351, 26)
        Me.TB_Rx1.TabIndex = 11
        Me.TB_Rx1.TabStop = False
        Me.TB_Rx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'ButtonX_Save
        Me.ButtonX_Save.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX_Save.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX_Save.Image = CType(resources.GetObject("ButtonX_Save.Image"), System.Drawing.Image)
        Me.ButtonX_Save.Location = New System.Drawing.Point(830, 99)
        Me.ButtonX_Save.Name = "ButtonX_Save"
        Me.ButtonX_Save.Size = New System.Drawing.Size(166, 50)
        Me.ButtonX_Save.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX_Save.TabIndex = 0
        Me.ButtonX_Save.Text = "t_ButtonSave"
        'LabelRead
        Me.LabelRead.AutoSize = True
        Me.LabelRead.BackColor = System.Drawing.Color.Transparent
        Me.LabelRead.Location = New System.Drawing.Point(966, 10)
        Me.LabelRead.Name = "LabelRead"
        Me.LabelRead.Size = New System.Drawing.Size(13, 13)
        Me.LabelRead.TabIndex = 10
        Me.LabelRead.Text = "0"
        'PanelRequest
        Me.PanelRequest.Controls.Add(Me.BTRequestData)
        Me.PanelRequest.Location = New System.Drawing.Point(468, 98)
        Me.PanelRequest.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelRequest.Name = "PanelRequest"
        Me.PanelRequest.Size = New System.Drawing.Size(183, 51)
        Me.PanelRequest.TabIndex = 9
        'BTRequestData
        Me.BTRequestData.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BTRequestData.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BTRequestData.Location = New System.Drawing.Point(6, 3)
        Me.BTRequestData.Name = "BTRequestData"
        Me.BTRequestData.Size = New System.Drawing.Size(166, 42)
        Me.BTRequestData.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BTRequestData.TabIndex = 1
        Me.BTRequestData.Text = "Get Data"
        'TBWeight1
        Me.TBWeight1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TBWeight1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBWeight1.Location = New System.Drawing.Point(285, 4)
        Me.TBWeight1.Margin = New System.Windows.Forms.Padding(4)
        Me.TBWeight1.Name = "TBWeight1"
        Me.TBWeight1.ReadOnly = True
        Me.TBWeight1.Size = New System.Drawing.Size(495, 28)
        Me.TBWeight1.TabIndex = 0
        Me.TBWeight1.TabStop = False
        Me.TBWeight1.Text = "0,00 kg"
        Me.TBWeight1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'SerialPort1
        Me.SerialPort1.Handshake = System.IO.Ports.Handshake.RequestToSend
        'Timer_COM
        Me.Timer_COM.Interval = 2000
        'DataSet1
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        'DataTable1
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn6, Me.DataColumn7, Me.DataColumn8, Me.DataColumn9, Me.DataColumn10, Me.DataColumn11, Me.DataColumn5})
        Me.DataTable1.TableName = "Table1"
        'DataColumn1
        Me.DataColumn1.ColumnName = "TimeStamp"
        Me.DataColumn1.DataType = GetType(Date)
        'DataColumn2
        Me.DataColumn2.ColumnName = "User"
        'DataColumn3
        Me.DataColumn3.Caption = "F1"
        Me.DataColumn3.ColumnName = "F1"
        'DataColumn4
        Me.DataColumn4.Caption = "F2"
        Me.DataColumn4.ColumnName = "F2"
        'DataColumn6
        Me.DataColumn6.Caption = "F3"
        Me.DataColumn6.ColumnName = "F3"
        'DataColumn7
        Me.DataColumn7.Caption = "F4"
        Me.DataColumn7.ColumnName = "F4"
        'DataColumn8
        Me.DataColumn8.Caption = "F5"
        Me.DataColumn8.ColumnName = "F5"
        'DataColumn9
        Me.DataColumn9.Caption = "Rx1"
        Me.DataColumn9.ColumnName = "Rx1"
        'DataColumn10
        Me.DataColumn10.Caption = "Rx2"
        Me.DataColumn10.ColumnName = "Rx2"
        'DataColumn11
        Me.DataColumn11.Caption = "Rx3"
        Me.DataColumn11.ColumnName = "Rx3"
        'DataColumn5
        Me.DataColumn5.Caption = "TypID"
        Me.DataColumn5.ColumnName = "TypID"
        'BindingSource1
        Me.BindingSource1.DataMember = "Table1"
        Me.BindingSource1.DataSource = Me.DataSet1
        'PanelDemo
        Me.PanelDemo.BackColor = System.Drawing.Color.Black
        Me.PanelDemo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelDemo.Controls.Add(Me.Label1)
        Me.PanelDemo.Location = New System.Drawing.Point(285, 74)
        Me.PanelDemo.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelDemo.Name = "PanelDemo"
        Me.PanelDemo.Size = New System.Drawing.Size(574, 47)
        Me.PanelDemo.TabIndex = 13
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(49, 7)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(375, 20)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "DemoVersion - Demo Version - Demo Version"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Panel1
        Me.Panel1.Controls.Add(Me.Bar2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1101, 33)
        Me.Panel1.TabIndex = 15
        'Bar2
        Me.Bar2.AntiAlias = True
        Me.Bar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar2.DockSide = DevComponents.DotNetBar.eDockSide.Top
        Me.Bar2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem5, Me.BT_Data, Me.BT_User, Me.ButtonItem_AddonDisplay, Me.ButtonItem_Extras, Me.ButtonItem7, Me.LBVersion})
        Me.Bar2.ItemSpacing = 20
        Me.Bar2.Location = New System.Drawing.Point(0, 0)
        Me.Bar2.Name = "Bar2"
        Me.Bar2.Size = New System.Drawing.Size(1101, 25)
        Me.Bar2.Stretch = True
        Me.Bar2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar2.TabIndex = 2
        Me.Bar2.TabStop = False
        Me.Bar2.Text = "Bar2"
        'ButtonItem5
        Me.ButtonItem5.AutoExpandOnClick = True
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.ShowSubItems = False
        Me.ButtonItem5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BT_StartSql, Me.BT_Exit})
        Me.ButtonItem5.Text = "Software"
        'BT_StartSql
        Me.BT_StartSql.Image = CType(resources.GetObject("BT_StartSql.Image"), System.Drawing.Image)
        Me.BT_StartSql.Name = "BT_StartSql"
        Me.BT_StartSql.Text = "Start SQL Mode: Connect"
        'BT_Exit
        Me.BT_Exit.BeginGroup = True
        Me.BT_Exit.Image = CType(resources.GetObject("BT_Exit.Image"), System.Drawing.Image)
        Me.BT_Exit.Name = "BT_Exit"
        Me.BT_Exit.Text = "Exit"
        'BT_Data
        Me.BT_Data.AutoExpandOnClick = True
        Me.BT_Data.Name = "BT_Data"
        Me.BT_Data.ShowSubItems = False
        Me.BT_Data.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem6, Me.BT_XmlExport, Me.BT_PagePreview, Me.BT_TablePrint})
        Me.BT_Data.Text = "Daten"
        'ButtonItem6
        Me.ButtonItem6.Image = CType(resources.GetObject("ButtonItem6.Image"), System.Drawing.Image)
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BT_XlsExportTab, Me.BT_XlsExportSemik})
        Me.ButtonItem6.Text = "Save XLS / CSV ..."
        'BT_XlsExportTab
        Me.BT_XlsExportTab.Name = "BT_XlsExportTab"
        Me.BT_XlsExportTab.Text = "Delimiter TAB"
        'BT_XlsExportSemik
        Me.BT_XlsExportSemik.Name = "BT_XlsExportSemik"
        Me.BT_XlsExportSemik.Text = "Delimiter ;"
        'BT_XmlExport
        Me.BT_XmlExport.Image = CType(resources.GetObject("BT_XmlExport.Image"), System.Drawing.Image)
        Me.BT_XmlExport.Name = "BT_XmlExport"
        Me.BT_XmlExport.Text = "Save XML"
        'BT_PagePreview
        Me.BT_PagePreview.BeginGroup = True
        Me.BT_PagePreview.Image = CType(resources.GetObject("BT_PagePreview.Image"), System.Drawing.Image)
        Me.BT_PagePreview.Name = "BT_PagePreview"
        Me.BT_PagePreview.Text = "Tabelle Seitenansicht"
        'BT_TablePrint
        Me.BT_TablePrint.Image = CType(resources.GetObject("BT_TablePrint.Image"), System.Drawing.Image)
        Me.BT_TablePrint.Name = "BT_TablePrint"
        Me.BT_TablePrint.Text = "Tabelle Drucken"
        'BT_User
        Me.BT_User.Name = "BT_User"
        Me.BT_User.Text = "User"
        'ButtonItem_AddonDisplay
        Me.ButtonItem_AddonDisplay.Name = "ButtonItem_AddonDisplay"
        Me.ButtonItem_AddonDisplay.Text = "Addon Display"
        'ButtonItem_Extras
        Me.ButtonItem_Extras.AutoExpandOnClick = True
        Me.ButtonItem_Extras.Name = "ButtonItem_Extras"
        Me.ButtonItem_Extras.ShowSubItems = False
        Me.ButtonItem_Extras.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BT_DebugMode, Me.ButtonItem_LogFile, Me.ButtonItem1, Me.ButtonItem3, Me.ButtonItem8, Me.BT_Setup})
        Me.ButtonItem_Extras.Text = "Extras"
        'BT_DebugMode
        Me.BT_DebugMode.AutoCheckOnClick = True
        Me.BT_DebugMode.Name = "BT_DebugMode"
        Me.BT_DebugMode.Text = "Start/Stop Debug Mode"
        'ButtonItem_LogFile
        Me.ButtonItem_LogFile.AutoCheckOnClick = True
        Me.ButtonItem_LogFile.Name = "ButtonItem_LogFile"
        Me.ButtonItem_LogFile.Text = "Start/Stop Service Log"
        'ButtonItem1
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "Sreen Resolution"
        'ButtonItem3
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "Test"
        'ButtonItem8
        Me.ButtonItem8.BeginGroup = True
        Me.ButtonItem8.Name = "ButtonItem8"
        Me.ButtonItem8.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BT_ServiceReset, Me.BT_ServiceOpenIni, Me.BT_ServiceDelIni})
        Me.ButtonItem8.Text = "Service"
        'BT_ServiceReset
        Me.BT_ServiceReset.Name = "BT_ServiceReset"
        Me.BT_ServiceReset.Text = "xxResetVoreinstellungen"
        'BT_ServiceOpenIni
        Me.BT_ServiceOpenIni.BeginGroup = True
        Me.BT_ServiceOpenIni.Name = "BT_ServiceOpenIni"
        Me.BT_ServiceOpenIni.Text = "Open Service Path"
        'BT_ServiceDelIni
        Me.BT_ServiceDelIni.Name = "BT_ServiceDelIni"
        Me.BT_ServiceDelIni.Text = "Delete INI File"
        'BT_Setup
        Me.BT_Setup.BeginGroup = True
        Me.BT_Setup.Image = CType(resources.GetObject("BT_Setup.Image"), System.Drawing.Image)
        Me.BT_Setup.Name = "BT_Setup"
        Me.BT_Setup.Text = "Setup..."
        'ButtonItem7
        Me.ButtonItem7.AutoExpandOnClick = True
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.ShowSubItems = False
        Me.ButtonItem7.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BT_Info})
        Me.ButtonItem7.Text = "?"
        'BT_Info
        Me.BT_Info.Name = "BT_Info"
        Me.BT_Info.Text = "Info"
        'LBVersion
        Me.LBVersion.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LBVersion.BeginGroup = True
        Me.LBVersion.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LBVersion.Name = "LBVersion"
        Me.LBVersion.Text = "LBVersion"
        'DataGridViewX1
        Me.DataGridViewX1.AllowUserToAddRows = False
        Me.DataGridViewX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewX1.AutoGenerateColumns = False
        Me.DataGridViewX1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewX1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TimeStamp, Me.TypID, Me.User, Me.F1, Me.F2, Me.F3, Me.F4, Me.F5, Me.Rx1, Me.Rx2, Me.Rx3})
        Me.DataGridViewX1.DataSource = Me.BindingSource1
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewX1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewX1.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DataGridViewX1.Location = New System.Drawing.Point(22, 35)
        Me.DataGridViewX1.Name = "DataGridViewX1"
        Me.DataGridViewX1.RowTemplate.Height = 24
        Me.DataGridViewX1.Size = New System.Drawing.Size(1036, 252)
        Me.DataGridViewX1.TabIndex = 19
        'TimeStamp
        Me.TimeStamp.DataPropertyName = "TimeStamp"
        Me.TimeStamp.HeaderText = "TimeStamp"
        Me.TimeStamp.Name = "TimeStamp"
        'TypID
        Me.TypID.DataPropertyName = "TypID"
        Me.TypID.HeaderText = "TypID"
        Me.TypID.Name = "TypID"
        'User
        Me.User.DataPropertyName = "User"
        Me.User.HeaderText = "User"
        Me.User.Name = "User"
        'F1
        Me.F1.DataPropertyName = "F1"
        Me.F1.HeaderText = "F1"
        Me.F1.Name = "F1"
        'F2
        Me.F2.DataPropertyName = "F2"
        Me.F2.HeaderText = "F2"
        Me.F2.Name = "F2"
        'F3
        Me.F3.DataPropertyName = "F3"
        Me.F3.HeaderText = "F3"
        Me.F3.Name = "F3"
        'F4
        Me.F4.DataPropertyName = "F4"
        Me.F4.HeaderText = "F4"
        Me.F4.Name = "F4"
        'F5
        Me.F5.DataPropertyName = "F5"
        Me.F5.HeaderText = "F5"
        Me.F5.Name = "F5"
        'Rx1
        Me.Rx1.DataPropertyName = "Rx1"
        Me.Rx1.HeaderText = "Rx1"
        Me.Rx1.Name = "Rx1"
        'Rx2
        Me.Rx2.DataPropertyName = "Rx2"
        Me.Rx2.HeaderText = "Rx2"
        Me.Rx2.Name = "Rx2"
        'Rx3
        Me.Rx3.DataPropertyName = "Rx3"
        Me.Rx3.HeaderText = "Rx3"
        Me.Rx3.Name = "Rx3"
        'ComboItem1
        Me.ComboItem1.Text = "; (Semikolon)"
        'ComboItem2
        Me.ComboItem2.Text = "Tab"
        'Label_F2
        Me.Label_F2.AutoSize = True
        Me.Label_F2.BackColor = System.Drawing.Color.Transparent
        Me.Label_F2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_F2.Location = New System.Drawing.Point(361, 10)
        Me.Label_F2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_F2.Name = "Label_F2"
        Me.Label_F2.Size = New System.Drawing.Size(60, 13)
        Me.Label_F2.TabIndex = 11
        Me.Label_F2.Text = "t_Label_F2"
        'Label_F1
        Me.Label_F1.AutoSize = True
        Me.Label_F1.BackColor = System.Drawing.Color.Transparent
        Me.Label_F1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_F1.Location = New System.Drawing.Point(8, 10)
        Me.Label_F1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_F1.Name = "Label_F1"
        Me.Label_F1.Size = New System.Drawing.Size(60, 13)
        Me.Label_F1.TabIndex = 10
        Me.Label_F1.Text = "t_Label_F1"
        'TextBoxX_F2
        Me.TextBoxX_F2.Border.Class = "TextBoxBorder"
        Me.TextBoxX_F2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_F2.ButtonCustom.Image = CType(resources.GetObject("TextBoxX_F2.ButtonCustom.Image"), System.Drawing.Image)
        Me.TextBoxX_F2.ButtonCustom.Visible = True
        Me.TextBoxX_F2.FocusHighlightEnabled = True
        Me.TextBoxX_F2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX_F2.Location = New System.Drawing.Point(360, 30)
        Me.TextBoxX_F2.Name = "TextBoxX_F2"
        Me.TextBoxX_F2.Size = New System.Drawing.Size(351, 26)
        Me.TextBoxX_F2.TabIndex = 1
        Me.TextBoxX_F2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'TextBoxX_F1
        Me.TextBoxX_F1.Border.Class = "TextBoxBorder"
        Me.TextBoxX_F1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_F1.ButtonCustom.Image = CType(resources.GetObject("TextBoxX_F1.ButtonCustom.Image"), System.Drawing.Image)
        Me.TextBoxX_F1.ButtonCustom.Visible = True
        Me.TextBoxX_F1.FocusHighlightEnabled = True
        Me.TextBoxX_F1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX_F1.Location = New System.Drawing.Point(3, 30)
        Me.TextBoxX_F1.Name = "TextBoxX_F1"
        Me.TextBoxX_F1.Size = New System.Drawing.Size(351, 26)
        Me.TextBoxX_F1.TabIndex = 0
        Me.TextBoxX_F1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label_F4
        Me.Label_F4.AutoSize = True
        Me.Label_F4.BackColor = System.Drawing.Color.Transparent
        Me.Label_F4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_F4.Location = New System.Drawing.Point(8, 63)
        Me.Label_F4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_F4.Name = "Label_F4"
        Me.Label_F4.Size = New System.Drawing.Size(60, 13)
        Me.Label_F4.TabIndex = 7
        Me.Label_F4.Text = "t_Label_F4"
        'TextBoxX_F4
        Me.TextBoxX_F4.Border.Class = "TextBoxBorder"
        Me.TextBoxX_F4.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_F4.ButtonCustom.Image = CType(resources.GetObject("TextBoxX_F4.ButtonCustom.Image"), System.Drawing.Image)
        Me.TextBoxX_F4.ButtonCustom.Visible = True
        Me.TextBoxX_F4.FocusHighlightEnabled = True
        Me.TextBoxX_F4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX_F4.Location = New System.Drawing.Point(3, 83)
        Me.TextBoxX_F4.Name = "TextBoxX_F4"
        Me.TextBoxX_F4.Size = New System.Drawing.Size(351, 26)
        Me.TextBoxX_F4.TabIndex = 3
        Me.TextBoxX_F4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label_F3
        Me.Label_F3.AutoSize = True
        Me.Label_F3.BackColor = System.Drawing.Color.Transparent
        Me.Label_F3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_F3.Location = New System.Drawing.Point(718, 10)
        Me.Label_F3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_F3.Name = "Label_F3"
        Me.Label_F3.Size = New System.Drawing.Size(60, 13)
        Me.Label_F3.TabIndex = 5
        Me.Label_F3.Text = "t_Label_F3"
        'TextBoxX_F3
        Me.TextBoxX_F3.Border.Class = "TextBoxBorder"
        Me.TextBoxX_F3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_F3.ButtonCustom.Image = CType(resources.GetObject("TextBoxX_F3.ButtonCustom.Image"), System.Drawing.Image)
        Me.TextBoxX_F3.ButtonCustom.Visible = True
        Me.TextBoxX_F3.FocusHighlightEnabled = True
        Me.TextBoxX_F3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX_F3.Location = New System.Drawing.Point(717, 30)
        Me.TextBoxX_F3.Name = "TextBoxX_F3"
        Me.TextBoxX_F3.Size = New System.Drawing.Size(351, 26)
        Me.TextBoxX_F3.TabIndex = 2
        Me.TextBoxX_F3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'SwitchButton2
        Me.SwitchButton2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SwitchButton2.Location = New System.Drawing.Point(159, 3)
        Me.SwitchButton2.Name = "SwitchButton2"
        Me.SwitchButton2.OffText = "TCP Network"
        Me.SwitchButton2.OnText = "TCP ON"
        Me.SwitchButton2.Size = New System.Drawing.Size(150, 31)
        Me.SwitchButton2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SwitchButton2.TabIndex = 22
        'SwitchButton1
        Me.SwitchButton1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.SwitchButton1.Location = New System.Drawing.Point(3, 3)
        Me.SwitchButton1.Name = "SwitchButton1"
        Me.SwitchButton1.OffText = "RS232 COM"
        Me.SwitchButton1.OnText = "RS232 ON"
        Me.SwitchButton1.Size = New System.Drawing.Size(150, 31)
        Me.SwitchButton1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.SwitchButton1.TabIndex = 21
        'Timer_LAN
        Me.Timer_LAN.Interval = 2000
        'GroupPanel1
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.GroupPanel1.Controls.Add(Me.TextBoxX_F5)
        Me.GroupPanel1.Controls.Add(Me.Label_F5)
        Me.GroupPanel1.Controls.Add(Me.TextBoxX_F4)
        Me.GroupPanel1.Controls.Add(Me.Label_F4)
        Me.GroupPanel1.Controls.Add(Me.TextBoxX_F2)
        Me.GroupPanel1.Controls.Add(Me.Label_F2)
        Me.GroupPanel1.Controls.Add(Me.TextBoxX_F3)
        Me.GroupPanel1.Controls.Add(Me.Label_F3)
        Me.GroupPanel1.Controls.Add(Me.Label_F1)
        Me.GroupPanel1.Controls.Add(Me.TextBoxX_F1)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(9, 105)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(1079, 146)
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 17
        Me.GroupPanel1.Text = "t_AddOnData"
        'TextBoxX_F5
        Me.TextBoxX_F5.Border.Class = "TextBoxBorder"
        Me.TextBoxX_F5.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_F5.ButtonCustom.Image = CType(resources.GetObject("TextBoxX_F5.ButtonCustom.Image"), System.Drawing.Image)
        Me.TextBoxX_F5.ButtonCustom.Visible = True
        Me.TextBoxX_F5.FocusHighlightEnabled = True
        Me.TextBoxX_F5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX_F5.Location = New System.Drawing.Point(360, 83)
        Me.TextBoxX_F5.Name = "TextBoxX_F5"
        Me.TextBoxX_F5.Size = New System.Drawing.Size(351, 26)
        Me.TextBoxX_F5.TabIndex = 13
        Me.TextBoxX_F5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Label_F5
        Me.Label_F5.AutoSize = True
        Me.Label_F5.BackColor = System.Drawing.Color.Transparent
        Me.Label_F5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_F5.Location = New System.Drawing.Point(361, 63)
        Me.Label_F5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label_F5.Name = "Label_F5"
        Me.Label_F5.Size = New System.Drawing.Size(60, 13)
        Me.Label_F5.TabIndex = 12
        Me.Label_F5.Text = "t_Label_F5"
        'GroupPanel2
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.Panel_SQLWiegelisteHilfe)
        Me.GroupPanel2.Controls.Add(Me.TBWeight1)
        Me.GroupPanel2.Controls.Add(Me.CBAutoMode)
        Me.GroupPanel2.Controls.Add(Me.PanelRequest)
        Me.GroupPanel2.Controls.Add(Me.Label2)
        Me.GroupPanel2.Controls.Add(Me.ButtonX_Save)
        Me.GroupPanel2.Controls.Add(Me.LabelRead)
        Me.GroupPanel2.Controls.Add(Me.TB_Rx3)
        Me.GroupPanel2.Controls.Add(Me.Label_Rx3)
        Me.GroupPanel2.Controls.Add(Me.Label_Rx1)
        Me.GroupPanel2.Controls.Add(Me.Label_Rx2)
        Me.GroupPanel2.Controls.Add(Me.TB_Rx2)
        Me.GroupPanel2.Controls.Add(Me.TB_Rx1)
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Location = New System.Drawing.Point(9, 257)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(1079, 178)
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 18
        Me.GroupPanel2.Text = "t_LabelComData"
        'Panel_SQLWiegelisteHilfe
        Me.Panel_SQLWiegelisteHilfe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel_SQLWiegelisteHilfe.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel_SQLWiegelisteHilfe.Controls.Add(Me.LabelX_ArtText)
        Me.Panel_SQLWiegelisteHilfe.Controls.Add(Me.Label3_ArtTextHilfe)
        Me.Panel_SQLWiegelisteHilfe.Location = New System.Drawing.Point(11, 98)
        Me.Panel_SQLWiegelisteHilfe.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel_SQLWiegelisteHilfe.Name = "Panel_SQLWiegelisteHilfe"
        Me.Panel_SQLWiegelisteHilfe.Size = New System.Drawing.Size(449, 55)
        Me.Panel_SQLWiegelisteHilfe.TabIndex = 15
        Me.Panel_SQLWiegelisteHilfe.Visible = False
        'LabelX_ArtText
        Me.LabelX_ArtText.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX_ArtText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX_ArtText.ForeColor = System.Drawing.Color.Yellow
        Me.LabelX_ArtText.Location = New System.Drawing.Point(3, 24)
        Me.LabelX_ArtText.Name = "LabelX_ArtText"
        Me.LabelX_ArtText.Size = New System.Drawing.Size(439, 24)
        Me.LabelX_ArtText.TabIndex = 15
        Me.LabelX_ArtText.Text = "LabelX_ArtText"
        'Label3_ArtTextHilfe
        Me.Label3_ArtTextHilfe.AutoSize = True
        Me.Label3_ArtTextHilfe.BackColor = System.Drawing.Color.Black
        Me.Label3_ArtTextHilfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3_ArtTextHilfe.ForeColor = System.Drawing.Color.Yellow
        Me.Label3_ArtTextHilfe.Location = New System.Drawing.Point(0, 1)
        Me.Label3_ArtTextHilfe.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3_ArtTextHilfe.Name = "Label3_ArtTextHilfe"
        Me.Label3_ArtTextHilfe.Size = New System.Drawing.Size(127, 13)
        Me.Label3_ArtTextHilfe.TabIndex = 14
        Me.Label3_ArtTextHilfe.Text = "t_Bitte_Artikel_verwiegen"
        Me.Label3_ArtTextHilfe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'CBAutoMode
        Me.CBAutoMode.BackColor = System.Drawing.Color.Transparent
        Me.CBAutoMode.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CBAutoMode.Location = New System.Drawing.Point(658, 126)
        Me.CBAutoMode.Name = "CBAutoMode"
        Me.CBAutoMode.Size = New System.Drawing.Size(166, 23)
        Me.CBAutoMode.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CBAutoMode.TabIndex = 19
        Me.CBAutoMode.Text = "AutomaticMode"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(897, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Counter:"
        'ReflectionLabel1
        Me.ReflectionLabel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReflectionLabel1.Location = New System.Drawing.Point(598, 36)
        Me.ReflectionLabel1.Name = "ReflectionLabel1"
        Me.ReflectionLabel1.Size = New System.Drawing.Size(490, 70)
        Me.ReflectionLabel1.TabIndex = 18
        Me.ReflectionLabel1.Text = "<b><font size=""+6""><i>(c) DRAROLIO </i><font color=""#B02B2C"">PC Waage Win<" & _
            "/font></font></b>"
        'GroupPanel3
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.SwitchButton2)
        Me.GroupPanel3.Controls.Add(Me.SwitchButton1)
        Me.GroupPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel3.Location = New System.Drawing.Point(9, 36)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(504, 63)
        Me.GroupPanel3.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderBottomWidth = 1
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderLeftWidth = 1
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderRightWidth = 1
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderTopWidth = 1
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel3.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.TabIndex = 19
        Me.GroupPanel3.Text = "Start"
        'PanelEx1
        Me.PanelEx1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelEx1.CanvasColor = System.Drawing.Color.Maroon
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.RBFilterStxEtx)
        Me.PanelEx1.Controls.Add(Me.RBFilterAscii)
        Me.PanelEx1.Controls.Add(Me.RBFilterNullBytes)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Location = New System.Drawing.Point(819, 779)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(240, 23)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 20
        'RBFilterStxEtx
        Me.RBFilterStxEtx.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RBFilterStxEtx.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RBFilterStxEtx.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBFilterStxEtx.Location = New System.Drawing.Point(162, 3)
        Me.RBFilterStxEtx.Name = "RBFilterStxEtx"
        Me.RBFilterStxEtx.Size = New System.Drawing.Size(76, 20)
        Me.RBFilterStxEtx.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RBFilterStxEtx.TabIndex = 29
        Me.RBFilterStxEtx.Text = "STX ETX"
        'RBFilterAscii
        Me.RBFilterAscii.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RBFilterAscii.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RBFilterAscii.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBFilterAscii.Location = New System.Drawing.Point(93, 3)
        Me.RBFilterAscii.Name = "RBFilterAscii"
        Me.RBFilterAscii.Size = New System.Drawing.Size(63, 20)
        Me.RBFilterAscii.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RBFilterAscii.TabIndex = 28
        Me.RBFilterAscii.Text = "ASCII"
        'RBFilterNullBytes
        Me.RBFilterNullBytes.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RBFilterNullBytes.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RBFilterNullBytes.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RBFilterNullBytes.Location = New System.Drawing.Point(3, 3)
        Me.RBFilterNullBytes.Name = "RBFilterNullBytes"
        Me.RBFilterNullBytes.Size = New System.Drawing.Size(84, 20)
        Me.RBFilterNullBytes.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RBFilterNullBytes.TabIndex = 27
        Me.RBFilterNullBytes.Text = "NULL Bytes"
        'Bar3
        Me.Bar3.AlwaysDisplayDockTab = True
        Me.Bar3.AntiAlias = True
        Me.Bar3.BarType = DevComponents.DotNetBar.eBarType.StatusBar
        Me.Bar3.CanDockTop = False
        Me.Bar3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LB_Status, Me.LB_Connection, Me.CheckBoxItem_SQLWiegelisteAktiv})
        Me.Bar3.Location = New System.Drawing.Point(0, 0)
        Me.Bar3.Name = "Bar3"
        Me.Bar3.RoundCorners = False
        Me.Bar3.Size = New System.Drawing.Size(615, 26)
        Me.Bar3.Stretch = True
        Me.Bar3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar3.TabIndex = 22
        Me.Bar3.TabStop = False
        Me.Bar3.Text = "---"
        'LB_Status
        Me.LB_Status.Name = "LB_Status"
        Me.LB_Status.Text = "OFFLINE"
        'LB_Connection
        Me.LB_Connection.BeginGroup = True
        Me.LB_Connection.Name = "LB_Connection"
        Me.LB_Connection.Text = "---"
        'CheckBoxItem_SQLWiegelisteAktiv
        Me.CheckBoxItem_SQLWiegelisteAktiv.AutoCheck = False
        Me.CheckBoxItem_SQLWiegelisteAktiv.BeginGroup = True
        Me.CheckBoxItem_SQLWiegelisteAktiv.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CheckBoxItem_SQLWiegelisteAktiv.Name = "CheckBoxItem_SQLWiegelisteAktiv"
        Me.CheckBoxItem_SQLWiegelisteAktiv.Text = "t_SQL_Wiegeliste"
        'RB_SqlConnection
        Me.RB_SqlConnection.AutoCheck = False
        Me.RB_SqlConnection.AutoSize = True
        Me.RB_SqlConnection.BackColor = System.Drawing.Color.Transparent
        Me.RB_SqlConnection.Checked = True
        Me.RB_SqlConnection.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_SqlConnection.Location = New System.Drawing.Point(3, 3)
        Me.RB_SqlConnection.Name = "RB_SqlConnection"
        Me.RB_SqlConnection.Size = New System.Drawing.Size(119, 17)
        Me.RB_SqlConnection.TabIndex = 2
        Me.RB_SqlConnection.Text = "SQL Mode Running"
        Me.RB_SqlConnection.UseVisualStyleBackColor = False
        'Panel2
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.Bar3)
        Me.Panel2.Location = New System.Drawing.Point(0, 779)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(615, 26)
        Me.Panel2.TabIndex = 24
        'PanelEx_Sql
        Me.PanelEx_Sql.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelEx_Sql.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx_Sql.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.PanelEx_Sql.Controls.Add(Me.RB_SqlConnection)
        Me.PanelEx_Sql.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx_Sql.Location = New System.Drawing.Point(636, 779)
        Me.PanelEx_Sql.Name = "PanelEx_Sql"
        Me.PanelEx_Sql.Size = New System.Drawing.Size(163, 26)
        Me.PanelEx_Sql.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx_Sql.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx_Sql.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx_Sql.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx_Sql.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx_Sql.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx_Sql.Style.GradientAngle = 90
        Me.PanelEx_Sql.TabIndex = 25
        Me.PanelEx_Sql.Visible = False
        'BindingNavigatorEx1
        Me.BindingNavigatorEx1.AddNewRecordButton = Me.BindingNavigatorAddNewItem
        Me.BindingNavigatorEx1.AntiAlias = True
        Me.BindingNavigatorEx1.BindingSource = Me.BindingSource1
        Me.BindingNavigatorEx1.CountLabel = Me.BindingNavigatorCountItem
        Me.BindingNavigatorEx1.CountLabelFormat = "of {0}"
        Me.BindingNavigatorEx1.DeleteButton = Me.BindingNavigatorDeleteItem
        Me.BindingNavigatorEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BindingNavigatorEx1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.BindingNavigatorEx1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BindingNavigatorEx1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.ButtonItem2})
        Me.BindingNavigatorEx1.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigatorEx1.MoveFirstButton = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigatorEx1.MoveLastButton = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigatorEx1.MoveNextButton = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigatorEx1.MovePreviousButton = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigatorEx1.Name = "BindingNavigatorEx1"
        Me.BindingNavigatorEx1.PositionTextBox = Me.BindingNavigatorPositionItem
        Me.BindingNavigatorEx1.Size = New System.Drawing.Size(1077, 25)
        Me.BindingNavigatorEx1.Stretch = True
        Me.BindingNavigatorEx1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BindingNavigatorEx1.TabIndex = 22
        Me.BindingNavigatorEx1.TabStop = False
        Me.BindingNavigatorEx1.Text = "BindingNavigatorEx1"
        'BindingNavigatorAddNewItem
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.Text = "Add new"
        Me.BindingNavigatorAddNewItem.Visible = False
        'BindingNavigatorCountItem
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Text = "of {0}"
        'BindingNavigatorDeleteItem
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.Text = "Delete"
        Me.BindingNavigatorDeleteItem.Visible = False
        'BindingNavigatorMoveFirstItem
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        'BindingNavigatorMovePreviousItem
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        'BindingNavigatorPositionItem
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.BeginGroup = True
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Text = "-1"
        Me.BindingNavigatorPositionItem.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.BindingNavigatorPositionItem.TextBoxWidth = 54
        Me.BindingNavigatorPositionItem.WatermarkColor = System.Drawing.SystemColors.GrayText
        'BindingNavigatorMoveNextItem
        Me.BindingNavigatorMoveNextItem.BeginGroup = True
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        'BindingNavigatorMoveLastItem
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        'ButtonItem2
        Me.ButtonItem2.BeginGroup = True
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "Resize"
        'dgv1
        Me.dgv1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1.Location = New System.Drawing.Point(228, 128)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.RowTemplate.Height = 24
        Me.dgv1.Size = New System.Drawing.Size(705, 98)
        Me.dgv1.TabIndex = 21
        Me.dgv1.TabStop = False
        Me.dgv1.Visible = False
        'SuperTabControl1
        Me.SuperTabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SuperTabControl1.ControlBox.CloseBox.Name = ""
        Me.SuperTabControl1.ControlBox.MenuBox.Name = ""
        Me.SuperTabControl1.ControlBox.Name = ""
        Me.SuperTabControl1.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabControl1.ControlBox.MenuBox, Me.SuperTabControl1.ControlBox.CloseBox})
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel3)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperTabControl1.Location = New System.Drawing.Point(12, 441)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = True
        Me.SuperTabControl1.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.SuperTabControl1.Size = New System.Drawing.Size(1077, 329)
        Me.SuperTabControl1.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SuperTabControl1.TabHorizontalSpacing = 10
        Me.SuperTabControl1.TabIndex = 27
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2, Me.SuperTabItem3})
        Me.SuperTabControl1.TabVerticalSpacing = 8
        Me.SuperTabControl1.Text = "SuperTabControl1"
        'SuperTabControlPanel3
        Me.SuperTabControlPanel3.Controls.Add(Me.TextBox_SKUText)
        Me.SuperTabControlPanel3.Controls.Add(Me.Panel3)
        Me.SuperTabControlPanel3.Controls.Add(Me.BT_SQLBarcode)
        Me.SuperTabControlPanel3.Controls.Add(Me.TB_SQLWiegelisteTableName)
        Me.SuperTabControlPanel3.Controls.Add(Me.DGV_SqlHost)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(1077, 329)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.SuperTabItem3
        'TextBox_SKUText
        Me.TextBox_SKUText.Border.Class = "TextBoxBorder"
        Me.TextBox_SKUText.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_SKUText.Location = New System.Drawing.Point(683, 6)
        Me.TextBox_SKUText.Name = "TextBox_SKUText"
        Me.TextBox_SKUText.PreventEnterBeep = True
        Me.TextBox_SKUText.ReadOnly = True
        Me.TextBox_SKUText.Size = New System.Drawing.Size(385, 22)
        Me.TextBox_SKUText.TabIndex = 8
        Me.TextBox_SKUText.TabStop = False
        Me.TextBox_SKUText.WatermarkText = "SKU Art Text"
        'Panel3
        Me.Panel3.Controls.Add(Me.BindingNavigatorEx2)
        Me.Panel3.Location = New System.Drawing.Point(170, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(249, 30)
        Me.Panel3.TabIndex = 7
        'BindingNavigatorEx2
        Me.BindingNavigatorEx2.AddNewRecordButton = Me.BindingNavigatorAddNewItem1
        Me.BindingNavigatorEx2.AntiAlias = True
        Me.BindingNavigatorEx2.BindingSource = Me.BindingSource_SQLWiegelist
        Me.BindingNavigatorEx2.CountLabel = Me.BindingNavigatorCountItem1
        Me.BindingNavigatorEx2.CountLabelFormat = "of {0}"
        Me.BindingNavigatorEx2.DeleteButton = Me.BindingNavigatorDeleteItem1
        Me.BindingNavigatorEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BindingNavigatorEx2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BindingNavigatorEx2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BindingNavigatorMoveFirstItem1, Me.BindingNavigatorMovePreviousItem1, Me.BindingNavigatorPositionItem1, Me.BindingNavigatorCountItem1, Me.BindingNavigatorMoveNextItem1, Me.BindingNavigatorMoveLastItem1, Me.ButtonItem4, Me.BindingNavigatorAddNewItem1, Me.BindingNavigatorDeleteItem1})
        Me.BindingNavigatorEx2.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigatorEx2.MoveFirstButton = Me.BindingNavigatorMoveFirstItem1
        Me.BindingNavigatorEx2.MoveLastButton = Me.BindingNavigatorMoveLastItem1
        Me.BindingNavigatorEx2.MoveNextButton = Me.BindingNavigatorMoveNextItem1
        Me.BindingNavigatorEx2.MovePreviousButton = Me.BindingNavigatorMovePreviousItem1
        Me.BindingNavigatorEx2.Name = "BindingNavigatorEx2"
        Me.BindingNavigatorEx2.PositionTextBox = Me.BindingNavigatorPositionItem1
        Me.BindingNavigatorEx2.Size = New System.Drawing.Size(249, 25)
        Me.BindingNavigatorEx2.Stretch = True
        Me.BindingNavigatorEx2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BindingNavigatorEx2.TabIndex = 0
        Me.BindingNavigatorEx2.TabStop = False
        Me.BindingNavigatorEx2.Text = "BindingNavigatorEx2"
        'BindingNavigatorAddNewItem1
        Me.BindingNavigatorAddNewItem1.Image = CType(resources.GetObject("BindingNavigatorAddNewItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem1.Name = "BindingNavigatorAddNewItem1"
        Me.BindingNavigatorAddNewItem1.Text = "Add new"
        Me.BindingNavigatorAddNewItem1.Visible = False
        'BindingNavigatorCountItem1
        Me.BindingNavigatorCountItem1.Name = "BindingNavigatorCountItem1"
        Me.BindingNavigatorCountItem1.Text = "of {0}"
        'BindingNavigatorDeleteItem1
        Me.BindingNavigatorDeleteItem1.Image = CType(resources.GetObject("BindingNavigatorDeleteItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem1.Name = "BindingNavigatorDeleteItem1"
        Me.BindingNavigatorDeleteItem1.Text = "Delete"
        Me.BindingNavigatorDeleteItem1.Visible = False
        'BindingNavigatorMoveFirstItem1
        Me.BindingNavigatorMoveFirstItem1.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem1.Name = "BindingNavigatorMoveFirstItem1"
        Me.BindingNavigatorMoveFirstItem1.Text = "Move first"
        'BindingNavigatorMovePreviousItem1
        Me.BindingNavigatorMovePreviousItem1.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem1.Name = "BindingNavigatorMovePreviousItem1"
        Me.BindingNavigatorMovePreviousItem1.Text = "Move previous"
        'BindingNavigatorPositionItem1
        Me.BindingNavigatorPositionItem1.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem1.BeginGroup = True
        Me.BindingNavigatorPositionItem1.Name = "BindingNavigatorPositionItem1"
        Me.BindingNavigatorPositionItem1.Text = "-1"
        Me.BindingNavigatorPositionItem1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.BindingNavigatorPositionItem1.TextBoxWidth = 54
        Me.BindingNavigatorPositionItem1.WatermarkColor = System.Drawing.SystemColors.GrayText
        'BindingNavigatorMoveNextItem1
        Me.BindingNavigatorMoveNextItem1.BeginGroup = True
        Me.BindingNavigatorMoveNextItem1.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem1.Name = "BindingNavigatorMoveNextItem1"
        Me.BindingNavigatorMoveNextItem1.Text = "Move next"
        'BindingNavigatorMoveLastItem1
        Me.BindingNavigatorMoveLastItem1.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem1.Name = "BindingNavigatorMoveLastItem1"
        Me.BindingNavigatorMoveLastItem1.Text = "Move last"
        'ButtonItem4
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "DT"
        'BT_SQLBarcode
        Me.BT_SQLBarcode.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BT_SQLBarcode.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BT_SQLBarcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_SQLBarcode.Image = CType(resources.GetObject("BT_SQLBarcode.Image"), System.Drawing.Image)
        Me.BT_SQLBarcode.Location = New System.Drawing.Point(468, 3)
        Me.BT_SQLBarcode.Name = "BT_SQLBarcode"
        Me.BT_SQLBarcode.Size = New System.Drawing.Size(179, 30)
        Me.BT_SQLBarcode.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BT_SQLBarcode.TabIndex = 4
        Me.BT_SQLBarcode.Text = "Barcode/ItemNo"
        'TB_SQLWiegelisteTableName
        Me.TB_SQLWiegelisteTableName.Border.Class = "TextBoxBorder"
        Me.TB_SQLWiegelisteTableName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_SQLWiegelisteTableName.Location = New System.Drawing.Point(3, 3)
        Me.TB_SQLWiegelisteTableName.Name = "TB_SQLWiegelisteTableName"
        Me.TB_SQLWiegelisteTableName.PreventEnterBeep = True
        Me.TB_SQLWiegelisteTableName.Size = New System.Drawing.Size(161, 22)
        Me.TB_SQLWiegelisteTableName.TabIndex = 1
        Me.TB_SQLWiegelisteTableName.TabStop = False
        Me.TB_SQLWiegelisteTableName.Text = "DATALOGHOST"
        'DGV_SqlHost
        Me.DGV_SqlHost.AllowUserToAddRows = False
        Me.DGV_SqlHost.AllowUserToDeleteRows = False
        Me.DGV_SqlHost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DGV_SqlHost.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV_SqlHost.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ItemNo, Me.SubItem, Me.ItemText})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV_SqlHost.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGV_SqlHost.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.DGV_SqlHost.Location = New System.Drawing.Point(11, 39)
        Me.DGV_SqlHost.Name = "DGV_SqlHost"
        Me.DGV_SqlHost.ReadOnly = True
        Me.DGV_SqlHost.RowTemplate.Height = 32
        Me.DGV_SqlHost.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV_SqlHost.Size = New System.Drawing.Size(1057, 287)
        Me.DGV_SqlHost.TabIndex = 0
        Me.DGV_SqlHost.TabStop = False
        'ItemNo
        Me.ItemNo.DataPropertyName = "ItemNo"
        Me.ItemNo.HeaderText = "ItemNo"
        Me.ItemNo.Name = "ItemNo"
        Me.ItemNo.ReadOnly = True
        Me.ItemNo.Width = 259
        'SubItem
        Me.SubItem.DataPropertyName = "SubItem"
        Me.SubItem.HeaderText = "SubItem"
        Me.SubItem.Name = "SubItem"
        Me.SubItem.ReadOnly = True
        Me.SubItem.Width = 250
        'ItemText
        Me.ItemText.DataPropertyName = "ItemText"
        Me.ItemText.HeaderText = "ItemText"
        Me.ItemText.Name = "ItemText"
        Me.ItemText.ReadOnly = True
        Me.ItemText.Width = 500
        'SuperTabItem3
        Me.SuperTabItem3.AttachedControl = Me.SuperTabControlPanel3
        Me.SuperTabItem3.GlobalItem = False
        Me.SuperTabItem3.Name = "SuperTabItem3"
        Me.SuperTabItem3.Text = "t_SQL_Wiegeliste"
        'SuperTabControlPanel1
        Me.SuperTabControlPanel1.Controls.Add(Me.PanelDemo)
        Me.SuperTabControlPanel1.Controls.Add(Me.dgv1)
        Me.SuperTabControlPanel1.Controls.Add(Me.BindingNavigatorEx1)
        Me.SuperTabControlPanel1.Controls.Add(Me.DataGridViewX1)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 39)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(1077, 290)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        'SuperTabItem1
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "Mode1: Logfile"
        'SuperTabControlPanel2
        Me.SuperTabControlPanel2.Controls.Add(Me.TextBoxX_DataViewer)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(1077, 329)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        'TextBoxX_DataViewer
        Me.TextBoxX_DataViewer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxX_DataViewer.BackColor = System.Drawing.Color.Black
        Me.TextBoxX_DataViewer.Border.Class = "TextBoxBorder"
        Me.TextBoxX_DataViewer.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_DataViewer.ForeColor = System.Drawing.Color.White
        Me.TextBoxX_DataViewer.Location = New System.Drawing.Point(20, 16)
        Me.TextBoxX_DataViewer.Multiline = True
        Me.TextBoxX_DataViewer.Name = "TextBoxX_DataViewer"
        Me.TextBoxX_DataViewer.PreventEnterBeep = True
        Me.TextBoxX_DataViewer.ReadOnly = True
        Me.TextBoxX_DataViewer.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxX_DataViewer.Size = New System.Drawing.Size(1027, 310)
        Me.TextBoxX_DataViewer.TabIndex = 0
        'SuperTabItem2
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "Mode2: Data Viewer"
        'Form1
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1101, 806)
        Me.Controls.Add(Me.SuperTabControl1)
        Me.Controls.Add(Me.ReflectionLabel1)
        Me.Controls.Add(Me.PanelEx_Sql)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.GroupPanel2)
        Me.Controls.Add(Me.GroupPanel3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Form1"
        Me.Text = "PC Waage WIN"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelRequest.ResumeLayout(False)
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDemo.ResumeLayout(False)
        Me.PanelDemo.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Bar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        Me.Panel_SQLWiegelisteHilfe.ResumeLayout(False)
        Me.Panel_SQLWiegelisteHilfe.PerformLayout()
        Me.GroupPanel3.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.Bar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.PanelEx_Sql.ResumeLayout(False)
        Me.PanelEx_Sql.PerformLayout()
        CType(Me.BindingNavigatorEx1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.SuperTabControlPanel3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.BindingNavigatorEx2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource_SQLWiegelist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV_SqlHost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
