<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3_Setup
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBoxRequest As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSync1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBSyncFile As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CB_HoldF1 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_HoldF2 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxF_ComData As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSqlF2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSqlF1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSqlUser As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSqLDate As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSqlTable As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSqlTest As System.Windows.Forms.Button
    Friend WithEvents TextBoxStartSql As System.Windows.Forms.TextBox
    Friend WithEvents TabControl2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents CB_HoldF3 As System.Windows.Forms.CheckBox
    Friend WithEvents TB_Com As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxRtsDtrControl As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_LanTimer As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxParity As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxData As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxStop As System.Windows.Forms.ComboBox
    Friend WithEvents LB_NoCom As System.Windows.Forms.Label
    Friend WithEvents BT_OkCom As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TB_TCP As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_TcpThreadSleep As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_TcpTimerValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents BT_OkTcp As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TBPort1 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSqlF3 As System.Windows.Forms.TextBox
    Friend WithEvents dgvKonfig As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents CB_HoldF5 As System.Windows.Forms.CheckBox
    Friend WithEvents CB_HoldF4 As System.Windows.Forms.CheckBox
    Friend WithEvents col_FieldName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_FieldText As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Visible As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_Rx3 As System.Windows.Forms.Label
    Friend WithEvents Label_Rx2 As System.Windows.Forms.Label
    Friend WithEvents Label_Rx1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_Rx3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown_Rx2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown_Rx1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSqlRx3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSqlRx2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSqlRx1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSqlF5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSqlF4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Split As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonFlow As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxOther As System.Windows.Forms.TextBox
    Friend WithEvents RadioButtonOther As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonTab As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCrlf As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox_Start1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_End1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSQLTypId As System.Windows.Forms.TextBox
    Friend WithEvents GroupPanel5 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel4 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents TextBoxX_Typ As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents RB_Addon3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents RB_Addon2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents RB_Addon1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Label_TypId As System.Windows.Forms.Label
    Friend WithEvents GroupPanel6 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel7 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_StartEnd1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBox_FilterAscii As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBox_RemoveNullByte As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBoxRequestStringOn As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBox_Split As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBox_FilterNum As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem6 As DevComponents.DotNetBar.TabItem
    Friend WithEvents GroupPanel8 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents TB_SQLWiegelistTabelle As System.Windows.Forms.TextBox
    Friend WithEvents ButtonX3_Default As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel9 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonX3 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel_Zenrizo As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents TB_SKUF2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TB_SKUF1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TB_SKUTable As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBox_SQLWiegelisteF3 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_SQLWiegelisteF2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBox_SQLWiegelisteF1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CheckBoxX_ArvatorSKUMode As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CheckBoxX_Arvator14to13Mode As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
