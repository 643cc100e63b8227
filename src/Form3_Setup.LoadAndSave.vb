' Setup dialog that loads Form1's connection, filter, SQL, column layout and splitter values, plus
' several My.Settings entries, into its controls on Load, and writes them back only when ButtonX3
' is clicked. SetComboBox and ReadComboBox convert a start or end control byte to and from a fixed
' list entry. dgvKonfig carries the names, header texts and visibility of Form1.DataGridViewX1 in
' both directions. ButtonX3 first stores every value into Form1 fields and My.Settings, then
' SaveINIValues writes the Form1 values to the configuration file, then the form closes. Closing
' any other way leaves Form1 unchanged, because FormClosing does nothing.
Partial Public Class Form3_Setup
    Inherits System.Windows.Forms.Form

    Private Sub Form3_Setup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TextBoxStartSql.Text = Class1.t_StartSQLMode


        ' Captions are read from Class1's t_ fields each time the form loads.
        GroupBox3.Text = Class1.t_COMEndzeichen
        GroupPanel4.Text = Class1.t_Nach_RX_Eingaben
        GroupPanel6.Text = Class1.t_SQLZieltabelle
        GroupPanel7.Text = Class1.t_SQLFeldnamen
        TextBox1.Text = Class1.t_BitteSetupneustarten
        TextBox2.Text = Class1.t_Leer_Wenn_Nicht_Benoetigt
        LB_NoCom.Text = Class1.t_NoSerialPorts
        CheckBox_RemoveNullByte.Text = Class1.t_NullBytesEntfernen

        TabItem6.Text = Class1.t_SQL_Wiegeliste


        GroupPanel8.Text = Class1.t_SQLTabelle


        ' Load needs Form1.DataGridViewX1 to hold columns named F1 to F5, Rx1 to Rx3 and TypID,
        ' because it reads .Name and .HeaderText from each lookup. A column F1 headed "Article" is
        ' labelled "[F1]: Article".
        CB_HoldF1.Text = "[" & Form1.DataGridViewX1.Columns("F1").Name & "]: " & Form1.DataGridViewX1.Columns("F1").HeaderText
        CB_HoldF2.Text = "[" & Form1.DataGridViewX1.Columns("F2").Name & "]: " & Form1.DataGridViewX1.Columns("F2").HeaderText
        CB_HoldF3.Text = "[" & Form1.DataGridViewX1.Columns("F3").Name & "]: " & Form1.DataGridViewX1.Columns("F3").HeaderText
        CB_HoldF4.Text = "[" & Form1.DataGridViewX1.Columns("F4").Name & "]: " & Form1.DataGridViewX1.Columns("F4").HeaderText
        CB_HoldF5.Text = "[" & Form1.DataGridViewX1.Columns("F5").Name & "]: " & Form1.DataGridViewX1.Columns("F5").HeaderText

        CB_HoldF1.Checked = My.Settings.HoldValuesF1
        CB_HoldF2.Checked = My.Settings.HoldValuesF2
        CB_HoldF3.Checked = My.Settings.HoldValuesF3
        CB_HoldF4.Checked = My.Settings.HoldValuesF4
        CB_HoldF5.Checked = My.Settings.HoldValuesF5


        Label_Rx1.Text = "[" & Form1.DataGridViewX1.Columns("Rx1").Name & "]: " & Form1.DataGridViewX1.Columns("Rx1").HeaderText
        Label_Rx2.Text = "[" & Form1.DataGridViewX1.Columns("Rx2").Name & "]: " & Form1.DataGridViewX1.Columns("Rx2").HeaderText
        Label_Rx3.Text = "[" & Form1.DataGridViewX1.Columns("Rx3").Name & "]: " & Form1.DataGridViewX1.Columns("Rx3").HeaderText

        ' These use a fixed uppercase "[RX1]" prefix instead of the column name; only the header
        ' text comes from the grid.
        RB_Addon1.Text = "[RX1]: " & Form1.DataGridViewX1.Columns("Rx1").HeaderText
        RB_Addon2.Text = "[RX2]: " & Form1.DataGridViewX1.Columns("Rx2").HeaderText
        RB_Addon3.Text = "[RX3]: " & Form1.DataGridViewX1.Columns("Rx3").HeaderText


        ' BT_OkCom and BT_OkTcp rebuild these two strings, and ButtonX3 copies whatever the boxes
        ' hold back to Form1.
        TB_Com.Text = Form1._DeviceConnectionCOM
        TB_TCP.Text = Form1._DeviceConnectionTCP


        'COM port
        Dim s As String
        ' With no serial port present, the port list stays empty and the COM groups and BT_OkCom
        ' are disabled, so no RS232 string can be built here.
        Dim ports As String() = IO.Ports.SerialPort.GetPortNames
        ListBox1.Items.AddRange(ports)

        If ports.Length = 0 Then
            LB_NoCom.Visible = True
            BT_OkCom.Enabled = False
            GroupBox2.Enabled = False
            GroupBox3.Enabled = False
            GroupBox8.Enabled = False
        End If

        ' Values are added by position (name, header text, visible), so dgvKonfig's columns must
        ' be in that order. ButtonX3 and TabItem3_Click read them back by the names col_FieldName,
        ' col_FieldText and col_Visible.
        For Each Column As DataGridViewColumn In Form1.DataGridViewX1.Columns
            dgvKonfig.Rows.Add(Column.Name, Column.HeaderText, Column.Visible)
        Next

        ' The SQL test button works only when Form1 was opened in SQL mode; otherwise the
        ' TextBoxStartSql hint is shown instead.
        If Form1.OpenMode = Form1.OpenSql Then
            ButtonSqlTest.Enabled = True
            TextBoxStartSql.Visible = False
        Else
            ButtonSqlTest.Enabled = False
            TextBoxStartSql.Visible = True
        End If

        'Serial Port Speed
        ComboBoxSpeed.Text = My.Settings.COMSpeed.ToString

        ComboBoxData.Text = My.Settings.COMData.ToString
        ComboBoxStop.Text = My.Settings.COMStop.ToString
        ' Maps the stored parity number to its text, so 1 shows "Odd". A value other than 0, 1 or
        ' 2 leaves the box empty, and ButtonX3 then stores 0.
        s = ""
        Select Case My.Settings.COMParity
            Case 0
                s = "None"
            Case 1
                s = "Odd"
            Case 2
                s = "Even"
        End Select

        ComboBoxParity.Text = s
        CheckBoxRtsDtrControl.Checked = My.Settings.RTS_DTR_Control
        CheckBoxRequestStringOn.Checked = My.Settings.RequestMode
        ' NumericUpDown.Value throws if the stored number is outside the control's Minimum to
        ' Maximum range. The same holds for the timer and split-position boxes below.
        NumericUpDownSync1.Value = My.Settings.RequestModeNulByte
        TBSyncFile.Text = Form1.FileNameWaageOn

        CheckBox_RemoveNullByte.Checked = Form1._RemoveNullByte
        CheckBox_FilterAscii.Checked = Form1._FilterAscii
        CheckBox_FilterNum.Checked = Form1._FilterNum

        CheckBox_StartEnd1.Checked = Form1._StartEndFilter

        ' SetComboBox appends the list entries each time it is called, so each box must be filled
        ' only once. Load runs once per form instance.
        SetComboBox(ComboBox_Start1, Form1._StartChar)
        SetComboBox(ComboBox_End1, Form1._EndChar)

        ' If AddonDisplayView is not 1, 2 or 3, no button is checked, and ButtonX3 then keeps the
        ' stored value unchanged.
        Select Case My.Settings.AddonDisplayView
            Case 1
                RB_Addon1.Checked = True
            Case 2
                RB_Addon2.Checked = True
            Case 3
                RB_Addon3.Checked = True
        End Select

        'End char
        Select Case My.Settings.EndDelimiter

            ' Any value other than CRLF, Tab or Flow counts as a custom delimiter. For example,
            ' ";" checks RadioButtonOther and puts ";" into TextBoxOther.
            Case "CRLF"
                RadioButtonCrlf.Checked = True
            Case "Tab"
                RadioButtonTab.Checked = True
            Case "Flow"
                RadioButtonFlow.Checked = True
            Case Else
                TextBoxOther.Text = My.Settings.EndDelimiter
                RadioButtonOther.Checked = True
        End Select

        TextBoxF_ComData.Text = My.Settings.TextLabelCOMData


        'SQL
        TextBoxSqlTable.Text = Form1.SQLTable
        TextBoxSQLTypId.Text = Form1.SQLFieldName_Typ
        TextBoxSqLDate.Text = Form1.SQLFieldName_Date
        TextBoxSqlUser.Text = Form1.SQLFieldname_User
        TextBoxSqlF1.Text = Form1.SQLFieldname_F1
        TextBoxSqlF2.Text = Form1.SQLFieldname_F2
        TextBoxSqlF3.Text = Form1.SQLFieldname_F3
        TextBoxSqlF4.Text = Form1.SQLFieldname_F4
        TextBoxSqlF5.Text = Form1.SQLFieldname_F5
        TextBoxSqlRx1.Text = Form1.SQLFieldname_Rx1
        TextBoxSqlRx2.Text = Form1.SQLFieldname_Rx2
        TextBoxSqlRx3.Text = Form1.SQLFieldname_Rx3

        'EthernetMode
        NumericUpDown_LanTimer.Value = Form1._LanTimer
        NumericUpDown_TcpTimerValue.Value = Form1._TcpTimer
        NumericUpDown_TcpThreadSleep.Value = Form1._TcpThreadSleep


        'RS232 Splitter
        CheckBox_Split.Checked = My.Settings.SplitActive
        TextBox_Split.Text = My.Settings.SplitChar
        NumericUpDown_Rx1.Value = My.Settings.SplitRx1Pos
        NumericUpDown_Rx2.Value = My.Settings.SplitRx2Pos
        NumericUpDown_Rx3.Value = My.Settings.SplitRx3Pos


        'Typ
        Label_TypId.Text = "[" & Form1.DataGridViewX1.Columns("TypID").Name & "]: " & Form1.DataGridViewX1.Columns("TypID").HeaderText
        TextBoxX_Typ.Text = Form1._Typ

        ' The weight list table name is read from Form1's text box itself, not from a field.
        ' ButtonX3 writes it back to that same box.
        TB_SQLWiegelistTabelle.Text = Form1.TB_SQLWiegelisteTableName.Text

        TextBox_SQLWiegelisteF1.Text = Form1.SQLWiegelisteF1
        TextBox_SQLWiegelisteF2.Text = Form1.SQLWiegelisteF2
        TextBox_SQLWiegelisteF3.Text = Form1.SQLWiegelisteF3

        CheckBoxX_ArvatorSKUMode.Checked = Form1.ZenrizoSKUMode
        TB_SKUTable.Text = Form1.SKUTable
        TB_SKUF1.Text = Form1.SKUField1
        TB_SKUF2.Text = Form1.SKUField2

        CheckBoxX_Arvator14to13Mode.Checked = Form1.ModeZenrizo14To13Mask

    End Sub

    ''' <summary>
    ''' Selects the list entry whose byte matches myByte. Tab is compared with Asc(vbTab), which is
    ''' 9, so it selects "TAB (09)". Any byte with no matching Case leaves no item selected, and the
    ''' empty first entry is what the user picks to clear the choice.
    ''' </summary>
    Private Sub SetComboBox(ByVal myCB As ComboBox, ByVal myByte As Byte)
        Dim s As String()
        s = New String() {"", "STX (02)", "ETX (03)", "EOT (04)", "TAB (09)", "ESC (1B)"}

        ' AddRange appends to the existing items and does not replace them.
        myCB.Items.AddRange(s)

        Select Case myByte
            Case Form1.vbSTX
                myCB.SelectedItem = "STX (02)"
            Case Form1.vbETX
                myCB.SelectedItem = "ETX (03)"
            Case Form1.vbEOT
                myCB.SelectedItem = "EOT (04)"
            Case Asc(vbTab)
                myCB.SelectedItem = "TAB (09)"
            Case Form1.vbESC
                myCB.SelectedItem = "ESC (1B)"
        End Select

    End Sub

    ''' <summary>
    ''' Reverse of SetComboBox. When the empty entry is selected or nothing is selected, no Case
    ''' matches and the function falls through to Byte's default, 0. SaveINIValues then writes that
    ''' as "00".
    ''' </summary>
    Private Function ReadComboBox(ByVal myCB As ComboBox) As Byte

        Select Case myCB.SelectedItem
            Case "STX (02)"
                Return Form1.vbSTX

            Case "ETX (03)"
                Return Form1.vbETX

            Case "EOT (04)"
                Return Form1.vbEOT

            Case "TAB (09)"
                ' Asc returns an Integer, so CByte is needed to return 9 as a Byte.
                Return CByte(Asc(vbTab))

            Case "ESC (1B)"
                Return Form1.vbESC
        End Select
    End Function

    Private Sub Form3_Setup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'data saved with ButtonX3 click
    End Sub

    ''' <summary>
    ''' Commits the dialog in this order: copy control values to Form1 and My.Settings, write the
    ''' file, close. SaveINIValues reads Form1 rather than the controls, so every copy must finish
    ''' before it is called.
    ''' </summary>
    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click

        Form1._DeviceConnectionCOM = TB_Com.Text
        Form1._DeviceConnectionTCP = TB_TCP.Text

        ' Integer.Parse throws on empty or non-numeric combo text. The exception ends the method
        ' with only the two connection strings above already copied.
        My.Settings.COMSpeed = Integer.Parse(ComboBoxSpeed.Text)
        My.Settings.COMData = Integer.Parse(ComboBoxData.Text)
        My.Settings.COMStop = Integer.Parse(ComboBoxStop.Text)

        Dim myParity As Integer
        ' Unrecognised parity text leaves myParity at 0, so None is stored.
        Select Case ComboBoxParity.Text
            Case "None"
                myParity = 0
            Case "Odd"
                myParity = 1
            Case "Even"
                myParity = 2

        End Select
        My.Settings.COMParity = myParity

        My.Settings.RTS_DTR_Control = CheckBoxRtsDtrControl.Checked
        My.Settings.RequestMode = CheckBoxRequestStringOn.Checked
        My.Settings.RequestModeNulByte = NumericUpDownSync1.Value
        Form1._RemoveNullByte = CheckBox_RemoveNullByte.Checked
        Form1._FilterAscii = CheckBox_FilterAscii.Checked
        Form1._FilterNum = CheckBox_FilterNum.Checked

        Form1._StartEndFilter = CheckBox_StartEnd1.Checked
        ' An empty start or end selection becomes byte 0 here.
        Form1._StartChar = ReadComboBox(ComboBox_Start1)
        Form1._EndChar = ReadComboBox(ComboBox_End1)


        My.Settings.HoldValuesF1 = CB_HoldF1.Checked
        My.Settings.HoldValuesF2 = CB_HoldF2.Checked
        My.Settings.HoldValuesF3 = CB_HoldF3.Checked
        My.Settings.HoldValuesF4 = CB_HoldF4.Checked
        My.Settings.HoldValuesF5 = CB_HoldF5.Checked

        ' If none of the three is checked, AddonDisplayView keeps its previous value.
        If RB_Addon1.Checked = True Then My.Settings.AddonDisplayView = 1
        If RB_Addon2.Checked = True Then My.Settings.AddonDisplayView = 2
        If RB_Addon3.Checked = True Then My.Settings.AddonDisplayView = 3

        Dim FieldName As String
        Dim FieldText As String
        ' Each row updates the Form1 column with the same name, so row order does not matter. A
        ' row whose name matches no column in Form1.DataGridViewX1 cannot be applied.
        For Each row As System.Windows.Forms.DataGridViewRow In dgvKonfig.Rows
            FieldName = row.Cells("col_FieldName").Value.ToString

            ' A cleared header cell holds Nothing, so ToString throws; the catch turns that into
            ' an empty header text.
            Try
                FieldText = row.Cells("col_FieldText").Value.ToString
            Catch ex As Exception
                FieldText = ""
            End Try

            Form1.DataGridViewX1.Columns(FieldName).HeaderText = FieldText
            Form1.DataGridViewX1.Columns(FieldName).Visible = CBool(row.Cells("col_Visible").Value)
        Next


        If RadioButtonCrlf.Checked = True Then My.Settings.EndDelimiter = "CRLF"
        If RadioButtonTab.Checked = True Then My.Settings.EndDelimiter = "Tab"
        If RadioButtonFlow.Checked = True Then My.Settings.EndDelimiter = "Flow"

        ' A checked Other button with an empty text box falls back to "CRLF", so the setting is
        ' never stored empty by this branch.
        If RadioButtonOther.Checked = True Then

            If Not String.IsNullOrEmpty(TextBoxOther.Text) Then
                My.Settings.EndDelimiter = TextBoxOther.Text
            Else
                My.Settings.EndDelimiter = "CRLF"
            End If
        End If

        My.Settings.TextLabelCOMData = TextBoxF_ComData.Text

        'SQL
        Form1.SQLTable = TextBoxSqlTable.Text
        Form1.SQLFieldName_Date = TextBoxSqLDate.Text
        Form1.SQLFieldName_Typ = TextBoxSQLTypId.Text

        Form1.SQLFieldname_User = TextBoxSqlUser.Text
        Form1.SQLFieldname_F1 = TextBoxSqlF1.Text
        Form1.SQLFieldname_F2 = TextBoxSqlF2.Text
        Form1.SQLFieldname_F3 = TextBoxSqlF3.Text
        Form1.SQLFieldname_F4 = TextBoxSqlF4.Text
        Form1.SQLFieldname_F5 = TextBoxSqlF5.Text
        Form1.SQLFieldname_Rx1 = TextBoxSqlRx1.Text
        Form1.SQLFieldname_Rx2 = TextBoxSqlRx2.Text
        Form1.SQLFieldname_Rx3 = TextBoxSqlRx3.Text

        ' EthernetMode
        Form1._LanTimer = NumericUpDown_LanTimer.Value
        Form1._TcpTimer = NumericUpDown_TcpTimerValue.Value
        Form1._TcpThreadSleep = NumericUpDown_TcpThreadSleep.Value


        'RS232 Splitter
        My.Settings.SplitActive = CheckBox_Split.Checked
        My.Settings.SplitChar = TextBox_Split.Text
        My.Settings.SplitRx1Pos = NumericUpDown_Rx1.Value
        My.Settings.SplitRx2Pos = NumericUpDown_Rx2.Value
        My.Settings.SplitRx3Pos = NumericUpDown_Rx3.Value

        'Typ
        Form1._Typ = TextBoxX_Typ.Text


        ' Goes straight into Form1's visible text box, which is also what SaveINIValues reads for
        ' SQLWeightListTable.
        Form1.TB_SQLWiegelisteTableName.Text = TB_SQLWiegelistTabelle.Text

        Form1.SQLWiegelisteF1 = TextBox_SQLWiegelisteF1.Text
        Form1.SQLWiegelisteF2 = TextBox_SQLWiegelisteF2.Text
        Form1.SQLWiegelisteF3 = TextBox_SQLWiegelisteF3.Text

        Form1.ZenrizoSKUMode = CheckBoxX_ArvatorSKUMode.Checked
        Form1.SKUTable = TB_SKUTable.Text
        Form1.SKUField1 = TB_SKUF1.Text
        Form1.SKUField2 = TB_SKUF2.Text

        Form1.ModeZenrizo14To13Mask = CheckBoxX_Arvator14to13Mode.Checked

        ' If the user declines to overwrite the file, Form1 still keeps the new values for this
        ' session, and the form still closes.
        SaveINIValues()

        Me.Close()

    End Sub

    ''' <summary>
    ''' Writes the connection in the form Do_StartConnection splits at its colons:
    ''' RS232:port:speed:data bits:stop bits:parity.
    ''' </summary>
    Private Sub BT_OkCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_OkCom.Click
        If ListBox1.SelectedItem Is Nothing Then
            MessageBox.Show(Class1.t_Selectcomport, TabItem1.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' For port COM3, 9600 baud, 8 data bits, 1 stop bit and parity "None", this builds
        ' "RS232:COM3:9600:8:1:none". Parity is lowercased, and the other parts are taken as typed
        ' without checks.
        TB_Com.Text = "RS232:" & ListBox1.SelectedItem.ToString & ":" & ComboBoxSpeed.Text & ":" & ComboBoxData.Text & ":" & ComboBoxStop.Text & ":" & ComboBoxParity.Text.ToLower
    End Sub

    Private Sub BT_OkTcp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_OkTcp.Click
        ' Joins the host text and port text as typed, for example "TCP:host01:4001". Neither part
        ' is validated.
        TB_TCP.Text = "TCP:" & ComboBox1.Text & ":" & TBPort1.Text
    End Sub

    ''' <summary>
    ''' The defaults are those Form1 declares (_LanTimer, _TcpTimer, _TcpThreadSleep: 1000 ms) and
    ''' the default of the RTS_DTR_Control setting.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' DefaultValue is the setting's declared default, which CBool converts to a Boolean. Only
        ' the controls change; Form1 and My.Settings wait for ButtonX3.
        CheckBoxRtsDtrControl.Checked = CBool(My.Settings.Properties("RTS_DTR_Control").DefaultValue)
        NumericUpDown_LanTimer.Value = 1000
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Sets the controls only; nothing is stored until ButtonX3.
        NumericUpDown_TcpTimerValue.Value = 1000
        NumericUpDown_TcpThreadSleep.Value = 1000
    End Sub

    Private Sub ButtonX3_Default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3_Default.Click
        ' Fills the boxes with Class1's standard names; they are committed only by ButtonX3.
        TB_SQLWiegelistTabelle.Text = Class1.t_SQLWiegelisteTabelleStandard
        TextBox_SQLWiegelisteF1.Text = Class1.t_SQLWiegelisteF1
        TextBox_SQLWiegelisteF2.Text = Class1.t_SQLWiegelisteF2
        TextBox_SQLWiegelisteF3.Text = Class1.t_SQLWiegelisteF3
    End Sub

    Private Sub CheckBoxRequestStringOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxRequestStringOn.CheckedChanged
        ' Fires only when Checked changes, including the change made by Load, and keeps the
        ' request group usable only while request mode is on.
        GroupBoxRequest.Enabled = CheckBoxRequestStringOn.Checked
    End Sub

    Private Sub CheckBox_Split_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_Split.CheckedChanged
        ' The split character can be edited only while splitting is active; its text is saved
        ' either way.
        TextBox_Split.Enabled = CheckBox_Split.Checked
    End Sub

    Private Sub CheckBoxX_ArvatorSKUMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxX_ArvatorSKUMode.CheckedChanged
        ' The panel for the SKU table and field names is shown only while SKU mode is checked.
        GroupPanel_Zenrizo.Visible = CheckBoxX_ArvatorSKUMode.Checked
    End Sub

    ''' <summary>
    ''' The split positions are labelled by the Rx column headers as the Layout grid holds them now.
    ''' </summary>
    Private Sub TabItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabItem3.Click
        ' Uses the unsaved grid contents, so header edits made in dgvKonfig appear on these labels
        ' before ButtonX3 commits them.
        For Each row As System.Windows.Forms.DataGridViewRow In dgvKonfig.Rows
            ' Looks up a control named "Label_" plus the field name inside GroupBox10. For
            ' example, row Rx2 finds Label_Rx2. Rows with no such control get Nothing and are
            ' skipped.
            Dim myLabel As Control = GroupBox10.Controls("Label_" & row.Cells("col_FieldName").Value.ToString)
            ' A header cell holding Nothing concatenates as an empty string, giving "[Rx2]: ".
            If myLabel IsNot Nothing Then myLabel.Text = "[" & row.Cells("col_FieldName").Value.ToString & "]: " & row.Cells("col_FieldText").Value
        Next
    End Sub

    ''' <summary>
    ''' Shows the SQL test panel; Load has already enabled its button or its hint by Form1's mode.
    ''' </summary>
    Private Sub TabItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabItem5.Click
        ' Panel1 becomes visible when this tab is clicked, and nothing here hides it again.
        Panel1.Visible = True
    End Sub

    ''' <summary>
    ''' Writes every value that Form1.Konfiguration_Laden reads back, as "Key:Value" lines, into
    ''' Form1.gb_FileConfigName. An existing file is overwritten only after the user agrees.
    ''' </summary>
    Private Sub SaveINIValues()
        If IO.File.Exists(Form1.gb_FileConfigName) Then
            ' Answering anything but Yes returns without writing and without a message, while
            ' Form1 keeps the values already copied.
            If MessageBox.Show(Class1.t_KONFIG_EXISTS_UEBERSCHREIBEN, Class1.t_KONFIGURATION_SPEICHERN_HD, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        End If
        Try
            ' False opens the file for overwrite, so the new content replaces the old file instead
            ' of being appended.
            Using w As New IO.StreamWriter(Form1.gb_FileConfigName, False)
                ' Writes two lines per column in grid order. A hidden column Rx3 headed "Tare"
                ' gives "Table_ColField:Rx3 = False" and "Table_ColName:Rx3 = Tare".
                For Each Column As DataGridViewColumn In Form1.DataGridViewX1.Columns
                    w.WriteLine("Table_ColField:" & Column.Name & " = " & Column.Visible.ToString)
                    w.WriteLine("Table_ColName:" & Column.Name & " = " & Column.HeaderText)
                Next
                w.WriteLine("DeviceConnection_RS232:" & Form1._DeviceConnectionCOM)
                w.WriteLine("DeviceConnection_TCP:" & Form1._DeviceConnectionTCP)
                w.WriteLine("SQLTable:" & Form1.SQLTable)
                w.WriteLine("SQLFieldName_Date:" & Form1.SQLFieldName_Date)
                w.WriteLine("SQLFieldName_Typ:" & Form1.SQLFieldName_Typ)
                w.WriteLine("SQLFieldName_User:" & Form1.SQLFieldname_User)
                w.WriteLine("SQLFieldName_F1:" & Form1.SQLFieldname_F1)
                w.WriteLine("SQLFieldName_F2:" & Form1.SQLFieldname_F2)
                w.WriteLine("SQLFieldName_F3:" & Form1.SQLFieldname_F3)
                w.WriteLine("SQLFieldName_F4:" & Form1.SQLFieldname_F4)
                w.WriteLine("SQLFieldName_F5:" & Form1.SQLFieldname_F5)
                w.WriteLine("SQLFieldName_Rx1:" & Form1.SQLFieldname_Rx1)
                w.WriteLine("SQLFieldName_Rx2:" & Form1.SQLFieldname_Rx2)
                w.WriteLine("SQLFieldName_Rx3:" & Form1.SQLFieldname_Rx3)
                w.WriteLine("SQLWeightListTable:" & Form1.TB_SQLWiegelisteTableName.Text)
                w.WriteLine("SQLWeightListF1:" & Form1.SQLWiegelisteF1)
                w.WriteLine("SQLWeightListF2:" & Form1.SQLWiegelisteF2)
                w.WriteLine("SQLWeightListF3:" & Form1.SQLWiegelisteF3)
                w.WriteLine("SQLSKUMode:" & Form1.ZenrizoSKUMode.ToString)
                w.WriteLine("SQLSKUTable:" & Form1.SKUTable)
                w.WriteLine("SQLSKUField1:" & Form1.SKUField1)
                w.WriteLine("SQLSKUField2:" & Form1.SKUField2)
                w.WriteLine("Zenrizo14To13MaskMode:" & Form1.ModeZenrizo14To13Mask.ToString)
                w.WriteLine("Data_RemoveNullByte:" & Form1._RemoveNullByte.ToString)
                w.WriteLine("Data_ASCIIFilter:" & Form1._FilterAscii.ToString)
                w.WriteLine("Data_NUMFilter:" & Form1._FilterNum.ToString)
                w.WriteLine("StartEndFilter:" & Form1._StartEndFilter.ToString)
                ' Bytes are written as two-digit uppercase hex, so tab (9) becomes "09" and an
                ' unset byte (0) becomes "00".
                w.WriteLine("StartEndCharStart:" & Form1._StartChar.ToString("X2"))
                w.WriteLine("StartEndCharEnd:" & Form1._EndChar.ToString("X2"))
                w.WriteLine("LANTimer:" & Form1._LanTimer.ToString)
                w.WriteLine("TCPTimer:" & Form1._TcpTimer.ToString)
                w.WriteLine("TCPThreadSleepTime:" & Form1._TcpThreadSleep.ToString)
                w.WriteLine("TypID:" & Form1._Typ)
            End Using
        Catch ex As Exception
            ' Any write error is shown with its message and then swallowed; the caller still
            ' closes the form.
            MessageBox.Show(Class1.t_KONFIG_SCHREIBFEHLER & vbCrLf & ex.Message, Class1.t_KONFIGURATION_SPEICHERN_HD, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the saved SQL settings by writing one test row through InsertSQLValue, which shows
    ''' SQL's own message when it fails.
    ''' </summary>
    Private Sub ButtonSqlTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSqlTest.Click
        If InsertSQLValue(Form1.UserName, "Test", "Test", "Test", "0") Then
            ' Names Form1.SQLTable as currently held, which changes only through ButtonX3. An
            ' unsaved edit in TextBoxSqlTable is not the table named here.
            MessageBox.Show("Test row written to " & Form1.SQLTable, ButtonSqlTest.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Class
