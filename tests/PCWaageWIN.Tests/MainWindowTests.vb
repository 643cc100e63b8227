Imports System.IO
Imports System.Linq
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The main window's jobs: readings from a scale over TCP, saving them as rows, the clear buttons
''' of F1 to F5, the table's navigator, Get Data and Software > Exit.
''' </summary>
Public Class MainWindowTests

    ''' <summary>Waits up to ten seconds for the UI thread to see the condition.</summary>
    Private Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        ' The deadline is fixed once, so the whole wait stays near ten seconds however long each
        ' check of the condition takes.
        Dim until As Date = Now.AddSeconds(10)
        ' The condition runs through Ui.Run, so it reads the form's controls on the UI thread, and
        ' the loop ends as soon as it returns True.
        Do Until Ui.Run(condition)
            ' The deadline is checked before each 50 ms nap, so a condition that never holds fails
            ' the test with "timed out" after about 200 checks instead of hanging.
            Assert.True(Now < until, "timed out")
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>
    ''' Returns the newest row of Table1, the one a save has just appended; on an empty table Last
    ''' throws.
    ''' </summary>
    Private Shared Function LastRow(ByVal f As Form1) As DataRow
        Return Ui.Run(Function() f.DataSet1.Tables("Table1").Rows.Cast(Of DataRow)().Last())
    End Function

    ''' <summary>Saves with the SAVE button and returns the windows it opened.</summary>
    Private Shared Function Save(ByVal f As Form1, ByVal weight As String) As List(Of String)
        ' Ui.Answering runs the action and returns the windows it opened, so callers can assert
        ' that a save showed nothing (an empty list) or exactly one message.
        Return Ui.Answering(Sub()
                                ' The weight goes into TBWeight1 before the click; the tests then
                                ' expect that same text in the saved row's Rx1.
                                f.TBWeight1.Text = weight
                                f.ButtonX_Save.PerformClick()
                            End Sub)
    End Function

    ''' <summary>What a mouse click on a navigator button does: the bar's strip reports the item clicked.</summary>
    Private Shared Sub ClickNavigator(ByVal f As Form1, ByVal text As String)
        Ui.Run(Sub()
                   ' The navigator keeps its buttons in a child ToolStrip; the first strip found
                   ' is used, and an item is matched by its exact Text, such as "Move last".
                   Dim strip As ToolStrip = f.BindingNavigatorEx1.Controls.OfType(Of ToolStrip)().First()
                   Dim item As ToolStripItem = strip.Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = text)
                   ' OnItemClicked is protected, so it is called through Ui.CallPrivate; First
                   ' throws if no item has that text, which makes a renamed button fail the test.
                   Ui.CallPrivate(strip, "OnItemClicked", New ToolStripItemClickedEventArgs(item))
               End Sub)
    End Sub

    <Fact>
    Public Sub ScaleReadingsOverTcpShowCountLogAndSaveInAutomaticMode()
        Dim f As Form1 = TheProgram.Main()
        ' These shared settings, together with the private counters read next, are put back in
        ' Finally so later tests that reuse the form see them unchanged.
        Dim connection As String = Form1._DeviceConnectionTCP, timer As Integer = Form1._TcpTimer, sleep As Integer = Form1._TcpThreadSleep
        Dim saves As Object = Ui.Field(f, "BlockCtr"), reads As Object = Ui.Field(f, "ReadCtr")
        Dim weightGroup As Boolean = Ui.Run(Function() f.GroupPanel2.Enabled)
        ' The test plays the scale: a loopback listener on port 21000, which the program is
        ' pointed at through _DeviceConnectionTCP below.
        Dim listener As New TcpListener(IPAddress.Loopback, 21000)
        listener.Start()
        Try
            Form1._DeviceConnectionTCP = "TCP:127.0.0.1:21000"
            ' Timer and thread-sleep values of 100 keep the reading loop quick enough for the
            ' ten-second waits.
            Form1._TcpTimer = 100
            Form1._TcpThreadSleep = 100
            ' With BlockCtr at 0 the automatic save stays clear of the demo limit that the demo
            ' test reaches from 4.
            Ui.SetField(f, "BlockCtr", 0)
            ' The old log is removed so the file read below holds only what this run's logging
            ' writes.
            File.Delete(Class1.LogFile)
            Dim rows As Integer = Ui.Run(Function() f.BindingSource1.Count)
            ' Find with True also searches nested controls; LabelRead's text is the read counter
            ' and is parsed as an integer.
            Dim counter As Label = CType(Ui.Run(Function() f.Controls.Find("LabelRead", True)(0)), Label)
            Dim count As Integer = CInt(Ui.Run(Function() counter.Text))
            ' Logging and automatic mode are both turned on before the switch goes on, so the
            ' first reading is logged as well as saved without a click.
            Ui.Run(Sub()
                       Ui.ClickMenu(f.Bar2, "Extras", "Start/Stop Service Log")
                       f.CBAutoMode.Checked = True
                       Ui.CallPrivate(f.SwitchButton2, "OnClick", EventArgs.Empty)
                   End Sub)
            ' Accepting starts only after the switch is on, because switching on is what makes the
            ' program connect.
            Dim accepting = listener.AcceptTcpClientAsync()
            Assert.True(accepting.Wait(10000), "the program did not connect")
            Using scale As TcpClient = accepting.Result
                Dim reading As Byte() = Text.Encoding.ASCII.GetBytes("ST,GS, 12.50kg")
                scale.GetStream().Write(reading, 0, reading.Length)
                ' In automatic mode the reading alone adds the row, so the binding source grows by
                ' exactly one.
                WaitFor(Function() f.BindingSource1.Count = rows + 1)
                Assert.Equal("ST,GS, 12.50kg", Ui.Run(Function() f.TBWeight1.Text))
                Assert.Equal((count + 1).ToString(), Ui.Run(Function() counter.Text))
                Assert.EndsWith("ST,GS, 12.50kg", Ui.Run(Function() f.TextBoxX_DataViewer.Text))
                Assert.Equal("ST,GS, 12.50kg", LastRow(f)("Rx1"))
                ' Ordinal comparison checks the exact characters: the log line ends with a colon
                ' followed by the raw reading.
                Assert.EndsWith(":ST,GS, 12.50kg", File.ReadAllText(Class1.LogFile), StringComparison.Ordinal)

                ' Switching off sets the status to OFFLINE and closes the program's end of the
                ' socket; a Read that returns 0 bytes within the five-second timeout shows the
                ' connection was shut.
                Ui.Run(Sub() Ui.CallPrivate(f.SwitchButton2, "OnClick", EventArgs.Empty))
                Assert.Equal("OFFLINE", Ui.Run(Function() f.LB_Status.Text))
                scale.ReceiveTimeout = 5000
                Assert.Equal(0, scale.GetStream().Read(reading, 0, reading.Length))
            End Using
            ' A scale that closes the connection sends no further reading.
            Ui.Run(Sub() Ui.CallPrivate(f.SwitchButton2, "OnClick", EventArgs.Empty))
            ' Switching on again makes the program reconnect; the scale side then closes at once
            ' without sending anything.
            accepting = listener.AcceptTcpClientAsync()
            Assert.True(accepting.Wait(10000), "the program did not connect again")
            accepting.Result.Close()
            ' One second gives the communication thread time to see the closed connection and end.
            Threading.Thread.Sleep(1000)
            Assert.False(Form1.Thread_TCPCommunication.IsAlive)
            ' No row is added and the counter stays at count + 1, since a closed connection
            ' delivers no reading.
            Assert.Equal(rows + 1, Ui.Run(Function() f.BindingSource1.Count))
            Assert.Equal((count + 1).ToString(), Ui.Run(Function() counter.Text))
        Finally
            ' The listener is stopped first so the switch-off below cannot lead to a new
            ' connection being accepted.
            listener.Stop()
            Ui.Run(Sub()
                       f.SwitchButton2.Value = False
                       f.CBAutoMode.Checked = False
                       f.ButtonItem_LogFile.Checked = False
                       f.GroupPanel2.Enabled = weightGroup ' switching off disables the weight group and its SAVE
                   End Sub)
            Form1._DeviceConnectionTCP = connection
            Form1._TcpTimer = timer
            Form1._TcpThreadSleep = sleep
            Ui.SetField(f, "BlockCtr", saves)
            Ui.SetField(f, "ReadCtr", reads)
        End Try
    End Sub

    <Fact>
    Public Sub AMissingConnectionIsRefusedAndTheSwitchStaysOff()
        Dim f As Form1 = TheProgram.Main()
        Dim connection As String = Form1._DeviceConnectionTCP
        Form1._DeviceConnectionTCP = ""
        Try
            ' Every window the click opens must carry the message, and at least one must open; the
            ' switch and Timer_LAN stay off afterwards.
            Dim seen = Ui.Answering(Sub() Ui.CallPrivate(f.SwitchButton2, "OnClick", EventArgs.Empty))
            Assert.NotEmpty(seen)
            Assert.All(seen, Sub(w) Assert.Contains("Connection not configured!", w))
            Assert.False(Ui.Run(Function() f.SwitchButton2.Value))
            Assert.False(Ui.Run(Function() f.Timer_LAN.Enabled))
        Finally
            Form1._DeviceConnectionTCP = connection
        End Try
    End Sub

    <Fact>
    Public Sub ReadingFiltersCutTrimAndKeepOnlyWhatTheyAllow()
        Dim f As Form1 = TheProgram.Main()
        Dim reads As Object = Ui.Field(f, "ReadCtr")
        ' Sets the four filter flags, puts "before" in TBWeight1 and feeds the data to the private
        ' Process_ReceivedData, so an unchanged "before" means the reading was rejected.
        Dim shown = Function(data As String, startEnd As Boolean, nul As Boolean, ascii As Boolean, num As Boolean) As String
                        Form1._StartEndFilter = startEnd
                        Form1._RemoveNullByte = nul
                        Form1._FilterAscii = ascii
                        Form1._FilterNum = num
                        Return Ui.Run(Function()
                                          f.TBWeight1.Text = "before"
                                          Ui.CallPrivate(f, "Process_ReceivedData", data)
                                          Return f.TBWeight1.Text
                                      End Function)
                    End Function
        Try
            ' With start/end and ASCII filters, only the text between STX (2) and ETX (3) is kept:
            ' " 0012.34 kg", leading space included, while "junk" after ETX is dropped.
            Assert.Equal(" 0012.34 kg", shown(ChrW(2) & " 0012.34 kg" & ChrW(3) & "junk", True, False, True, False))
            ' Null removal plus the numeric filter turns NUL "+ 12,5 kg" NUL into "12,5": the
            ' sign, spaces and unit go, and the comma stays.
            Assert.Equal("12,5", shown(ChrW(0) & "+ 12,5 kg" & ChrW(0), False, True, False, True))
            ' Without a leading STX the start/end filter rejects the reading, so the box keeps
            ' "before".
            Assert.Equal("before", shown("0012.34 kg" & ChrW(3), True, False, False, False))
            ' Eight NULs leave nothing once nulls are removed, so this reading is rejected too.
            Assert.Equal("before", shown(New String(ChrW(0), 8), False, True, False, False))
            ' Only the two accepted readings count, so ReadCtr rises by 2 over four calls.
            Assert.Equal(CInt(reads) + 2, Ui.Field(f, "ReadCtr"))
        Finally
            Form1._StartEndFilter = False
            Form1._RemoveNullByte = False
            Form1._FilterAscii = False
            Form1._FilterNum = False
            Ui.SetField(f, "ReadCtr", reads)
        End Try
    End Sub

    <Fact>
    Public Sub SaveAddsARowOfTheVisibleColumnsAndClearsTheFieldsNotHeld()
        Dim f As Form1 = TheProgram.Main()
        Dim saves As Object = Ui.Field(f, "BlockCtr"), user As String = Form1.UserName
        Ui.SetField(f, "BlockCtr", 0)
        Form1.UserName = "Anna"
        ' With HoldValuesF1 off, saving clears F1, while F2, whose hold setting is left alone
        ' here, keeps "b".
        PC_Waage_WIN.My.Settings.HoldValuesF1 = False
        Ui.Run(Sub()
                   ' A hidden column is not stored: Rx3 must come out as DBNull.
                   f.DataGridViewX1.Columns("Rx3").Visible = False
                   f.TextBoxX_F1.Text = "a" : f.TextBoxX_F2.Text = "b" : f.TextBoxX_F3.Text = "c"
                   f.TextBoxX_F4.Text = "d" : f.TextBoxX_F5.Text = "e"
               End Sub)
        Try
            Assert.Empty(Save(f, "12.5 kg"))
            Dim row As DataRow = LastRow(f)
            ' The timestamp must fall within the last minute, which shows it is taken at save
            ' time.
            Assert.InRange(CDate(row("TimeStamp")), Now.AddMinutes(-1), Now)
            ' Without splitting, Rx1 and Rx2 both receive the whole weight text.
            Assert.Equal({"Anna", Form1._Typ, "a", "b", "c", "d", "e", "12.5 kg", "12.5 kg"},
                         {row("User"), row("TypID"), row("F1"), row("F2"), row("F3"), row("F4"), row("F5"), row("Rx1"), row("Rx2")})
            Assert.True(row.IsNull("Rx3"))
            Assert.Equal("", Ui.Run(Function() f.TextBoxX_F1.Text))
            Assert.Equal("b", Ui.Run(Function() f.TextBoxX_F2.Text))
            ' The grid shows exactly as many rows as the binding source holds.
            Assert.Equal(Ui.Run(Function() f.BindingSource1.Count), Ui.Run(Function() f.DataGridViewX1.Rows.Count))
        Finally
            PC_Waage_WIN.My.Settings.HoldValuesF1 = True
            Ui.Run(Sub() f.DataGridViewX1.Columns("Rx3").Visible = True)
            Form1.UserName = user
            Ui.SetField(f, "BlockCtr", saves)
        End Try
    End Sub

    <Fact>
    Public Sub SplitTakesRxFromTheConfiguredPartsAndTheAddonDisplayMirrorsTheChosenOne()
        Dim f As Form1 = TheProgram.Main()
        Dim saves As Object = Ui.Field(f, "BlockCtr")
        Ui.SetField(f, "BlockCtr", 0)
        With PC_Waage_WIN.My.Settings
            ' Part indexes are zero-based, so "A;B;C" gives Rx1 = part 2 "C", Rx2 = part 0 "A" and
            ' Rx3 = part 1 "B"; AddonDisplayView 2 shows Rx2, "A".
            .SplitActive = True : .SplitChar = ";" : .SplitRx1Pos = 2 : .SplitRx2Pos = 0 : .SplitRx3Pos = 1 : .AddonDisplayView = 2
        End With
        Try
            Save(f, "A;B;C")
            Assert.Equal({"C", "A", "B"}, {LastRow(f)("Rx1"), LastRow(f)("Rx2"), LastRow(f)("Rx3")})
            Assert.Equal("A", Ui.Run(Function() Form1.frm_View.TextBoxX1.Text))
            ' "A;B" has no part 2, and then all three Rx fields are stored empty rather than
            ' partly filled.
            Save(f, "A;B")
            Assert.Equal({"", "", ""}, {LastRow(f)("Rx1"), LastRow(f)("Rx2"), LastRow(f)("Rx3")})
        Finally
            With PC_Waage_WIN.My.Settings
                .SplitActive = False : .SplitChar = "" : .SplitRx1Pos = 0 : .SplitRx2Pos = 0 : .SplitRx3Pos = 0 : .AddonDisplayView = 1
            End With
            Ui.SetField(f, "BlockCtr", saves)
        End Try
    End Sub

    <Fact>
    Public Sub InDemoModeTheSixthSaveOnShowsTheDemoMessageAndStoresDemoValues()
        Dim f As Form1 = TheProgram.Main()
        Dim saves As Object = Ui.Field(f, "BlockCtr")
        ' Starting from 4, the next save is still normal, and the one after it is the sixth, which
        ' shows "Demo!|Demo Limit!" and stores Demo, Demo and 100 kg instead of the typed weight.
        Ui.SetField(f, "BlockCtr", 4)
        Try
            Assert.Empty(Save(f, "1 kg"))
            Assert.Equal("1 kg", LastRow(f)("Rx1"))
            Dim seen = Save(f, "2 kg")
            Assert.Contains("Demo!|Demo Limit!", seen.Single())
            Assert.Equal({"Demo", "Demo", "100 kg"}, {LastRow(f)("F1"), LastRow(f)("F2"), LastRow(f)("Rx1")})
        Finally
            Ui.Run(Sub()
                       ' F1 and F2 are emptied so later tests do not start with text left from the
                       ' demo save.
                       f.TextBoxX_F1.Text = ""
                       f.TextBoxX_F2.Text = ""
                   End Sub)
            Ui.SetField(f, "BlockCtr", saves)
        End Try
    End Sub

    <Fact>
    Public Sub TheClearButtonsEmptyTheirField()
        Dim f As Form1 = TheProgram.Main()
        ' Each box must hold exactly one child Button, its clear button; Single fails if there are
        ' none or several.
        For Each box In {f.TextBoxX_F1, f.TextBoxX_F2, f.TextBoxX_F3, f.TextBoxX_F4, f.TextBoxX_F5}
            Ui.Run(Sub()
                       box.Text = "item"
                       box.Controls.OfType(Of Button)().Single().PerformClick()
                   End Sub)
            Assert.Equal("", Ui.Run(Function() box.Text))
        Next
    End Sub

    <Fact>
    Public Sub TheNavigatorMovesThroughTheRowsAndResizeFitsTheColumns()
        Dim f As Form1 = TheProgram.Main()
        Dim saves As Object = Ui.Field(f, "BlockCtr")
        Ui.SetField(f, "BlockCtr", 0)
        Try
            ' Three saves ensure rows exist at positions 0 to 2, which the jump to "3" below
            ' needs.
            For Each weight In {"1 kg", "2 kg", "3 kg"}
                Save(f, weight)
            Next
            Dim count As Integer = Ui.Run(Function() f.BindingSource1.Count)
            ' Reads the binding position, the 1-based text in the position box and the grid's
            ' current row index together in a single UI call.
            Dim at = Function() Ui.Run(Function() Tuple.Create(f.BindingSource1.Position, f.BindingNavigatorPositionItem.Text, f.DataGridViewX1.CurrentRow.Index))
            ClickNavigator(f, "Move last")
            Assert.Equal(Tuple.Create(count - 1, count.ToString(), count - 1), at())
            Assert.Equal("of " & count, Ui.Run(Function() f.BindingNavigatorCountItem.Text))
            ClickNavigator(f, "Move previous")
            Assert.Equal(count - 2, at().Item1)
            ClickNavigator(f, "Move first")
            Assert.Equal(Tuple.Create(0, "1", 0), at())
            ClickNavigator(f, "Move next")
            Assert.Equal(1, at().Item1)
            Ui.Run(Sub()
                       Dim box As TextBox = f.BindingNavigatorEx1.Controls.OfType(Of ToolStrip)().First().Items.OfType(Of ToolStripTextBox)().First().TextBox
                       ' The position box is 1-based: typing "3" and pressing Enter moves to
                       ' position 2, and the grid follows.
                       box.Text = "3"
                       Ui.CallPrivate(box, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                   End Sub)
            Assert.Equal(Tuple.Create(2, "3", 2), at())

            ' The column is first narrowed to 5 pixels, so the Resize item has to widen it past 50
            ' to pass.
            Ui.Run(Sub() f.DataGridViewX1.Columns("TimeStamp").Width = 5)
            Ui.Run(Sub() Ui.ClickMenu(f.BindingNavigatorEx1, "Resize"))
            Assert.True(Ui.Run(Function() f.DataGridViewX1.Columns("TimeStamp").Width) > 50)
        Finally
            Ui.SetField(f, "BlockCtr", saves)
        End Try
    End Sub

    <Fact>
    Public Sub GetDataSendsTheShippedRequestFileAndAMissingFileShowsTheSendError()
        Dim f As Form1 = TheProgram.Main()
        ' The shipped request file is copied from the program's folder to the working directory
        ' under its bare name.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Form1.FileNameWaageOn), Form1.FileNameWaageOn, True)
        PC_Waage_WIN.My.Settings.RequestMode = True
        Try
            ' UpdateFieldText is run again so that RequestMode takes effect and BTRequestData
            ' becomes visible.
            Ui.Run(Sub() UpdateFieldText())
            Assert.True(Ui.Run(Function() f.BTRequestData.Visible))
            Assert.Empty(Ui.Answering(Sub() f.BTRequestData.PerformClick()))
            ' Without the file, sending fails with a single error message, and the main window
            ' stays visible.
            File.Delete(Form1.FileNameWaageOn)
            Dim seen = Ui.Answering(Sub() f.BTRequestData.PerformClick())
            Assert.StartsWith("ERROR Sendung Start Sequence|", seen.Single())
            Assert.True(Ui.Run(Function() f.Visible))
        Finally
            PC_Waage_WIN.My.Settings.RequestMode = False
            Ui.Run(Sub() UpdateFieldText())
        End Try
    End Sub

    <Fact>
    Public Sub SoftwareExitClosesTheProgram()
        Dim f As Form1 = TheProgram.Main()
        Dim asked As Boolean = False
        ' Only FormClosing is checked, so the test passes once closing is started by the menu
        ' item.
        Dim closing As FormClosingEventHandler = Sub(s, e) asked = True
        Ui.Run(Sub() AddHandler f.FormClosing, closing)
        Try
            Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Software", "Exit"))
            Assert.True(asked)
        Finally
            ' The handler is removed so later tests that reuse the form do not change this local.
            Ui.Run(Sub() RemoveHandler f.FormClosing, closing)
        End Try
    End Sub
End Class
