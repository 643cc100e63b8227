Partial Public Class Form3_Setup
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3_Setup))
        Me.GroupBoxRequest = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NumericUpDownSync1 = New System.Windows.Forms.NumericUpDown()
        Me.TBSyncFile = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CB_HoldF5 = New System.Windows.Forms.CheckBox()
        Me.CB_HoldF4 = New System.Windows.Forms.CheckBox()
        Me.CB_HoldF3 = New System.Windows.Forms.CheckBox()
        Me.CB_HoldF2 = New System.Windows.Forms.CheckBox()
        Me.CB_HoldF1 = New System.Windows.Forms.CheckBox()
        Me.TextBoxF_ComData = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxStartSql = New System.Windows.Forms.TextBox()
        Me.ButtonSqlTest = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBoxSQLTypId = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBoxSqlRx3 = New System.Windows.Forms.TextBox()
        Me.TextBoxSqlRx2 = New System.Windows.Forms.TextBox()
        Me.TextBoxSqlRx1 = New System.Windows.Forms.TextBox()
        Me.TextBoxSqlF5 = New System.Windows.Forms.TextBox()
        Me.TextBoxSqlF4 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBoxSqlF3 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxSqlF2 = New System.Windows.Forms.TextBox()
        Me.TextBoxSqlF1 = New System.Windows.Forms.TextBox()
        Me.TextBoxSqlUser = New System.Windows.Forms.TextBox()
        Me.TextBoxSqLDate = New System.Windows.Forms.TextBox()
        Me.TextBoxSqlTable = New System.Windows.Forms.TextBox()
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.CheckBoxX_ArvatorSKUMode = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupPanel_Zenrizo = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.TB_SKUF2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TB_SKUF1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.TB_SKUTable = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.GroupPanel9 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.TextBox_SQLWiegelisteF3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox_SQLWiegelisteF2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBox_SQLWiegelisteF1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ButtonX3_Default = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel8 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.TB_SQLWiegelistTabelle = New System.Windows.Forms.TextBox()
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel5 = New DevComponents.DotNetBar.TabControlPanel()
        Me.GroupPanel7 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.GroupPanel6 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabItem5 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.GroupPanel5 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.dgvKonfig = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.col_FieldName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_FieldText = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Visible = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.GroupPanel4 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.RB_Addon3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.RB_Addon2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.RB_Addon1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.Label_TypId = New System.Windows.Forms.Label()
        Me.TextBoxX_Typ = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonFlow = New System.Windows.Forms.RadioButton()
        Me.TextBoxOther = New System.Windows.Forms.TextBox()
        Me.RadioButtonOther = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTab = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCrlf = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.CheckBoxRtsDtrControl = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown_LanTimer = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TB_Com = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxParity = New System.Windows.Forms.ComboBox()
        Me.ComboBoxSpeed = New System.Windows.Forms.ComboBox()
        Me.ComboBoxData = New System.Windows.Forms.ComboBox()
        Me.ComboBoxStop = New System.Windows.Forms.ComboBox()
        Me.BT_OkCom = New DevComponents.DotNetBar.ButtonX()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.LB_NoCom = New System.Windows.Forms.Label()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonX2 = New DevComponents.DotNetBar.ButtonX()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.NumericUpDown_TcpThreadSleep = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown_TcpTimerValue = New System.Windows.Forms.NumericUpDown()
        Me.TB_TCP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.BT_OkTcp = New DevComponents.DotNetBar.ButtonX()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TBPort1 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.CheckBoxRequestStringOn = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_FilterNum = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBox_StartEnd1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBox_FilterAscii = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CheckBox_RemoveNullByte = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ComboBox_End1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Start1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_Split = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox_Split = New System.Windows.Forms.TextBox()
        Me.NumericUpDown_Rx3 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown_Rx2 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown_Rx1 = New System.Windows.Forms.NumericUpDown()
        Me.Label_Rx3 = New System.Windows.Forms.Label()
        Me.Label_Rx2 = New System.Windows.Forms.Label()
        Me.Label_Rx1 = New System.Windows.Forms.Label()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.ButtonX3 = New DevComponents.DotNetBar.ButtonX()
        Me.CheckBoxX_Arvator14to13Mode = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupBoxRequest.SuspendLayout()
        CType(Me.NumericUpDownSync1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabControlPanel6.SuspendLayout()
        Me.GroupPanel_Zenrizo.SuspendLayout()
        Me.GroupPanel9.SuspendLayout()
        Me.GroupPanel8.SuspendLayout()
        Me.TabControlPanel5.SuspendLayout()
        Me.GroupPanel7.SuspendLayout()
        Me.GroupPanel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        Me.GroupPanel5.SuspendLayout()
        CType(Me.dgvKonfig, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel4.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDown_LanTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NumericUpDown_TcpThreadSleep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_TcpTimerValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.NumericUpDown_Rx3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_Rx2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_Rx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBoxRequest
        '
        Me.GroupBoxRequest.Controls.Add(Me.Label6)
        Me.GroupBoxRequest.Controls.Add(Me.NumericUpDownSync1)
        Me.GroupBoxRequest.Controls.Add(Me.TBSyncFile)
        Me.GroupBoxRequest.Controls.Add(Me.Label5)
        Me.GroupBoxRequest.Enabled = False
        Me.GroupBoxRequest.Location = New System.Drawing.Point(4, 28)
        Me.GroupBoxRequest.Name = "GroupBoxRequest"
        Me.GroupBoxRequest.Size = New System.Drawing.Size(323, 200)
        Me.GroupBoxRequest.TabIndex = 1
        Me.GroupBoxRequest.TabStop = False
        Me.GroupBoxRequest.Text = "Rx Request Mode (Serial only!)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Sync Bytes before Request"
        '
        'NumericUpDownSync1
        '
        Me.NumericUpDownSync1.Location = New System.Drawing.Point(9, 86)
        Me.NumericUpDownSync1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDownSync1.Name = "NumericUpDownSync1"
        Me.NumericUpDownSync1.Size = New System.Drawing.Size(66, 20)
        Me.NumericUpDownSync1.TabIndex = 9
        '
        'TBSyncFile
        '
        Me.TBSyncFile.Location = New System.Drawing.Point(6, 35)
        Me.TBSyncFile.Name = "TBSyncFile"
        Me.TBSyncFile.ReadOnly = True
        Me.TBSyncFile.Size = New System.Drawing.Size(212, 20)
        Me.TBSyncFile.TabIndex = 8
        Me.TBSyncFile.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "File"
        '
        'CB_HoldF5
        '
        Me.CB_HoldF5.AutoSize = True
        Me.CB_HoldF5.Location = New System.Drawing.Point(4, 98)
        Me.CB_HoldF5.Name = "CB_HoldF5"
        Me.CB_HoldF5.Size = New System.Drawing.Size(80, 17)
        Me.CB_HoldF5.TabIndex = 4
        Me.CB_HoldF5.Text = "CB_HoldF5"
        Me.CB_HoldF5.UseVisualStyleBackColor = True
        '
        'CB_HoldF4
        '
        Me.CB_HoldF4.AutoSize = True
        Me.CB_HoldF4.Location = New System.Drawing.Point(4, 74)
        Me.CB_HoldF4.Name = "CB_HoldF4"
        Me.CB_HoldF4.Size = New System.Drawing.Size(80, 17)
        Me.CB_HoldF4.TabIndex = 3
        Me.CB_HoldF4.Text = "CB_HoldF4"
        Me.CB_HoldF4.UseVisualStyleBackColor = True
        '
        'CB_HoldF3
        '
        Me.CB_HoldF3.AutoSize = True
        Me.CB_HoldF3.Location = New System.Drawing.Point(4, 50)
        Me.CB_HoldF3.Name = "CB_HoldF3"
        Me.CB_HoldF3.Size = New System.Drawing.Size(80, 17)
        Me.CB_HoldF3.TabIndex = 2
        Me.CB_HoldF3.Text = "CB_HoldF3"
        Me.CB_HoldF3.UseVisualStyleBackColor = True
        '
        'CB_HoldF2
        '
        Me.CB_HoldF2.AutoSize = True
        Me.CB_HoldF2.Location = New System.Drawing.Point(4, 27)
        Me.CB_HoldF2.Name = "CB_HoldF2"
        Me.CB_HoldF2.Size = New System.Drawing.Size(80, 17)
        Me.CB_HoldF2.TabIndex = 1
        Me.CB_HoldF2.Text = "CB_HoldF2"
        Me.CB_HoldF2.UseVisualStyleBackColor = True
        '
        'CB_HoldF1
        '
        Me.CB_HoldF1.AutoSize = True
        Me.CB_HoldF1.Location = New System.Drawing.Point(4, 3)
        Me.CB_HoldF1.Name = "CB_HoldF1"
        Me.CB_HoldF1.Size = New System.Drawing.Size(80, 17)
        Me.CB_HoldF1.TabIndex = 0
        Me.CB_HoldF1.Text = "CB_HoldF1"
        Me.CB_HoldF1.UseVisualStyleBackColor = True
        '
        'TextBoxF_ComData
        '
        Me.TextBoxF_ComData.Location = New System.Drawing.Point(4, 20)
        Me.TextBoxF_ComData.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxF_ComData.Name = "TextBoxF_ComData"
        Me.TextBoxF_ComData.Size = New System.Drawing.Size(204, 20)
        Me.TextBoxF_ComData.TabIndex = 4
        Me.TextBoxF_ComData.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(2, 4)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Text F_COMData"
        '
        'TextBoxStartSql
        '
        Me.TextBoxStartSql.BackColor = System.Drawing.SystemColors.Info
        Me.TextBoxStartSql.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxStartSql.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxStartSql.ForeColor = System.Drawing.Color.Red
        Me.TextBoxStartSql.Location = New System.Drawing.Point(46, 86)
        Me.TextBoxStartSql.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxStartSql.Multiline = True
        Me.TextBoxStartSql.Name = "TextBoxStartSql"
        Me.TextBoxStartSql.ReadOnly = True
        Me.TextBoxStartSql.Size = New System.Drawing.Size(157, 29)
        Me.TextBoxStartSql.TabIndex = 19
        Me.TextBoxStartSql.Text = "t_StartSQLMode"
        Me.TextBoxStartSql.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxStartSql.Visible = False
        '
        'ButtonSqlTest
        '
        Me.ButtonSqlTest.Enabled = False
        Me.ButtonSqlTest.Location = New System.Drawing.Point(95, 16)
        Me.ButtonSqlTest.Name = "ButtonSqlTest"
        Me.ButtonSqlTest.Size = New System.Drawing.Size(55, 40)
        Me.ButtonSqlTest.TabIndex = 18
        Me.ButtonSqlTest.Text = "Test!"
        Me.ButtonSqlTest.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(9, 54)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(39, 13)
        Me.Label25.TabIndex = 25
        Me.Label25.Text = "Typ ID"
        '
        'TextBoxSQLTypId
        '
        Me.TextBoxSQLTypId.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSQLTypId.Location = New System.Drawing.Point(93, 52)
        Me.TextBoxSQLTypId.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxSQLTypId.Name = "TextBoxSQLTypId"
        Me.TextBoxSQLTypId.Size = New System.Drawing.Size(181, 20)
        Me.TextBoxSQLTypId.TabIndex = 1
        Me.TextBoxSQLTypId.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(91, 11)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(58, 13)
        Me.Label24.TabIndex = 23
        Me.Label24.Text = "SQL Name"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(9, 261)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(26, 13)
        Me.Label23.TabIndex = 21
        Me.Label23.Text = "Rx3"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(9, 236)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(26, 13)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "Rx2"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(9, 213)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(26, 13)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "Rx1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(9, 190)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "F5"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(9, 167)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "F4"
        '
        'TextBoxSqlRx3
        '
        Me.TextBoxSqlRx3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSqlRx3.Location = New System.Drawing.Point(93, 257)
        Me.TextBoxSqlRx3.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxSqlRx3.Name = "TextBoxSqlRx3"
        Me.TextBoxSqlRx3.Size = New System.Drawing.Size(181, 20)
        Me.TextBoxSqlRx3.TabIndex = 10
        Me.TextBoxSqlRx3.TabStop = False
        '
        'TextBoxSqlRx2
        '
        Me.TextBoxSqlRx2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSqlRx2.Location = New System.Drawing.Point(93, 234)
        Me.TextBoxSqlRx2.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxSqlRx2.Name = "TextBoxSqlRx2"
        Me.TextBoxSqlRx2.Size = New System.Drawing.Size(181, 20)
        Me.TextBoxSqlRx2.TabIndex = 9
        Me.TextBoxSqlRx2.TabStop = False
        '
        'TextBoxSqlRx1
        '
        Me.TextBoxSqlRx1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSqlRx1.Location = New System.Drawing.Point(93, 211)
        Me.TextBoxSqlRx1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxSqlRx1.Name = "TextBoxSqlRx1"
        Me.TextBoxSqlRx1.Size = New System.Drawing.Size(181, 20)
        Me.TextBoxSqlRx1.TabIndex = 8
        Me.TextBoxSqlRx1.TabStop = False
        '
        'TextBoxSqlF5
        '
        Me.TextBoxSqlF5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSqlF5.Location = New System.Drawing.Point(93, 188)
        Me.TextBoxSqlF5.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxSqlF5.Name = "TextBoxSqlF5"
        Me.TextBoxSqlF5.Size = New System.Drawing.Size(181, 20)
        Me.TextBoxSqlF5.TabIndex = 7
        Me.TextBoxSqlF5.TabStop = False
        '
        'TextBoxSqlF4
        '
        Me.TextBoxSqlF4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSqlF4.Location = New System.Drawing.Point(93, 166)
        Me.TextBoxSqlF4.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxSqlF4.Name = "TextBoxSqlF4"
        Me.TextBoxSqlF4.Size = New System.Drawing.Size(181, 20)
        Me.TextBoxSqlF4.TabIndex = 6
        Me.TextBoxSqlF4.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(9, 145)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(19, 13)
        Me.Label22.TabIndex = 11
        Me.Label22.Text = "F3"
        '
        'TextBoxSqlF3
        '
        Me.TextBoxSqlF3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSqlF3.Location = New System.Drawing.Point(93, 143)
        Me.TextBoxSqlF3.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxSqlF3.Name = "TextBoxSqlF3"
        Me.TextBoxSqlF3.Size = New System.Drawing.Size(181, 20)
        Me.TextBoxSqlF3.TabIndex = 5
        Me.TextBoxSqlF3.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(9, 122)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 13)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "F2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(9, 99)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 13)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "F1"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(9, 76)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "User"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(9, 31)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 13)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Date"
        '
        'TextBoxSqlF2
        '
        Me.TextBoxSqlF2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSqlF2.Location = New System.Drawing.Point(93, 120)
        Me.TextBoxSqlF2.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxSqlF2.Name = "TextBoxSqlF2"
        Me.TextBoxSqlF2.Size = New System.Drawing.Size(181, 20)
        Me.TextBoxSqlF2.TabIndex = 4
        Me.TextBoxSqlF2.TabStop = False
        '
        'TextBoxSqlF1
        '
        Me.TextBoxSqlF1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSqlF1.Location = New System.Drawing.Point(93, 98)
        Me.TextBoxSqlF1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxSqlF1.Name = "TextBoxSqlF1"
        Me.TextBoxSqlF1.Size = New System.Drawing.Size(181, 20)
        Me.TextBoxSqlF1.TabIndex = 3
        Me.TextBoxSqlF1.TabStop = False
        '
        'TextBoxSqlUser
        '
        Me.TextBoxSqlUser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSqlUser.Location = New System.Drawing.Point(93, 75)
        Me.TextBoxSqlUser.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxSqlUser.Name = "TextBoxSqlUser"
        Me.TextBoxSqlUser.Size = New System.Drawing.Size(181, 20)
        Me.TextBoxSqlUser.TabIndex = 2
        Me.TextBoxSqlUser.TabStop = False
        '
        'TextBoxSqLDate
        '
        Me.TextBoxSqLDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxSqLDate.Location = New System.Drawing.Point(93, 29)
        Me.TextBoxSqLDate.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxSqLDate.Name = "TextBoxSqLDate"
        Me.TextBoxSqLDate.Size = New System.Drawing.Size(181, 20)
        Me.TextBoxSqLDate.TabIndex = 0
        Me.TextBoxSqLDate.TabStop = False
        '
        'TextBoxSqlTable
        '
        Me.TextBoxSqlTable.Location = New System.Drawing.Point(47, 2)
        Me.TextBoxSqlTable.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxSqlTable.Name = "TextBoxSqlTable"
        Me.TextBoxSqlTable.Size = New System.Drawing.Size(228, 20)
        Me.TextBoxSqlTable.TabIndex = 2
        Me.TextBoxSqlTable.TabStop = False
        '
        'TabControl2
        '
        Me.TabControl2.CanReorderTabs = True
        Me.TabControl2.Controls.Add(Me.TabControlPanel6)
        Me.TabControl2.Controls.Add(Me.TabControlPanel4)
        Me.TabControl2.Controls.Add(Me.TabControlPanel5)
        Me.TabControl2.Controls.Add(Me.TabControlPanel1)
        Me.TabControl2.Controls.Add(Me.TabControlPanel2)
        Me.TabControl2.Controls.Add(Me.TabControlPanel3)
        Me.TabControl2.Location = New System.Drawing.Point(9, 10)
        Me.TabControl2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold)
        Me.TabControl2.SelectedTabIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(724, 440)
        Me.TabControl2.TabIndex = 2
        Me.TabControl2.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabControl2.Tabs.Add(Me.TabItem4)
        Me.TabControl2.Tabs.Add(Me.TabItem1)
        Me.TabControl2.Tabs.Add(Me.TabItem2)
        Me.TabControl2.Tabs.Add(Me.TabItem3)
        Me.TabControl2.Tabs.Add(Me.TabItem5)
        Me.TabControl2.Tabs.Add(Me.TabItem6)
        Me.TabControl2.Text = "TabControl2"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Controls.Add(Me.CheckBoxX_Arvator14to13Mode)
        Me.TabControlPanel6.Controls.Add(Me.CheckBoxX_ArvatorSKUMode)
        Me.TabControlPanel6.Controls.Add(Me.GroupPanel_Zenrizo)
        Me.TabControlPanel6.Controls.Add(Me.TextBox3)
        Me.TabControlPanel6.Controls.Add(Me.GroupPanel9)
        Me.TabControlPanel6.Controls.Add(Me.ButtonX3_Default)
        Me.TabControlPanel6.Controls.Add(Me.GroupPanel8)
        Me.TabControlPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel6.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel6.Size = New System.Drawing.Size(724, 414)
        Me.TabControlPanel6.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel6.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel6.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel6.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Bottom
        Me.TabControlPanel6.Style.GradientAngle = 90
        Me.TabControlPanel6.TabIndex = 6
        Me.TabControlPanel6.TabItem = Me.TabItem6
        '
        'CheckBoxX_ArvatorSKUMode
        '
        Me.CheckBoxX_ArvatorSKUMode.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxX_ArvatorSKUMode.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX_ArvatorSKUMode.Location = New System.Drawing.Point(400, 11)
        Me.CheckBoxX_ArvatorSKUMode.Name = "CheckBoxX_ArvatorSKUMode"
        Me.CheckBoxX_ArvatorSKUMode.Size = New System.Drawing.Size(152, 23)
        Me.CheckBoxX_ArvatorSKUMode.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxX_ArvatorSKUMode.TabIndex = 28
        Me.CheckBoxX_ArvatorSKUMode.Text = "Zenrizo SKU"
        '
        'GroupPanel_Zenrizo
        '
        Me.GroupPanel_Zenrizo.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel_Zenrizo.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel_Zenrizo.Controls.Add(Me.LabelX3)
        Me.GroupPanel_Zenrizo.Controls.Add(Me.TB_SKUF2)
        Me.GroupPanel_Zenrizo.Controls.Add(Me.TB_SKUF1)
        Me.GroupPanel_Zenrizo.Controls.Add(Me.LabelX2)
        Me.GroupPanel_Zenrizo.Controls.Add(Me.LabelX1)
        Me.GroupPanel_Zenrizo.Controls.Add(Me.TB_SKUTable)
        Me.GroupPanel_Zenrizo.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel_Zenrizo.Location = New System.Drawing.Point(400, 56)
        Me.GroupPanel_Zenrizo.Name = "GroupPanel_Zenrizo"
        Me.GroupPanel_Zenrizo.Size = New System.Drawing.Size(311, 125)
        '
        '
        '
        Me.GroupPanel_Zenrizo.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel_Zenrizo.Style.BackColorGradientAngle = 90
        Me.GroupPanel_Zenrizo.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel_Zenrizo.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Zenrizo.Style.BorderBottomWidth = 1
        Me.GroupPanel_Zenrizo.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel_Zenrizo.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Zenrizo.Style.BorderLeftWidth = 1
        Me.GroupPanel_Zenrizo.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Zenrizo.Style.BorderRightWidth = 1
        Me.GroupPanel_Zenrizo.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel_Zenrizo.Style.BorderTopWidth = 1
        Me.GroupPanel_Zenrizo.Style.CornerDiameter = 4
        Me.GroupPanel_Zenrizo.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel_Zenrizo.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel_Zenrizo.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel_Zenrizo.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel_Zenrizo.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel_Zenrizo.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel_Zenrizo.TabIndex = 27
        Me.GroupPanel_Zenrizo.Text = "Zenrizo"
        Me.GroupPanel_Zenrizo.Visible = False
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(3, 66)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(103, 23)
        Me.LabelX3.TabIndex = 5
        Me.LabelX3.Text = "SKU Field 2 Text"
        '
        'TB_SKUF2
        '
        '
        '
        '
        Me.TB_SKUF2.Border.Class = "TextBoxBorder"
        Me.TB_SKUF2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_SKUF2.Location = New System.Drawing.Point(128, 69)
        Me.TB_SKUF2.Name = "TB_SKUF2"
        Me.TB_SKUF2.PreventEnterBeep = True
        Me.TB_SKUF2.Size = New System.Drawing.Size(174, 20)
        Me.TB_SKUF2.TabIndex = 4
        '
        'TB_SKUF1
        '
        '
        '
        '
        Me.TB_SKUF1.Border.Class = "TextBoxBorder"
        Me.TB_SKUF1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_SKUF1.Location = New System.Drawing.Point(128, 43)
        Me.TB_SKUF1.Name = "TB_SKUF1"
        Me.TB_SKUF1.PreventEnterBeep = True
        Me.TB_SKUF1.Size = New System.Drawing.Size(174, 20)
        Me.TB_SKUF1.TabIndex = 3
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(3, 40)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(103, 23)
        Me.LabelX2.TabIndex = 2
        Me.LabelX2.Text = "SKU Field 1 Barcode"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(3, 14)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(103, 23)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "SKU Table"
        '
        'TB_SKUTable
        '
        '
        '
        '
        Me.TB_SKUTable.Border.Class = "TextBoxBorder"
        Me.TB_SKUTable.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_SKUTable.Location = New System.Drawing.Point(128, 17)
        Me.TB_SKUTable.Name = "TB_SKUTable"
        Me.TB_SKUTable.PreventEnterBeep = True
        Me.TB_SKUTable.Size = New System.Drawing.Size(174, 20)
        Me.TB_SKUTable.TabIndex = 0
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Red
        Me.TextBox3.Location = New System.Drawing.Point(10, 363)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(701, 44)
        Me.TextBox3.TabIndex = 26
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = "Bitte nach Änderungen Programm neu starten!!!!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please resta" & _
            "rt software after changes!!!"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupPanel9
        '
        Me.GroupPanel9.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel9.Controls.Add(Me.TextBox_SQLWiegelisteF3)
        Me.GroupPanel9.Controls.Add(Me.TextBox_SQLWiegelisteF2)
        Me.GroupPanel9.Controls.Add(Me.TextBox_SQLWiegelisteF1)
        Me.GroupPanel9.Controls.Add(Me.LabelX6)
        Me.GroupPanel9.Controls.Add(Me.LabelX5)
        Me.GroupPanel9.Controls.Add(Me.LabelX4)
        Me.GroupPanel9.Controls.Add(Me.Label29)
        Me.GroupPanel9.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel9.Location = New System.Drawing.Point(12, 56)
        Me.GroupPanel9.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel9.Name = "GroupPanel9"
        Me.GroupPanel9.Size = New System.Drawing.Size(318, 275)
        '
        '
        '
        Me.GroupPanel9.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel9.Style.BackColorGradientAngle = 90
        Me.GroupPanel9.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel9.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel9.Style.BorderBottomWidth = 1
        Me.GroupPanel9.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel9.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel9.Style.BorderLeftWidth = 1
        Me.GroupPanel9.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel9.Style.BorderRightWidth = 1
        Me.GroupPanel9.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel9.Style.BorderTopWidth = 1
        Me.GroupPanel9.Style.CornerDiameter = 4
        Me.GroupPanel9.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel9.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel9.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel9.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel9.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel9.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel9.TabIndex = 2
        Me.GroupPanel9.Text = "t_SQLFeldnamen"
        '
        'TextBox_SQLWiegelisteF3
        '
        '
        '
        '
        Me.TextBox_SQLWiegelisteF3.Border.Class = "TextBoxBorder"
        Me.TextBox_SQLWiegelisteF3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_SQLWiegelisteF3.Location = New System.Drawing.Point(123, 80)
        Me.TextBox_SQLWiegelisteF3.Name = "TextBox_SQLWiegelisteF3"
        Me.TextBox_SQLWiegelisteF3.PreventEnterBeep = True
        Me.TextBox_SQLWiegelisteF3.Size = New System.Drawing.Size(183, 20)
        Me.TextBox_SQLWiegelisteF3.TabIndex = 4
        '
        'TextBox_SQLWiegelisteF2
        '
        '
        '
        '
        Me.TextBox_SQLWiegelisteF2.Border.Class = "TextBoxBorder"
        Me.TextBox_SQLWiegelisteF2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_SQLWiegelisteF2.Location = New System.Drawing.Point(123, 54)
        Me.TextBox_SQLWiegelisteF2.Name = "TextBox_SQLWiegelisteF2"
        Me.TextBox_SQLWiegelisteF2.PreventEnterBeep = True
        Me.TextBox_SQLWiegelisteF2.Size = New System.Drawing.Size(183, 20)
        Me.TextBox_SQLWiegelisteF2.TabIndex = 3
        '
        'TextBox_SQLWiegelisteF1
        '
        '
        '
        '
        Me.TextBox_SQLWiegelisteF1.Border.Class = "TextBoxBorder"
        Me.TextBox_SQLWiegelisteF1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBox_SQLWiegelisteF1.Location = New System.Drawing.Point(123, 28)
        Me.TextBox_SQLWiegelisteF1.Name = "TextBox_SQLWiegelisteF1"
        Me.TextBox_SQLWiegelisteF1.PreventEnterBeep = True
        Me.TextBox_SQLWiegelisteF1.Size = New System.Drawing.Size(183, 20)
        Me.TextBox_SQLWiegelisteF1.TabIndex = 2
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(3, 77)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(103, 23)
        Me.LabelX6.TabIndex = 28
        Me.LabelX6.Text = "Field 3 Text"
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(3, 51)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(103, 23)
        Me.LabelX5.TabIndex = 27
        Me.LabelX5.Text = "Field 2 Sub Item"
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(3, 25)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(103, 23)
        Me.LabelX4.TabIndex = 26
        Me.LabelX4.Text = "Field 1 Barcode"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(91, 11)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(58, 13)
        Me.Label29.TabIndex = 23
        Me.Label29.Text = "SQL Name"
        '
        'ButtonX3_Default
        '
        Me.ButtonX3_Default.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3_Default.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3_Default.Location = New System.Drawing.Point(340, 11)
        Me.ButtonX3_Default.Name = "ButtonX3_Default"
        Me.ButtonX3_Default.Size = New System.Drawing.Size(44, 23)
        Me.ButtonX3_Default.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3_Default.TabIndex = 23
        Me.ButtonX3_Default.TabStop = False
        Me.ButtonX3_Default.Text = "Default"
        '
        'GroupPanel8
        '
        Me.GroupPanel8.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel8.Controls.Add(Me.TB_SQLWiegelistTabelle)
        Me.GroupPanel8.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel8.Location = New System.Drawing.Point(12, 3)
        Me.GroupPanel8.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel8.Name = "GroupPanel8"
        Me.GroupPanel8.Size = New System.Drawing.Size(318, 49)
        '
        '
        '
        Me.GroupPanel8.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel8.Style.BackColorGradientAngle = 90
        Me.GroupPanel8.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel8.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderBottomWidth = 1
        Me.GroupPanel8.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel8.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderLeftWidth = 1
        Me.GroupPanel8.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderRightWidth = 1
        Me.GroupPanel8.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel8.Style.BorderTopWidth = 1
        Me.GroupPanel8.Style.CornerDiameter = 4
        Me.GroupPanel8.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel8.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel8.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel8.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel8.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel8.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel8.TabIndex = 0
        Me.GroupPanel8.Text = "t_SQLTabelle"
        '
        'TB_SQLWiegelistTabelle
        '
        Me.TB_SQLWiegelistTabelle.Location = New System.Drawing.Point(47, 2)
        Me.TB_SQLWiegelistTabelle.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_SQLWiegelistTabelle.Name = "TB_SQLWiegelistTabelle"
        Me.TB_SQLWiegelistTabelle.Size = New System.Drawing.Size(228, 20)
        Me.TB_SQLWiegelistTabelle.TabIndex = 1
        Me.TB_SQLWiegelistTabelle.TabStop = False
        '
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel6
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "t_SQL_Wiegeliste"
        '
        'TabControlPanel5
        '
        Me.TabControlPanel5.Controls.Add(Me.GroupPanel7)
        Me.TabControlPanel5.Controls.Add(Me.GroupPanel6)
        Me.TabControlPanel5.Controls.Add(Me.Panel1)
        Me.TabControlPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel5.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel5.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel5.Name = "TabControlPanel5"
        Me.TabControlPanel5.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel5.Size = New System.Drawing.Size(724, 414)
        Me.TabControlPanel5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel5.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel5.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Bottom
        Me.TabControlPanel5.Style.GradientAngle = 90
        Me.TabControlPanel5.TabIndex = 5
        Me.TabControlPanel5.TabItem = Me.TabItem5
        '
        'GroupPanel7
        '
        Me.GroupPanel7.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel7.Controls.Add(Me.TextBox2)
        Me.GroupPanel7.Controls.Add(Me.Label23)
        Me.GroupPanel7.Controls.Add(Me.Label25)
        Me.GroupPanel7.Controls.Add(Me.Label19)
        Me.GroupPanel7.Controls.Add(Me.Label24)
        Me.GroupPanel7.Controls.Add(Me.Label18)
        Me.GroupPanel7.Controls.Add(Me.TextBoxSQLTypId)
        Me.GroupPanel7.Controls.Add(Me.TextBoxSqlRx3)
        Me.GroupPanel7.Controls.Add(Me.Label8)
        Me.GroupPanel7.Controls.Add(Me.TextBoxSqlRx2)
        Me.GroupPanel7.Controls.Add(Me.Label10)
        Me.GroupPanel7.Controls.Add(Me.TextBoxSqlRx1)
        Me.GroupPanel7.Controls.Add(Me.Label7)
        Me.GroupPanel7.Controls.Add(Me.TextBoxSqLDate)
        Me.GroupPanel7.Controls.Add(Me.TextBoxSqlUser)
        Me.GroupPanel7.Controls.Add(Me.TextBoxSqlF5)
        Me.GroupPanel7.Controls.Add(Me.Label11)
        Me.GroupPanel7.Controls.Add(Me.TextBoxSqlF1)
        Me.GroupPanel7.Controls.Add(Me.TextBoxSqlF2)
        Me.GroupPanel7.Controls.Add(Me.TextBoxSqlF4)
        Me.GroupPanel7.Controls.Add(Me.TextBoxSqlF3)
        Me.GroupPanel7.Controls.Add(Me.Label22)
        Me.GroupPanel7.Controls.Add(Me.Label12)
        Me.GroupPanel7.Controls.Add(Me.Label13)
        Me.GroupPanel7.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel7.Location = New System.Drawing.Point(8, 64)
        Me.GroupPanel7.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel7.Name = "GroupPanel7"
        Me.GroupPanel7.Size = New System.Drawing.Size(318, 351)
        '
        '
        '
        Me.GroupPanel7.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel7.Style.BackColorGradientAngle = 90
        Me.GroupPanel7.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel7.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderBottomWidth = 1
        Me.GroupPanel7.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel7.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderLeftWidth = 1
        Me.GroupPanel7.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderRightWidth = 1
        Me.GroupPanel7.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel7.Style.BorderTopWidth = 1
        Me.GroupPanel7.Style.CornerDiameter = 4
        Me.GroupPanel7.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel7.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel7.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel7.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel7.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel7.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel7.TabIndex = 22
        Me.GroupPanel7.Text = "t_SQLFeldnamen"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Red
        Me.TextBox2.Location = New System.Drawing.Point(3, 286)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(309, 44)
        Me.TextBox2.TabIndex = 23
        Me.TextBox2.Text = "t_Leer_Wenn_Nicht_Benoetigt"
        '
        'GroupPanel6
        '
        Me.GroupPanel6.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel6.Controls.Add(Me.TextBoxSqlTable)
        Me.GroupPanel6.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel6.Location = New System.Drawing.Point(8, 11)
        Me.GroupPanel6.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(318, 49)
        '
        '
        '
        Me.GroupPanel6.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel6.Style.BackColorGradientAngle = 90
        Me.GroupPanel6.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel6.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderBottomWidth = 1
        Me.GroupPanel6.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel6.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderLeftWidth = 1
        Me.GroupPanel6.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderRightWidth = 1
        Me.GroupPanel6.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel6.Style.BorderTopWidth = 1
        Me.GroupPanel6.Style.CornerDiameter = 4
        Me.GroupPanel6.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel6.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel6.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel6.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel6.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel6.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel6.TabIndex = 21
        Me.GroupPanel6.Text = "t_SQLZieltabelle"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ButtonSqlTest)
        Me.Panel1.Controls.Add(Me.TextBoxStartSql)
        Me.Panel1.Location = New System.Drawing.Point(349, 3)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(253, 168)
        Me.Panel1.TabIndex = 20
        Me.Panel1.Visible = False
        '
        'TabItem5
        '
        Me.TabItem5.AttachedControl = Me.TabControlPanel5
        Me.TabItem5.Name = "TabItem5"
        Me.TabItem5.Text = "SQL"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.GroupPanel5)
        Me.TabControlPanel4.Controls.Add(Me.GroupPanel4)
        Me.TabControlPanel4.Controls.Add(Me.GroupPanel3)
        Me.TabControlPanel4.Controls.Add(Me.GroupPanel1)
        Me.TabControlPanel4.Controls.Add(Me.GroupPanel2)
        Me.TabControlPanel4.Controls.Add(Me.TextBox1)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel4.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(724, 414)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Bottom
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 4
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'GroupPanel5
        '
        Me.GroupPanel5.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel5.Controls.Add(Me.dgvKonfig)
        Me.GroupPanel5.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel5.Location = New System.Drawing.Point(11, 3)
        Me.GroupPanel5.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(362, 363)
        '
        '
        '
        Me.GroupPanel5.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel5.Style.BackColorGradientAngle = 90
        Me.GroupPanel5.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel5.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderBottomWidth = 1
        Me.GroupPanel5.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel5.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderLeftWidth = 1
        Me.GroupPanel5.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderRightWidth = 1
        Me.GroupPanel5.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel5.Style.BorderTopWidth = 1
        Me.GroupPanel5.Style.CornerDiameter = 4
        Me.GroupPanel5.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel5.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel5.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel5.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel5.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel5.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel5.TabIndex = 13
        Me.GroupPanel5.Text = "Table"
        '
        'dgvKonfig
        '
        Me.dgvKonfig.AllowUserToAddRows = False
        Me.dgvKonfig.AllowUserToDeleteRows = False
        Me.dgvKonfig.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvKonfig.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_FieldName, Me.col_FieldText, Me.col_Visible})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvKonfig.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvKonfig.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.dgvKonfig.Location = New System.Drawing.Point(7, 7)
        Me.dgvKonfig.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvKonfig.Name = "dgvKonfig"
        Me.dgvKonfig.RowTemplate.Height = 24
        Me.dgvKonfig.Size = New System.Drawing.Size(338, 325)
        Me.dgvKonfig.TabIndex = 3
        '
        'col_FieldName
        '
        Me.col_FieldName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.col_FieldName.HeaderText = "Spalte"
        Me.col_FieldName.Name = "col_FieldName"
        Me.col_FieldName.ReadOnly = True
        Me.col_FieldName.Width = 62
        '
        'col_FieldText
        '
        Me.col_FieldText.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.col_FieldText.HeaderText = "Spaltentext"
        Me.col_FieldText.Name = "col_FieldText"
        Me.col_FieldText.Width = 85
        '
        'col_Visible
        '
        Me.col_Visible.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.col_Visible.HeaderText = "Used"
        Me.col_Visible.Name = "col_Visible"
        Me.col_Visible.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_Visible.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.col_Visible.Width = 57
        '
        'GroupPanel4
        '
        Me.GroupPanel4.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel4.Controls.Add(Me.CB_HoldF5)
        Me.GroupPanel4.Controls.Add(Me.CB_HoldF1)
        Me.GroupPanel4.Controls.Add(Me.CB_HoldF4)
        Me.GroupPanel4.Controls.Add(Me.CB_HoldF2)
        Me.GroupPanel4.Controls.Add(Me.CB_HoldF3)
        Me.GroupPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel4.Location = New System.Drawing.Point(392, 3)
        Me.GroupPanel4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(323, 145)
        '
        '
        '
        Me.GroupPanel4.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel4.Style.BackColorGradientAngle = 90
        Me.GroupPanel4.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel4.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderBottomWidth = 1
        Me.GroupPanel4.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel4.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderLeftWidth = 1
        Me.GroupPanel4.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderRightWidth = 1
        Me.GroupPanel4.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel4.Style.BorderTopWidth = 1
        Me.GroupPanel4.Style.CornerDiameter = 4
        Me.GroupPanel4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel4.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel4.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel4.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel4.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel4.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel4.TabIndex = 12
        Me.GroupPanel4.Text = "t_Nach_RX_Eingaben"
        '
        'GroupPanel3
        '
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.RB_Addon3)
        Me.GroupPanel3.Controls.Add(Me.RB_Addon2)
        Me.GroupPanel3.Controls.Add(Me.RB_Addon1)
        Me.GroupPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel3.Location = New System.Drawing.Point(392, 165)
        Me.GroupPanel3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(323, 57)
        '
        '
        '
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
        '
        '
        '
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.TabIndex = 11
        Me.GroupPanel3.Text = "Add On Display:"
        '
        'RB_Addon3
        '
        Me.RB_Addon3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Addon3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RB_Addon3.Location = New System.Drawing.Point(224, 11)
        Me.RB_Addon3.Margin = New System.Windows.Forms.Padding(2)
        Me.RB_Addon3.Name = "RB_Addon3"
        Me.RB_Addon3.Size = New System.Drawing.Size(93, 19)
        Me.RB_Addon3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RB_Addon3.TabIndex = 5
        Me.RB_Addon3.Text = "xxRX3"
        '
        'RB_Addon2
        '
        Me.RB_Addon2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Addon2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RB_Addon2.Location = New System.Drawing.Point(114, 11)
        Me.RB_Addon2.Margin = New System.Windows.Forms.Padding(2)
        Me.RB_Addon2.Name = "RB_Addon2"
        Me.RB_Addon2.Size = New System.Drawing.Size(105, 19)
        Me.RB_Addon2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RB_Addon2.TabIndex = 4
        Me.RB_Addon2.Text = "xxRX2"
        '
        'RB_Addon1
        '
        Me.RB_Addon1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Addon1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.RB_Addon1.Location = New System.Drawing.Point(4, 11)
        Me.RB_Addon1.Margin = New System.Windows.Forms.Padding(2)
        Me.RB_Addon1.Name = "RB_Addon1"
        Me.RB_Addon1.Size = New System.Drawing.Size(105, 19)
        Me.RB_Addon1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RB_Addon1.TabIndex = 3
        Me.RB_Addon1.Text = "xxRX1"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.Label_TypId)
        Me.GroupPanel1.Controls.Add(Me.TextBoxX_Typ)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(392, 314)
        Me.GroupPanel1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(323, 72)
        '
        '
        '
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
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 10
        Me.GroupPanel1.Text = "Typ / ID"
        '
        'Label_TypId
        '
        Me.Label_TypId.AutoSize = True
        Me.Label_TypId.BackColor = System.Drawing.Color.Transparent
        Me.Label_TypId.Location = New System.Drawing.Point(2, 7)
        Me.Label_TypId.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label_TypId.Name = "Label_TypId"
        Me.Label_TypId.Size = New System.Drawing.Size(66, 13)
        Me.Label_TypId.TabIndex = 5
        Me.Label_TypId.Text = "Label_TypId"
        '
        'TextBoxX_Typ
        '
        '
        '
        '
        Me.TextBoxX_Typ.Border.Class = "TextBoxBorder"
        Me.TextBoxX_Typ.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX_Typ.Location = New System.Drawing.Point(4, 24)
        Me.TextBoxX_Typ.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxX_Typ.Name = "TextBoxX_Typ"
        Me.TextBoxX_Typ.PreventEnterBeep = True
        Me.TextBoxX_Typ.Size = New System.Drawing.Size(202, 20)
        Me.TextBoxX_Typ.TabIndex = 0
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.TextBoxF_ComData)
        Me.GroupPanel2.Controls.Add(Me.Label9)
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Location = New System.Drawing.Point(392, 234)
        Me.GroupPanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(323, 67)
        '
        '
        '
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
        '
        '
        '
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 9
        Me.GroupPanel2.Text = "Headline"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Red
        Me.TextBox1.Location = New System.Drawing.Point(11, 371)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(363, 34)
        Me.TextBox1.TabIndex = 6
        Me.TextBox1.Text = "t_BitteSetupneustarten"
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "Layout"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.GroupBox3)
        Me.TabControlPanel1.Controls.Add(Me.GroupBox2)
        Me.TabControlPanel1.Controls.Add(Me.TB_Com)
        Me.TabControlPanel1.Controls.Add(Me.GroupBox8)
        Me.TabControlPanel1.Controls.Add(Me.LB_NoCom)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(724, 414)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Bottom
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButtonFlow)
        Me.GroupBox3.Controls.Add(Me.TextBoxOther)
        Me.GroupBox3.Controls.Add(Me.RadioButtonOther)
        Me.GroupBox3.Controls.Add(Me.RadioButtonTab)
        Me.GroupBox3.Controls.Add(Me.RadioButtonCrlf)
        Me.GroupBox3.Location = New System.Drawing.Point(358, 255)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox3.Size = New System.Drawing.Size(323, 147)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "t_COMEndzeichen"
        '
        'RadioButtonFlow
        '
        Me.RadioButtonFlow.AutoSize = True
        Me.RadioButtonFlow.Location = New System.Drawing.Point(5, 88)
        Me.RadioButtonFlow.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButtonFlow.Name = "RadioButtonFlow"
        Me.RadioButtonFlow.Size = New System.Drawing.Size(47, 17)
        Me.RadioButtonFlow.TabIndex = 4
        Me.RadioButtonFlow.Text = "Flow"
        Me.RadioButtonFlow.UseVisualStyleBackColor = True
        '
        'TextBoxOther
        '
        Me.TextBoxOther.Location = New System.Drawing.Point(59, 64)
        Me.TextBoxOther.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxOther.Name = "TextBoxOther"
        Me.TextBoxOther.ReadOnly = True
        Me.TextBoxOther.Size = New System.Drawing.Size(76, 20)
        Me.TextBoxOther.TabIndex = 3
        '
        'RadioButtonOther
        '
        Me.RadioButtonOther.AutoSize = True
        Me.RadioButtonOther.Location = New System.Drawing.Point(5, 65)
        Me.RadioButtonOther.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButtonOther.Name = "RadioButtonOther"
        Me.RadioButtonOther.Size = New System.Drawing.Size(51, 17)
        Me.RadioButtonOther.TabIndex = 2
        Me.RadioButtonOther.Text = "Other"
        Me.RadioButtonOther.UseVisualStyleBackColor = True
        '
        'RadioButtonTab
        '
        Me.RadioButtonTab.AutoSize = True
        Me.RadioButtonTab.Location = New System.Drawing.Point(5, 42)
        Me.RadioButtonTab.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButtonTab.Name = "RadioButtonTab"
        Me.RadioButtonTab.Size = New System.Drawing.Size(44, 17)
        Me.RadioButtonTab.TabIndex = 1
        Me.RadioButtonTab.Text = "Tab"
        Me.RadioButtonTab.UseVisualStyleBackColor = True
        '
        'RadioButtonCrlf
        '
        Me.RadioButtonCrlf.AutoSize = True
        Me.RadioButtonCrlf.Location = New System.Drawing.Point(5, 20)
        Me.RadioButtonCrlf.Margin = New System.Windows.Forms.Padding(2)
        Me.RadioButtonCrlf.Name = "RadioButtonCrlf"
        Me.RadioButtonCrlf.Size = New System.Drawing.Size(52, 17)
        Me.RadioButtonCrlf.TabIndex = 0
        Me.RadioButtonCrlf.Text = "CRLF"
        Me.RadioButtonCrlf.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ButtonX1)
        Me.GroupBox2.Controls.Add(Me.CheckBoxRtsDtrControl)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown_LanTimer)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Location = New System.Drawing.Point(358, 50)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(323, 200)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Advanced"
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Location = New System.Drawing.Point(262, 15)
        Me.ButtonX1.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(56, 19)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 19
        Me.ButtonX1.Text = "Default"
        '
        'CheckBoxRtsDtrControl
        '
        Me.CheckBoxRtsDtrControl.AutoSize = True
        Me.CheckBoxRtsDtrControl.Location = New System.Drawing.Point(9, 95)
        Me.CheckBoxRtsDtrControl.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBoxRtsDtrControl.Name = "CheckBoxRtsDtrControl"
        Me.CheckBoxRtsDtrControl.Size = New System.Drawing.Size(110, 17)
        Me.CheckBoxRtsDtrControl.TabIndex = 18
        Me.CheckBoxRtsDtrControl.Text = "RTS DTR Control"
        Me.CheckBoxRtsDtrControl.UseVisualStyleBackColor = True
        '
        'NumericUpDown_LanTimer
        '
        Me.NumericUpDown_LanTimer.Increment = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown_LanTimer.Location = New System.Drawing.Point(118, 48)
        Me.NumericUpDown_LanTimer.Margin = New System.Windows.Forms.Padding(2)
        Me.NumericUpDown_LanTimer.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.NumericUpDown_LanTimer.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown_LanTimer.Name = "NumericUpDown_LanTimer"
        Me.NumericUpDown_LanTimer.Size = New System.Drawing.Size(68, 20)
        Me.NumericUpDown_LanTimer.TabIndex = 16
        Me.NumericUpDown_LanTimer.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(5, 50)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(79, 13)
        Me.Label17.TabIndex = 17
        Me.Label17.Text = "LAN Timer (ms)"
        '
        'TB_Com
        '
        '
        '
        '
        Me.TB_Com.Border.Class = "TextBoxBorder"
        Me.TB_Com.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_Com.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_Com.Location = New System.Drawing.Point(10, 6)
        Me.TB_Com.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_Com.Name = "TB_Com"
        Me.TB_Com.ReadOnly = True
        Me.TB_Com.Size = New System.Drawing.Size(592, 26)
        Me.TB_Com.TabIndex = 4
        Me.TB_Com.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label4)
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Controls.Add(Me.Label2)
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Controls.Add(Me.ComboBoxParity)
        Me.GroupBox8.Controls.Add(Me.ComboBoxSpeed)
        Me.GroupBox8.Controls.Add(Me.ComboBoxData)
        Me.GroupBox8.Controls.Add(Me.ComboBoxStop)
        Me.GroupBox8.Controls.Add(Me.BT_OkCom)
        Me.GroupBox8.Controls.Add(Me.ListBox1)
        Me.GroupBox8.Location = New System.Drawing.Point(4, 52)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox8.Size = New System.Drawing.Size(323, 200)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Basics"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(124, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Parity"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(124, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Stopbits"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(124, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Data"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(124, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Speed"
        '
        'ComboBoxParity
        '
        Me.ComboBoxParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxParity.FormattingEnabled = True
        Me.ComboBoxParity.Items.AddRange(New Object() {"None", "Odd", "Even"})
        Me.ComboBoxParity.Location = New System.Drawing.Point(198, 93)
        Me.ComboBoxParity.Name = "ComboBoxParity"
        Me.ComboBoxParity.Size = New System.Drawing.Size(65, 21)
        Me.ComboBoxParity.TabIndex = 11
        '
        'ComboBoxSpeed
        '
        Me.ComboBoxSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSpeed.FormattingEnabled = True
        Me.ComboBoxSpeed.Items.AddRange(New Object() {"9600", "19200"})
        Me.ComboBoxSpeed.Location = New System.Drawing.Point(198, 15)
        Me.ComboBoxSpeed.Name = "ComboBoxSpeed"
        Me.ComboBoxSpeed.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxSpeed.TabIndex = 8
        '
        'ComboBoxData
        '
        Me.ComboBoxData.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxData.FormattingEnabled = True
        Me.ComboBoxData.Items.AddRange(New Object() {"7", "8"})
        Me.ComboBoxData.Location = New System.Drawing.Point(198, 41)
        Me.ComboBoxData.Name = "ComboBoxData"
        Me.ComboBoxData.Size = New System.Drawing.Size(47, 21)
        Me.ComboBoxData.TabIndex = 9
        '
        'ComboBoxStop
        '
        Me.ComboBoxStop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxStop.FormattingEnabled = True
        Me.ComboBoxStop.Items.AddRange(New Object() {"1", "2"})
        Me.ComboBoxStop.Location = New System.Drawing.Point(198, 67)
        Me.ComboBoxStop.Name = "ComboBoxStop"
        Me.ComboBoxStop.Size = New System.Drawing.Size(47, 21)
        Me.ComboBoxStop.TabIndex = 10
        '
        'BT_OkCom
        '
        Me.BT_OkCom.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BT_OkCom.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BT_OkCom.Location = New System.Drawing.Point(112, 164)
        Me.BT_OkCom.Margin = New System.Windows.Forms.Padding(2)
        Me.BT_OkCom.Name = "BT_OkCom"
        Me.BT_OkCom.Size = New System.Drawing.Size(131, 32)
        Me.BT_OkCom.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BT_OkCom.TabIndex = 3
        Me.BT_OkCom.Text = "Save!"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(4, 17)
        Me.ListBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(97, 173)
        Me.ListBox1.TabIndex = 2
        '
        'LB_NoCom
        '
        Me.LB_NoCom.AutoSize = True
        Me.LB_NoCom.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_NoCom.ForeColor = System.Drawing.Color.Red
        Me.LB_NoCom.Location = New System.Drawing.Point(51, 309)
        Me.LB_NoCom.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LB_NoCom.Name = "LB_NoCom"
        Me.LB_NoCom.Size = New System.Drawing.Size(135, 20)
        Me.LB_NoCom.TabIndex = 4
        Me.LB_NoCom.Text = "t_NoSerialPorts"
        Me.LB_NoCom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LB_NoCom.Visible = False
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "RS232 / COM"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.GroupBox1)
        Me.TabControlPanel2.Controls.Add(Me.TB_TCP)
        Me.TabControlPanel2.Controls.Add(Me.GroupBox9)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(724, 414)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Bottom
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonX2)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown_TcpThreadSleep)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown_TcpTimerValue)
        Me.GroupBox1.Location = New System.Drawing.Point(358, 50)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(323, 200)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Advanced"
        '
        'ButtonX2
        '
        Me.ButtonX2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX2.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX2.Location = New System.Drawing.Point(262, 17)
        Me.ButtonX2.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX2.Name = "ButtonX2"
        Me.ButtonX2.Size = New System.Drawing.Size(56, 19)
        Me.ButtonX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX2.TabIndex = 20
        Me.ButtonX2.Text = "Default"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(5, 84)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(98, 26)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "TCP Thread Sleep " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(ms)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(5, 41)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(79, 13)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "TCP Timer (ms)"
        '
        'NumericUpDown_TcpThreadSleep
        '
        Me.NumericUpDown_TcpThreadSleep.Increment = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown_TcpThreadSleep.Location = New System.Drawing.Point(123, 86)
        Me.NumericUpDown_TcpThreadSleep.Margin = New System.Windows.Forms.Padding(2)
        Me.NumericUpDown_TcpThreadSleep.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.NumericUpDown_TcpThreadSleep.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown_TcpThreadSleep.Name = "NumericUpDown_TcpThreadSleep"
        Me.NumericUpDown_TcpThreadSleep.Size = New System.Drawing.Size(68, 20)
        Me.NumericUpDown_TcpThreadSleep.TabIndex = 18
        Me.NumericUpDown_TcpThreadSleep.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'NumericUpDown_TcpTimerValue
        '
        Me.NumericUpDown_TcpTimerValue.Increment = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown_TcpTimerValue.Location = New System.Drawing.Point(123, 42)
        Me.NumericUpDown_TcpTimerValue.Margin = New System.Windows.Forms.Padding(2)
        Me.NumericUpDown_TcpTimerValue.Maximum = New Decimal(New Integer() {60000, 0, 0, 0})
        Me.NumericUpDown_TcpTimerValue.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown_TcpTimerValue.Name = "NumericUpDown_TcpTimerValue"
        Me.NumericUpDown_TcpTimerValue.Size = New System.Drawing.Size(68, 20)
        Me.NumericUpDown_TcpTimerValue.TabIndex = 16
        Me.NumericUpDown_TcpTimerValue.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'TB_TCP
        '
        '
        '
        '
        Me.TB_TCP.Border.Class = "TextBoxBorder"
        Me.TB_TCP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TB_TCP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TB_TCP.Location = New System.Drawing.Point(4, 6)
        Me.TB_TCP.Margin = New System.Windows.Forms.Padding(2)
        Me.TB_TCP.Name = "TB_TCP"
        Me.TB_TCP.ReadOnly = True
        Me.TB_TCP.Size = New System.Drawing.Size(592, 26)
        Me.TB_TCP.TabIndex = 5
        Me.TB_TCP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.BT_OkTcp)
        Me.GroupBox9.Controls.Add(Me.ComboBox1)
        Me.GroupBox9.Controls.Add(Me.TBPort1)
        Me.GroupBox9.Controls.Add(Me.Label20)
        Me.GroupBox9.Controls.Add(Me.Label21)
        Me.GroupBox9.Location = New System.Drawing.Point(4, 52)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox9.Size = New System.Drawing.Size(323, 200)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Basics"
        '
        'BT_OkTcp
        '
        Me.BT_OkTcp.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BT_OkTcp.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BT_OkTcp.Location = New System.Drawing.Point(123, 163)
        Me.BT_OkTcp.Margin = New System.Windows.Forms.Padding(2)
        Me.BT_OkTcp.Name = "BT_OkTcp"
        Me.BT_OkTcp.Size = New System.Drawing.Size(122, 32)
        Me.BT_OkTcp.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BT_OkTcp.TabIndex = 15
        Me.BT_OkTcp.Text = "Save!"
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"192.168.4.100", "192.168.1.175"})
        Me.ComboBox1.Location = New System.Drawing.Point(82, 35)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(116, 24)
        Me.ComboBox1.TabIndex = 11
        Me.ComboBox1.Text = "192.168.4.99"
        '
        'TBPort1
        '
        Me.TBPort1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBPort1.Location = New System.Drawing.Point(82, 81)
        Me.TBPort1.Name = "TBPort1"
        Me.TBPort1.Size = New System.Drawing.Size(68, 22)
        Me.TBPort1.TabIndex = 14
        Me.TBPort1.Text = "2101"
        Me.TBPort1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(5, 83)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(26, 13)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "Port"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(5, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(52, 13)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "IP Adress"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "TCP / LAN"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.CheckBoxRequestStringOn)
        Me.TabControlPanel3.Controls.Add(Me.GroupBox11)
        Me.TabControlPanel3.Controls.Add(Me.GroupBox10)
        Me.TabControlPanel3.Controls.Add(Me.GroupBoxRequest)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel3.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(724, 414)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right Or DevComponents.DotNetBar.eBorderSide.Bottom
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'CheckBoxRequestStringOn
        '
        Me.CheckBoxRequestStringOn.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxRequestStringOn.Location = New System.Drawing.Point(4, 3)
        Me.CheckBoxRequestStringOn.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBoxRequestStringOn.Name = "CheckBoxRequestStringOn"
        Me.CheckBoxRequestStringOn.Size = New System.Drawing.Size(323, 19)
        Me.CheckBoxRequestStringOn.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxRequestStringOn.TabIndex = 6
        Me.CheckBoxRequestStringOn.Text = "Request String"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox_FilterNum)
        Me.GroupBox11.Controls.Add(Me.CheckBox_StartEnd1)
        Me.GroupBox11.Controls.Add(Me.CheckBox_FilterAscii)
        Me.GroupBox11.Controls.Add(Me.CheckBox_RemoveNullByte)
        Me.GroupBox11.Controls.Add(Me.ComboBox_End1)
        Me.GroupBox11.Controls.Add(Me.ComboBox_Start1)
        Me.GroupBox11.Location = New System.Drawing.Point(366, 28)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox11.Size = New System.Drawing.Size(323, 200)
        Me.GroupBox11.TabIndex = 5
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Daten Filter"
        '
        'CheckBox_FilterNum
        '
        Me.CheckBox_FilterNum.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBox_FilterNum.Location = New System.Drawing.Point(9, 80)
        Me.CheckBox_FilterNum.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_FilterNum.Name = "CheckBox_FilterNum"
        Me.CheckBox_FilterNum.Size = New System.Drawing.Size(134, 19)
        Me.CheckBox_FilterNum.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBox_FilterNum.TabIndex = 14
        Me.CheckBox_FilterNum.TabStop = False
        Me.CheckBox_FilterNum.Text = "NUM Daten Filter"
        '
        'CheckBox_StartEnd1
        '
        Me.CheckBox_StartEnd1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBox_StartEnd1.Location = New System.Drawing.Point(9, 109)
        Me.CheckBox_StartEnd1.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_StartEnd1.Name = "CheckBox_StartEnd1"
        Me.CheckBox_StartEnd1.Size = New System.Drawing.Size(134, 19)
        Me.CheckBox_StartEnd1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBox_StartEnd1.TabIndex = 13
        Me.CheckBox_StartEnd1.TabStop = False
        Me.CheckBox_StartEnd1.Text = "Start / Ende Filter"
        '
        'CheckBox_FilterAscii
        '
        Me.CheckBox_FilterAscii.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBox_FilterAscii.Location = New System.Drawing.Point(9, 51)
        Me.CheckBox_FilterAscii.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_FilterAscii.Name = "CheckBox_FilterAscii"
        Me.CheckBox_FilterAscii.Size = New System.Drawing.Size(134, 19)
        Me.CheckBox_FilterAscii.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBox_FilterAscii.TabIndex = 12
        Me.CheckBox_FilterAscii.TabStop = False
        Me.CheckBox_FilterAscii.Text = "ASCII Daten Filter"
        '
        'CheckBox_RemoveNullByte
        '
        Me.CheckBox_RemoveNullByte.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBox_RemoveNullByte.Location = New System.Drawing.Point(9, 23)
        Me.CheckBox_RemoveNullByte.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_RemoveNullByte.Name = "CheckBox_RemoveNullByte"
        Me.CheckBox_RemoveNullByte.Size = New System.Drawing.Size(134, 19)
        Me.CheckBox_RemoveNullByte.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBox_RemoveNullByte.TabIndex = 11
        Me.CheckBox_RemoveNullByte.TabStop = False
        Me.CheckBox_RemoveNullByte.Text = "t_NullBytesEntfernen"
        '
        'ComboBox_End1
        '
        Me.ComboBox_End1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_End1.FormattingEnabled = True
        Me.ComboBox_End1.Location = New System.Drawing.Point(148, 132)
        Me.ComboBox_End1.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox_End1.Name = "ComboBox_End1"
        Me.ComboBox_End1.Size = New System.Drawing.Size(76, 21)
        Me.ComboBox_End1.TabIndex = 8
        '
        'ComboBox_Start1
        '
        Me.ComboBox_Start1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Start1.FormattingEnabled = True
        Me.ComboBox_Start1.Location = New System.Drawing.Point(148, 108)
        Me.ComboBox_Start1.Margin = New System.Windows.Forms.Padding(2)
        Me.ComboBox_Start1.Name = "ComboBox_Start1"
        Me.ComboBox_Start1.Size = New System.Drawing.Size(76, 21)
        Me.ComboBox_Start1.TabIndex = 7
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox_Split)
        Me.GroupBox10.Controls.Add(Me.Label14)
        Me.GroupBox10.Controls.Add(Me.TextBox_Split)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown_Rx3)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown_Rx2)
        Me.GroupBox10.Controls.Add(Me.NumericUpDown_Rx1)
        Me.GroupBox10.Controls.Add(Me.Label_Rx3)
        Me.GroupBox10.Controls.Add(Me.Label_Rx2)
        Me.GroupBox10.Controls.Add(Me.Label_Rx1)
        Me.GroupBox10.Location = New System.Drawing.Point(366, 233)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox10.Size = New System.Drawing.Size(323, 172)
        Me.GroupBox10.TabIndex = 4
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Split Rx String"
        '
        'CheckBox_Split
        '
        Me.CheckBox_Split.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBox_Split.Location = New System.Drawing.Point(9, 22)
        Me.CheckBox_Split.Margin = New System.Windows.Forms.Padding(2)
        Me.CheckBox_Split.Name = "CheckBox_Split"
        Me.CheckBox_Split.Size = New System.Drawing.Size(124, 19)
        Me.CheckBox_Split.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBox_Split.TabIndex = 14
        Me.CheckBox_Split.TabStop = False
        Me.CheckBox_Split.Text = "Split Rx String:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(5, 54)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(125, 13)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "String Position (0,1,2,3...)"
        '
        'TextBox_Split
        '
        Me.TextBox_Split.Enabled = False
        Me.TextBox_Split.Location = New System.Drawing.Point(148, 22)
        Me.TextBox_Split.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox_Split.Name = "TextBox_Split"
        Me.TextBox_Split.Size = New System.Drawing.Size(62, 20)
        Me.TextBox_Split.TabIndex = 5
        Me.TextBox_Split.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumericUpDown_Rx3
        '
        Me.NumericUpDown_Rx3.Location = New System.Drawing.Point(8, 115)
        Me.NumericUpDown_Rx3.Margin = New System.Windows.Forms.Padding(2)
        Me.NumericUpDown_Rx3.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown_Rx3.Name = "NumericUpDown_Rx3"
        Me.NumericUpDown_Rx3.Size = New System.Drawing.Size(34, 20)
        Me.NumericUpDown_Rx3.TabIndex = 7
        Me.NumericUpDown_Rx3.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown_Rx2
        '
        Me.NumericUpDown_Rx2.Location = New System.Drawing.Point(8, 93)
        Me.NumericUpDown_Rx2.Margin = New System.Windows.Forms.Padding(2)
        Me.NumericUpDown_Rx2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown_Rx2.Name = "NumericUpDown_Rx2"
        Me.NumericUpDown_Rx2.Size = New System.Drawing.Size(34, 20)
        Me.NumericUpDown_Rx2.TabIndex = 6
        Me.NumericUpDown_Rx2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumericUpDown_Rx1
        '
        Me.NumericUpDown_Rx1.Location = New System.Drawing.Point(8, 70)
        Me.NumericUpDown_Rx1.Margin = New System.Windows.Forms.Padding(2)
        Me.NumericUpDown_Rx1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown_Rx1.Name = "NumericUpDown_Rx1"
        Me.NumericUpDown_Rx1.Size = New System.Drawing.Size(34, 20)
        Me.NumericUpDown_Rx1.TabIndex = 5
        Me.NumericUpDown_Rx1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label_Rx3
        '
        Me.Label_Rx3.AutoSize = True
        Me.Label_Rx3.Location = New System.Drawing.Point(46, 117)
        Me.Label_Rx3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label_Rx3.Name = "Label_Rx3"
        Me.Label_Rx3.Size = New System.Drawing.Size(29, 13)
        Me.Label_Rx3.TabIndex = 4
        Me.Label_Rx3.Text = "Rx3:"
        '
        'Label_Rx2
        '
        Me.Label_Rx2.AutoSize = True
        Me.Label_Rx2.Location = New System.Drawing.Point(46, 94)
        Me.Label_Rx2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label_Rx2.Name = "Label_Rx2"
        Me.Label_Rx2.Size = New System.Drawing.Size(29, 13)
        Me.Label_Rx2.TabIndex = 3
        Me.Label_Rx2.Text = "Rx2:"
        '
        'Label_Rx1
        '
        Me.Label_Rx1.AutoSize = True
        Me.Label_Rx1.Location = New System.Drawing.Point(46, 72)
        Me.Label_Rx1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label_Rx1.Name = "Label_Rx1"
        Me.Label_Rx1.Size = New System.Drawing.Size(29, 13)
        Me.Label_Rx1.TabIndex = 2
        Me.Label_Rx1.Text = "Rx1:"
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "Device"
        '
        'ButtonX3
        '
        Me.ButtonX3.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX3.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX3.Image = CType(resources.GetObject("ButtonX3.Image"), System.Drawing.Image)
        Me.ButtonX3.Location = New System.Drawing.Point(0, 467)
        Me.ButtonX3.Margin = New System.Windows.Forms.Padding(2)
        Me.ButtonX3.Name = "ButtonX3"
        Me.ButtonX3.Size = New System.Drawing.Size(742, 37)
        Me.ButtonX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX3.TabIndex = 1
        Me.ButtonX3.Text = "OK"
        '
        'CheckBoxX_Arvator14to13Mode
        '
        Me.CheckBoxX_Arvator14to13Mode.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxX_Arvator14to13Mode.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CheckBoxX_Arvator14to13Mode.Location = New System.Drawing.Point(400, 205)
        Me.CheckBoxX_Arvator14to13Mode.Name = "CheckBoxX_Arvator14to13Mode"
        Me.CheckBoxX_Arvator14to13Mode.Size = New System.Drawing.Size(190, 23)
        Me.CheckBoxX_Arvator14to13Mode.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CheckBoxX_Arvator14to13Mode.TabIndex = 29
        Me.CheckBoxX_Arvator14to13Mode.Text = "Zenrizo 14 to 13 Mask Mode"
        '
        'Form3_Setup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(742, 504)
        Me.Controls.Add(Me.ButtonX3)
        Me.Controls.Add(Me.TabControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form3_Setup"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Setup"
        Me.GroupBoxRequest.ResumeLayout(False)
        Me.GroupBoxRequest.PerformLayout()
        CType(Me.NumericUpDownSync1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        Me.TabControlPanel6.PerformLayout()
        Me.GroupPanel_Zenrizo.ResumeLayout(False)
        Me.GroupPanel9.ResumeLayout(False)
        Me.GroupPanel9.PerformLayout()
        Me.GroupPanel8.ResumeLayout(False)
        Me.GroupPanel8.PerformLayout()
        Me.TabControlPanel5.ResumeLayout(False)
        Me.GroupPanel7.ResumeLayout(False)
        Me.GroupPanel7.PerformLayout()
        Me.GroupPanel6.ResumeLayout(False)
        Me.GroupPanel6.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControlPanel4.ResumeLayout(False)
        Me.TabControlPanel4.PerformLayout()
        Me.GroupPanel5.ResumeLayout(False)
        CType(Me.dgvKonfig, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel4.PerformLayout()
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NumericUpDown_LanTimer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabControlPanel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NumericUpDown_TcpThreadSleep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_TcpTimerValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabControlPanel3.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.NumericUpDown_Rx3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Rx2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Rx1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
