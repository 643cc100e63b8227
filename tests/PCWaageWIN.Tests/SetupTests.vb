Imports System.IO
Imports System.Linq

''' <summary>
''' The setup dialog (Extras > Setup...): its buttons, check boxes and tabs, and the round trip of
''' its values through the settings file and My.Settings to the next start.
''' </summary>
Public Class SetupTests

    ''' <summary>Opens the setup as the program does, runs the steps on it and closes it unsaved.</summary>
    Private Shared Function InSetup(ByVal steps As Action(Of Form3_Setup), ByVal ParamArray answers() As Action(Of Form)) As List(Of String)
        Dim f As Form1 = TheProgram.Main()
        ' The setup window gets this handler as its answer: the caller's steps run on the form,
        ' and it is closed only if it is still visible, so a step that already closed it is not
        ' closed again.
        Dim first As Action(Of Form) = Sub(w)
                                           steps(CType(w, Form3_Setup))
                                           If w.Visible Then w.Close()
                                       End Sub
        ' The setup handler is placed ahead of the caller's answers, which serve the message boxes
        ' the steps open in turn; callers read the first such message at index 1 of the returned
        ' list.
        Return Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Extras", "Setup..."), {first}.Concat(answers).ToArray())
    End Function

    ''' <summary>As on a machine with the serial port COM7 (Load disables the serial groups without one).</summary>
    Private Shared Sub WithSerialPort(ByVal setup As Form3_Setup)
        ' COM7 stands for a present port, and each control that Load disabled is enabled one by
        ' one; the RS232 tab is selected last so the steps continue on that page.
        setup.ListBox1.Items.Add("COM7")
        setup.GroupBox2.Enabled = True
        setup.GroupBox8.Enabled = True
        setup.BT_OkCom.Enabled = True
        Ui.ClickMenu(setup.TabControl2, "RS232 / COM")
    End Sub

    <Fact>
    Public Sub TheComSaveButtonAsksForAPortThenWritesTheConnectionDoStartConnectionSplits()
        ' Results are copied into these locals and asserted only after Ui.Answering returns, once
        ' the setup window is gone.
        Dim unchanged As Boolean, written As String = Nothing
        Dim seen = InSetup(Sub(setup)
                               WithSerialPort(setup)
                               Dim before As String = setup.TB_Com.Text
                               ' First click with no port selected: a message asks for a port,
                               ' which the OK answer dismisses, and TB_Com must keep its text.
                               setup.BT_OkCom.PerformClick()
                               unchanged = (setup.TB_Com.Text = before)
                               setup.ListBox1.SelectedItem = "COM7"
                               setup.ComboBoxSpeed.SelectedItem = "19200"
                               setup.ComboBoxData.SelectedItem = "7"
                               setup.ComboBoxStop.SelectedItem = "2"
                               setup.ComboBoxParity.SelectedItem = "Even"
                               ' The second click joins the selections as RS232:port:speed:data
                               ' bits:stop bits:parity, so COM7, 19200, 7, 2 and Even give
                               ' RS232:COM7:19200:7:2:even, with the parity in lower case.
                               setup.BT_OkCom.PerformClick()
                               written = setup.TB_Com.Text
                           End Sub, Ui.Press(DialogResult.OK))
        ' Index 1 holds the message raised by the first click.
        Assert.Contains(Class1.t_Selectcomport, seen(1))
        Assert.True(unchanged)
        Assert.Equal("RS232:COM7:19200:7:2:even", written)
    End Sub

    <Fact>
    Public Sub TheTcpSaveButtonWritesAddressAndPortAsTheShippedTemplateHoldsThem()
        Dim written As String = Nothing
        InSetup(Sub(setup)
                    Ui.ClickMenu(setup.TabControl2, "TCP / LAN")
                    ' Only the address is typed; the 2101 in the expected string is the port the
                    ' TCP tab already holds, and no further answers are passed to InSetup.
                    setup.ComboBox1.Text = "127.0.0.1"
                    setup.BT_OkTcp.PerformClick()
                    written = setup.TB_TCP.Text
                End Sub)
        Assert.Equal("TCP:127.0.0.1:2101", written)
        ' The settings template next to the binaries must hold the same string under the
        ' DeviceConnection_TCP: key, so the button and the template agree.
        Dim template As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "pc_waage_win.ini")
        Assert.Contains("DeviceConnection_TCP:" & written, File.ReadAllLines(template))
    End Sub

    <Fact>
    Public Sub TheRs232DefaultButtonPutsBackTheLanTimerAndRtsDtrControl()
        InSetup(Sub(setup)
                    WithSerialPort(setup)
                    ' Both values are moved off their defaults first, so the assertions show
                    ' ButtonX1 puts the check box back to checked and the LAN timer back to 1000.
                    setup.CheckBoxRtsDtrControl.Checked = False
                    setup.NumericUpDown_LanTimer.Value = 2500
                    setup.ButtonX1.PerformClick()
                    Assert.True(setup.CheckBoxRtsDtrControl.Checked)
                    Assert.Equal(1000D, setup.NumericUpDown_LanTimer.Value)
                End Sub)
    End Sub

    <Fact>
    Public Sub TheTcpDefaultButtonPutsBackBothTimers()
        InSetup(Sub(setup)
                    Ui.ClickMenu(setup.TabControl2, "TCP / LAN")
                    ' 3000 and 4000 differ from the default and from each other, so each box is
                    ' shown to return to 1000 on its own.
                    setup.NumericUpDown_TcpTimerValue.Value = 3000
                    setup.NumericUpDown_TcpThreadSleep.Value = 4000
                    setup.ButtonX2.PerformClick()
                    Assert.Equal({1000D, 1000D}, {setup.NumericUpDown_TcpTimerValue.Value, setup.NumericUpDown_TcpThreadSleep.Value})
                End Sub)
    End Sub

    <Fact>
    Public Sub TheWeightListDefaultButtonFillsTableAndFieldNames()
        InSetup(Sub(setup)
                    Ui.ClickMenu(setup.TabControl2, "SQL Weight List")
                    ' The table name is changed and F2 cleared first, so the expected names can
                    ' only come from the button, not from values already in the boxes.
                    setup.TB_SQLWiegelistTabelle.Text = "X"
                    setup.TextBox_SQLWiegelisteF2.Text = ""
                    setup.ButtonX3_Default.PerformClick()
                    Assert.Equal({"DATALOGHOST", "ItemNo", "SubItem", "ItemText"},
                                 {setup.TB_SQLWiegelistTabelle.Text, setup.TextBox_SQLWiegelisteF1.Text, setup.TextBox_SQLWiegelisteF2.Text, setup.TextBox_SQLWiegelisteF3.Text})
                End Sub)
    End Sub

    <Fact>
    Public Sub TheRequestStringBoxEnablesTheRequestSettings()
        InSetup(Sub(setup)
                    Ui.ClickMenu(setup.TabControl2, "Device")
                    ' Checking and then unchecking shows the group follows the box in both
                    ' directions, not only on its first change.
                    setup.CheckBoxRequestStringOn.Checked = True
                    Assert.True(setup.GroupBoxRequest.Enabled)
                    setup.CheckBoxRequestStringOn.Checked = False
                    Assert.False(setup.GroupBoxRequest.Enabled)
                End Sub)
    End Sub

    <Fact>
    Public Sub TheSplitBoxEnablesTheSplitCharacter()
        InSetup(Sub(setup)
                    Ui.ClickMenu(setup.TabControl2, "Device")
                    ' As with the request group, both directions are checked so the text box is
                    ' seen enabled and disabled again.
                    setup.CheckBox_Split.Checked = True
                    Assert.True(setup.TextBox_Split.Enabled)
                    setup.CheckBox_Split.Checked = False
                    Assert.False(setup.TextBox_Split.Enabled)
                End Sub)
    End Sub

    <Fact>
    Public Sub TheSkuModeBoxShowsTheSkuTableSettings()
        InSetup(Sub(setup)
                    Ui.ClickMenu(setup.TabControl2, "SQL Weight List")
                    ' Here the SKU settings panel changes visibility, not enabled state, with the
                    ' check box.
                    setup.CheckBoxX_ArvatorSKUMode.Checked = True
                    Assert.True(setup.GroupPanel_Zenrizo.Visible)
                    setup.CheckBoxX_ArvatorSKUMode.Checked = False
                    Assert.False(setup.GroupPanel_Zenrizo.Visible)
                End Sub)
    End Sub

    <Fact>
    Public Sub TheDeviceTabNamesTheSplitPositionsByTheHeadersJustEdited()
        InSetup(Sub(setup)
                    ' The header of the Rx2 row is edited in the field grid before the Device tab
                    ' is selected, and that tab's label must pick it up as [Rx2]: Tara.
                    setup.dgvKonfig.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("col_FieldName").Value) = "Rx2").Cells("col_FieldText").Value = "Tara"
                    Ui.ClickMenu(setup.TabControl2, "Device")
                    Assert.Equal("[Rx2]: Tara", setup.Label_Rx2.Text)
                End Sub)
    End Sub

    <Fact>
    Public Sub TheSqlTabShowsTheTestPanelWithItsHintOutsideSqlMode()
        InSetup(Sub(setup)
                    ' Outside SQL mode the panel and its start SQL box are visible, but the test
                    ' button stays disabled.
                    Ui.ClickMenu(setup.TabControl2, "SQL")
                    Assert.True(setup.Panel1.Visible)
                    Assert.True(setup.TextBoxStartSql.Visible)
                    Assert.False(setup.ButtonSqlTest.Enabled)
                End Sub)
    End Sub

    <Fact>
    Public Sub SavedSetupValuesAreReadBackByAFreshStart()
        Dim f As Form1 = TheProgram.Main()
        ' The settings file's bytes, the COM data label in My.Settings and the TCP connection are
        ' kept so the end can put all three back; a missing file is kept as Nothing so it is
        ' deleted again.
        Dim ini As String = Form1.gb_FileConfigName
        Dim kept As Byte() = If(File.Exists(ini), File.ReadAllBytes(ini), Nothing)
        Dim label As String = PC_Waage_WIN.My.Settings.TextLabelCOMData, tcp As String = Form1._DeviceConnectionTCP
        Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Extras", "Setup..."),
                     Sub(w)
                         Dim setup = CType(w, Form3_Setup)
                         ' Four values from different places are changed: a field header in the
                         ' grid, the COM data label, the numeric filter on the Device tab, and
                         ' address with port 2109 on the TCP tab.
                         setup.dgvKonfig.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("col_FieldName").Value) = "F2").Cells("col_FieldText").Value = "Batch"
                         setup.TextBoxF_ComData.Text = "Gross weight"
                         Ui.ClickMenu(setup.TabControl2, "Device")
                         setup.CheckBox_FilterNum.Checked = True
                         Ui.ClickMenu(setup.TabControl2, "TCP / LAN")
                         setup.ComboBox1.Text = "127.0.0.1"
                         setup.TBPort1.Text = "2109"
                         setup.BT_OkTcp.PerformClick()
                         ' ButtonX3 saves the dialog; the Yes answer accepts the question about
                         ' overwriting an existing settings file.
                         setup.ButtonX3.PerformClick()
                     End Sub,
                     Ui.Press(DialogResult.Yes))
        ' The next start: the program's exit saves My.Settings (SaveMySettingsOnExit), a new
        ' process holds Form1's declared values and reads the settings back in Form1_Shown.
        Ui.Run(Sub()
                   ' Save persists the settings; the old label set next is then discarded by
                   ' Reload, so the label shown afterwards can only come from the saved settings.
                   PC_Waage_WIN.My.Settings.Save()
                   PC_Waage_WIN.My.Settings.TextLabelCOMData = label
                   PC_Waage_WIN.My.Settings.Reload()
                   ' These put back the values a new process starts with, so Konfiguration_Laden
                   ' and UpdateFieldText must bring back Batch, the filter and the TCP string
                   ' themselves.
                   f.DataGridViewX1.Columns("F2").HeaderText = "F2"
                   Form1._FilterNum = False
                   Form1._DeviceConnectionTCP = ""
                   Ui.CallPrivate(f, "Konfiguration_Laden")
                   UpdateFieldText()
               End Sub)
        Assert.Equal("Batch", Ui.Run(Function() f.DataGridViewX1.Columns("F2").HeaderText))
        Assert.True(Form1._FilterNum)
        Assert.Equal("TCP:127.0.0.1:2109", Form1._DeviceConnectionTCP)
        Assert.Equal("Gross weight", Ui.Run(Function() f.GroupPanel2.Text))

        Ui.Run(Sub()
                   ' The old label is saved again and the shared values reset, so later runs start
                   ' from the values seen before.
                   PC_Waage_WIN.My.Settings.TextLabelCOMData = label
                   PC_Waage_WIN.My.Settings.Save()
                   f.DataGridViewX1.Columns("F2").HeaderText = "F2"
                   Form1._FilterNum = False
                   Form1._DeviceConnectionTCP = tcp
                   UpdateFieldText()
               End Sub)
        ' The settings file is restored byte for byte, or deleted if it did not exist before.
        If kept Is Nothing Then File.Delete(ini) Else File.WriteAllBytes(ini, kept)
    End Sub

    <Fact>
    Public Sub AnsweringNoToTheOverwriteQuestionKeepsTheSettingsFile()
        Dim ini As String = Form1.gb_FileConfigName
        Dim kept As Byte() = If(File.Exists(ini), File.ReadAllBytes(ini), Nothing)
        ' Known content lets the assertion tell whether the save touched the file.
        File.WriteAllText(ini, "kept")
        ' ButtonX3 finds the existing file and asks before overwriting; answering No must leave it
        ' as written.
        Dim seen = InSetup(Sub(setup) setup.ButtonX3.PerformClick(), Ui.Press(DialogResult.No))
        Assert.Contains(Class1.t_KONFIG_EXISTS_UEBERSCHREIBEN, seen(1))
        Assert.Equal("kept", File.ReadAllText(ini))
        If kept Is Nothing Then File.Delete(ini) Else File.WriteAllBytes(ini, kept)
    End Sub
End Class
