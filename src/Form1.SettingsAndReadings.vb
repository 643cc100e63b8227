' Loads a colon-separated settings file into grid column options, device connection strings, SQL
' field names and the data filter flags, then reads weighing data from a serial port and saves
' readings as rows. The port handler stores each received chunk in the shared string gbWeight1.
' The COM and LAN timers take it from there and hand it to Process_ReceivedData, which runs the
' start/end, null-byte, ASCII and numeric filters in that fixed order and then shows the result as
' the current weight. Saving a reading adds a row to BindingSource1 and can also write to SQL and
' consume a weighing-list entry. The flags and start/end bytes the filters read are set by
' Konfiguration_Laden, so they keep their prior values until it has run.
Imports System
Imports System.IO
Imports System.IO.File
Imports System.IO.Directory
Imports System.IO.Ports
Imports System.Text
Imports DevComponents
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form



#Region "Start Up Sequence Items"

    ''' <summary>
    ''' Each line is split at its first colon into a name and a value, so a value may itself contain
    ''' colons. A line with no colon, or with the colon first, gives an index of -1 or 0 and is
    ''' skipped. Unknown names are ignored. Example: "TCPTimer: 500" gives name "TCPTimer" and value
    ''' " 500", which is trimmed to 500.
    ''' </summary>
    Private Sub Konfiguration_Laden()
        Dim s() As String
        Dim MyVarName As String
        Dim MyVarValue As String
        Dim GetLenValue As Int16

        Dim MyFileName As String = gb_FileConfigName

        ' When there is no file, every setting keeps its current value and the grid setup at the
        ' end of the method is also skipped.
        If Not System.IO.File.Exists(MyFileName) Then Exit Sub

        Dim w As StreamReader
        Try
            ' If the file cannot be opened, the method returns silently with nothing applied.
            w = New StreamReader(MyFileName)
        Catch ex As Exception
            Exit Sub
        End Try

        Do While w.Peek() > -1
            Dim srLine As String = w.ReadLine
            GetLenValue = srLine.IndexOf(":")

            If GetLenValue > 0 Then
                MyVarName = srLine.Substring(0, GetLenValue)
                MyVarValue = srLine.Substring(GetLenValue + 1)

                Select Case MyVarName
                    Case "Table_ColField"
                        Try
                            ' The value has the form "column = True". The part before "=" names a
                            ' grid column and the part after is converted to Boolean for Visible.
                            ' A missing "=", an unknown column or text that is not a Boolean
                            ' throws, is reported in a box, and reading goes on with the next
                            ' line.
                            s = MyVarValue.Split("=")
                            s(0) = s(0).Trim(" ")
                            s(1) = s(1).Trim(" ")
                            DataGridViewX1.Columns.Item(s(0)).Visible = s(1)
                        Catch ex As Exception
                            MessageBox.Show("Case Tabelle " & ex.Message, "Konfiguration ERROR 01", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End Try

                    Case "Table_ColName"
                        Try
                            s = MyVarValue.Split("=")
                            s(0) = s(0).Trim(" ")
                            s(1) = s(1).Trim(" ")
                            ' Only the text between the first and second "=" is used, so "Weight =
                            ' Net=Gross" sets the header to "Net".
                            DataGridViewX1.Columns.Item(s(0)).HeaderText = s(1).ToString
                        Catch ex As Exception
                            MessageBox.Show("Case Spalte " & ex.Message, "Konfiguration ERROR 02", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End Try

                    Case "DeviceConnection_RS232"
                        ' Trim(" ") removes spaces only, so tabs around a value stay part of it.
                        _DeviceConnectionCOM = MyVarValue.Trim(" ")

                    Case "DeviceConnection_TCP"
                        _DeviceConnectionTCP = MyVarValue.Trim(" ")

                        'SQL Tabelle 
                    Case "SQLTable"
                        SQLTable = MyVarValue.Trim(" ")
                    Case "SQLFieldName_Date"
                        SQLFieldName_Date = MyVarValue.Trim(" ")
                    Case "SQLFieldName_Typ"
                        SQLFieldName_Typ = MyVarValue.Trim(" ")
                    Case "SQLFieldName_User"
                        SQLFieldname_User = MyVarValue.Trim(" ")
                    Case "SQLFieldName_F1"
                        SQLFieldname_F1 = MyVarValue.Trim(" ")
                    Case "SQLFieldName_F2"
                        SQLFieldname_F2 = MyVarValue.Trim(" ")
                    Case "SQLFieldName_F3"
                        SQLFieldname_F3 = MyVarValue.Trim(" ")
                    Case "SQLFieldName_F4"
                        SQLFieldname_F4 = MyVarValue.Trim(" ")
                    Case "SQLFieldName_F5"
                        SQLFieldname_F5 = MyVarValue.Trim(" ")
                    Case "SQLFieldName_Rx1"
                        SQLFieldname_Rx1 = MyVarValue.Trim(" ")
                    Case "SQLFieldName_Rx2"
                        SQLFieldname_Rx2 = MyVarValue.Trim(" ")
                    Case "SQLFieldName_Rx3"
                        SQLFieldname_Rx3 = MyVarValue.Trim(" ")

                        'SQL Wiegeliste Tabelle
                    Case "SQLWeightListTable"
                        ' The weighing-list table name goes straight into the text box instead of
                        ' a field.
                        TB_SQLWiegelisteTableName.Text = MyVarValue.Trim(" ")
                    Case "SQLWeightListF1"
                        SQLWiegelisteF1 = MyVarValue.Trim(" ")
                    Case "SQLWeightListF2"
                        SQLWiegelisteF2 = MyVarValue.Trim(" ")
                    Case "SQLWeightListF3"
                        SQLWiegelisteF3 = MyVarValue.Trim(" ")

                        'SQL SKU Tabelle
                    Case "SQLSKUMode"
                        ' Boolean.Parse accepts "True" or "False" in any case. Other text throws
                        ' out of this method, because only the two Table cases catch errors.
                        ZenrizoSKUMode = Boolean.Parse(MyVarValue.Trim(" "))
                    Case "SQLSKUTable"
                        SKUTable = MyVarValue.Trim(" ")
                    Case "SQLSKUField1"
                        SKUField1 = MyVarValue.Trim(" ")
                    Case "SQLSKUField2"
                        SKUField2 = MyVarValue.Trim(" ")

                    Case "Zenrizo14To13MaskMode"
                        ModeZenrizo14To13Mask = Boolean.Parse(MyVarValue.Trim(" "))

                        'Weitere Mode
                    Case "Data_RemoveNullByte"
                        _RemoveNullByte = Boolean.Parse(MyVarValue.Trim(" "))
                    Case "Data_ASCIIFilter"
                        _FilterAscii = Boolean.Parse(MyVarValue.Trim(" "))
                    Case "Data_NUMFilter"
                        _FilterNum = Boolean.Parse(MyVarValue.Trim(" "))

                    Case "StartEndFilter"
                        _StartEndFilter = Boolean.Parse(MyVarValue.Trim(" "))
                    Case "StartEndCharStart"
                        ' The value is read as hexadecimal, so "0D" gives 13 and "02" gives 2.
                        ' These are the bytes Process_ReceivedData searches for.
                        _StartChar = Convert.ToByte(MyVarValue.Trim(" "), 16)
                    Case "StartEndCharEnd"
                        _EndChar = Convert.ToByte(MyVarValue.Trim(" "), 16)

                    Case "LANTimer"
                        ' Integer.Parse throws on non-numeric text in the same way as the Boolean
                        ' cases.
                        _LanTimer = Integer.Parse(MyVarValue.Trim(" "))
                    Case "TCPTimer"
                        _TcpTimer = Integer.Parse(MyVarValue.Trim(" "))

                    Case "TCPThreadSleepTime"
                        _TcpThreadSleep = Integer.Parse(MyVarValue.Trim(" "))

                    Case "TypID"
                        _Typ = MyVarValue.Trim(" ")

                End Select
            End If
        Loop
        ' The reader is closed only after the whole file has been read.
        w.Close()

        '' DB Einstellung
        DGV_SqlHost.Columns(0).HeaderText = SQLWiegelisteF1
        ' The first three columns of the SQL host grid take the weighing-list field names as both
        ' header and binding property. This runs after the loop, so it uses the values from the
        ' file or, if those keys were absent, the earlier values.
        DGV_SqlHost.Columns(1).HeaderText = SQLWiegelisteF2
        DGV_SqlHost.Columns(2).HeaderText = SQLWiegelisteF3
        DGV_SqlHost.Columns(0).DataPropertyName = SQLWiegelisteF1
        DGV_SqlHost.Columns(1).DataPropertyName = SQLWiegelisteF2
        DGV_SqlHost.Columns(2).DataPropertyName = SQLWiegelisteF3
    End Sub


#End Region

#Region "Exit Program"

    ''' <summary>
    ''' A notice box is shown first. Then Table1 is written as indented XML in code page 1252 to
    ''' gbFileName, headed by a comment holding the version label, and a confirmation box names the
    ''' file.
    ''' </summary>
    Private Sub SaveOnExit()
        MsgBox("nicht mehr aktiv!!!!!")

        Dim writer As New Xml.XmlTextWriter(gbFileName, System.Text.Encoding.GetEncoding(1252))

        With writer
            .Formatting = Xml.Formatting.Indented
            .Indentation = 2

            .WriteStartDocument()
            .WriteComment("Created PC-Waage-WIN V. " & LBVersion.Text)
        End With

        ' WriteXml writes the table's rows inside the document started above, and WriteEndDocument
        ' then closes any element still open.
        DataSet1.Tables("Table1").WriteXml(writer)
        writer.WriteEndDocument()
        writer.Flush()
        writer.Close()

        MessageBox.Show(Class1.t_Datengespeichert & gbFileName, "PC Waage WIN", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

#End Region


#Region "Datengewinnung"

#Region "Weight1 Serial"

    '###################################################################################
    '	SerialPort1_DataReceived
    '###################################################################################
    Private Sub SerialPort1_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        Dim DeviceStartMode As String
        Dim myData As String


        ' My.Settings.EndDelimiter selects how much is read per event. "CRLF" reads to the port's
        ' NewLine, "Tab" reads to a tab, "Flow" takes whatever is buffered, and any other text is
        ' used literally as the end marker.
        DeviceStartMode = My.Settings.EndDelimiter
        Select Case DeviceStartMode
            Case "CRLF"
                Try
                    myData = SerialPort1.ReadLine
                    ' Each event overwrites gbWeight1, so a chunk the timer has not yet taken is
                    ' replaced, not appended.
                    gbWeight1 = myData

                    Exit Sub

                Catch ex As Exception
                    MsgBox(ex.Message)
                    Exit Sub
                End Try

            Case "Tab"
                Try
                    ' ReadTo returns the text before the delimiter and drops the delimiter itself.
                    myData = SerialPort1.ReadTo(vbTab)
                    gbWeight1 = myData

                    Exit Sub

                Catch ex As Exception
                    MsgBox(ex.Message)
                    Exit Sub
                End Try

            Case "Flow"
                Try
                    ' ReadExisting returns at once with the buffered text, so one reading can
                    ' arrive over several events and the later chunk replaces the earlier one.
                    myData = SerialPort1.ReadExisting
                    gbWeight1 = myData

                    Exit Sub

                Catch ex As Exception
                    MsgBox(ex.Message)
                    Exit Sub
                End Try

            Case Else
                Try
                    ' With EndDelimiter set to "#", the input "12.5kg#" yields "12.5kg".
                    myData = SerialPort1.ReadTo(DeviceStartMode)
                    gbWeight1 = myData
                    Exit Sub

                Catch ex As Exception
                    MsgBox(ex.Message)
                    Exit Sub
                End Try

        End Select

    End Sub
#End Region

    Private Sub SerialPort1_ErrorReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialErrorReceivedEventArgs) Handles SerialPort1.ErrorReceived
        '###################################################################################
        '	SerialPort_ErrorReceived
        '###################################################################################
        Select Case e.EventType
            Case SerialError.Frame
            Case SerialError.Overrun
            Case SerialError.RXOver
            Case SerialError.RXParity
            Case SerialError.TXFull
        End Select
        ' Every error type reaches this message, and clearing gbWeight1 discards any chunk not yet
        ' taken by a timer.
        MsgBox("Error2: SerialPort1_ErrorReceived")
        gbWeight1 = ""
    End Sub

    '###################################################################################
    '	Timer_COM_Tick
    '###################################################################################
    Private Sub Timer_COM_Tick(sender As Object, e As EventArgs) Handles Timer_COM.Tick
        '################################################################
        ' The timer takes gbWeight1 and clears it in one step, so each received chunk is processed
        ' and shown once, and a chunk that arrives meanwhile waits for the next tick. The viewer
        ' gets the raw text, not the filtered value.
        Dim received As String = Threading.Interlocked.Exchange(gbWeight1, "")
        Process_ReceivedData(received)
        TextBoxX_DataViewer.Text = TextBoxX_DataViewer.Text & received
    End Sub

    ''' <summary>
    ''' Shares gbWeight1 with Timer_COM_Tick. If both timers run, each chunk goes to whichever ticks
    ''' first.
    ''' </summary>
    Private Sub Timer_LAN_Tick(sender As Object, e As EventArgs) Handles Timer_LAN.Tick
        '################################################################
        Dim received As String = Threading.Interlocked.Exchange(gbWeight1, "")
        Process_ReceivedData(received)
        TextBoxX_DataViewer.Text = TextBoxX_DataViewer.Text & received
    End Sub

    ''' <summary>
    ''' Each filter stage can end processing early. In that case the weight box, the read counter
    ''' and auto-save are left untouched for this chunk.
    ''' </summary>
    Private Sub Process_ReceivedData(ByVal myData As String)

        Dim PosStart As Integer
        Dim PosEnd As Integer

        ' Ticks with no new data pass an empty string and stop here.
        If String.IsNullOrEmpty(myData) Then Exit Sub
        If ButtonItem_LogFile.Checked Then
            ' Each entry gets a timestamp and a colon but no line break, so line breaks in the log
            ' come only from the received data.
            File.AppendAllText(Class1.LogFile, System.DateTime.Now & ":" & myData)
        End If

        '###########################################################################################
        'Start ENDE Filter
        '###########################################################################################
        If _StartEndFilter = True Then  'Start Ende Mode
            Try
                ' The byte positions found here are used as character indexes into myData below.
                Dim myByteArray() As Byte = StringToByteArray(myData)
                PosStart = GetBytePos(myByteArray, _StartChar)
                PosEnd = GetBytePos(myByteArray, _EndChar)
                ' GetBytePos finds the first occurrence of each byte. With start 02 and end 03,
                ' data "x<03><02>12<03>" gives start 2 and end 1, so it is dropped even though a
                ' later end byte exists. With start 0 and end 5, Substring(0, 6) keeps both
                ' markers.
                If PosStart < 0 Or PosEnd <= PosStart Then
                    Exit Sub
                End If
                '############## Ausschneiden ######################
                myData = myData.Substring(PosStart, PosEnd - PosStart + 1)
            Catch ex As Exception
                MessageBox.Show(ex.Message, "ERROR START END Filter", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
        End If

        '################# TRIM unwanted Sting #####################################################
        If _RemoveNullByte = True Then
            Try
                ' Trim removes null characters only at the ends of the string, not inside it.
                myData = myData.Trim(vbNullChar)
                If myData.Length <= 0 Then Exit Sub


            Catch ex As Exception
                MessageBox.Show(ex.Message, "ERROR Remove NULL Byte", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
        End If


        '################################################################################
        '################# FILTER Ascii ####################################
        '################################################################################

        If _FilterAscii Then  'Filterung Ascii Zahlen aussieben
            Dim Zahl() As Char
            Zahl = myData.ToCharArray
            ' VB array bounds are upper indexes, so this buffer has Length+1 slots and can hold
            ' every character.
            Dim MyArrayZiffern(Zahl.Length) As Char
            Dim SpeicherPositionNr As Integer = 0
            For count As Integer = 0 To Zahl.Length - 1
                ' Keeps characters from space up to but not including "z". Control characters and
                ' "z{|}~" are dropped, so "12.5 kg" followed by CR LF becomes "12.5 kg".
                If Zahl(count) >= " "c And Zahl(count) < "z"c Then
                    MyArrayZiffern(SpeicherPositionNr) = Zahl(count)
                    SpeicherPositionNr = SpeicherPositionNr + 1
                End If
            Next
            If SpeicherPositionNr <= 0 Then Exit Sub
            myData = New String(MyArrayZiffern, 0, SpeicherPositionNr)
        End If

        '################################################################################
        '################# FILTER NUM ####################################
        '################################################################################
        If _FilterNum Then  'Filterung aussieben
            Dim Zahl() As Char = myData.ToCharArray()
            Dim MyArrayZiffern(Zahl.Length) As Char
            Dim SpeicherPositionNr As Integer = 0
            For count As Integer = 0 To Zahl.Length - 1
                ' Only digits, commas and periods survive. "ST,GS +0012.50kg" becomes ",0012.50",
                ' so signs and units are lost.
                If Zahl(count) >= "0"c And Zahl(count) <= "9"c Then
                    MyArrayZiffern(SpeicherPositionNr) = Zahl(count)
                    SpeicherPositionNr = SpeicherPositionNr + 1
                ElseIf Zahl(count) = ","c Then
                    MyArrayZiffern(SpeicherPositionNr) = Zahl(count)
                    SpeicherPositionNr = SpeicherPositionNr + 1
                ElseIf Zahl(count) = "."c Then
                    MyArrayZiffern(SpeicherPositionNr) = Zahl(count)
                    SpeicherPositionNr = SpeicherPositionNr + 1
                End If
            Next
            If SpeicherPositionNr <= 0 Then Exit Sub
            myData = New String(MyArrayZiffern, 0, SpeicherPositionNr)
        End If

        '################################################################################
        '################# Übernehmen in TextBox ###########################
        '################################################################################

        TBWeight1.Text = myData
        ' ReadCtr counts readings that passed every filter, not raw chunks.
        ReadCtr += 1
        LabelRead.Text = ReadCtr.ToString
        Beep()

        ' In auto mode each accepted reading is saved immediately. The manual save button is
        ' disabled while auto mode is on.
        If CBAutoMode.Checked = True Then
            Sub_DatenSpeichern()
            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Linear search that returns the index of the first matching byte, or -1 when there is none.
    ''' </summary>
    Private Function GetBytePos(ByVal myd() As Byte, ByVal search As Byte) As Integer
        Dim ctr As Integer

        For ctr = 0 To myd.Length - 1
            If myd(ctr) = search Then Return ctr
        Next
        Return -1
    End Function

#End Region

#Region "Daten SaveWhenSendCommando"

    ''' <summary>
    ''' Manual saving goes through the same routine that auto mode uses.
    ''' </summary>
    Private Sub ButtonX_Save_Click(sender As Object, e As EventArgs) Handles ButtonX_Save.Click
        '##########################################################
        'BTN_Save_Click Manuel Save
        '##########################################################
        Sub_DatenSpeichern()
    End Sub

    ''' <summary>
    ''' Builds Rx1 to Rx3 from the weight text, adds a grid row, optionally sends the values to SQL,
    ''' and finally clears the input fields that are not set to hold.
    ''' </summary>
    Private Sub Sub_DatenSpeichern()
        Dim i_RX1 As String
        Dim i_RX2 As String
        Dim i_RX3 As String

        Dim mySpeicherZeile As DataRowView

        ' When the demo limit is reached, F1, F2 and the weight are overwritten before saving, and
        ' the row is still saved. BlockCtr grows by one on every save.
        If DemoVersion = True And BlockCtr >= MaxDemo Then
            MessageBox.Show(Class1.t_Demolimitmessage, "Demo!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            TextBoxX_F1.Text = "Demo"
            TextBoxX_F2.Text = "Demo"
            TBWeight1.Text = "100 kg"
        End If

        ' Without splitting, all three Rx values are the whole weight text.
        i_RX1 = TBWeight1.Text
        i_RX2 = TBWeight1.Text
        i_RX3 = TBWeight1.Text
        TB_Rx1.Text = TBWeight1.Text
        TB_Rx2.Text = TBWeight1.Text
        TB_Rx3.Text = TBWeight1.Text

        'Split Value in three Variable
        If My.Settings.SplitActive Then
            i_RX1 = ""
            i_RX2 = ""
            i_RX3 = ""
            TB_Rx1.Text = ""
            TB_Rx2.Text = ""
            TB_Rx3.Text = ""
            Try
                Dim SplitText() As String
                ' SplitText holds the parts after splitting on SplitChar, and the positions pick
                ' parts out of it. Example: "A;12.5;kg" with positions 1, 0, 2 gives Rx1 "12.5",
                ' Rx2 "A" and Rx3 "kg". A position past the last part throws; the empty Catch
                ' keeps the parts already assigned and leaves the rest empty.
                SplitText = TBWeight1.Text.Split(My.Settings.SplitChar)
                i_RX1 = SplitText(My.Settings.SplitRx1Pos)
                TB_Rx1.Text = SplitText(My.Settings.SplitRx1Pos)

                i_RX2 = SplitText(My.Settings.SplitRx2Pos)
                TB_Rx2.Text = SplitText(My.Settings.SplitRx2Pos)

                i_RX3 = SplitText(My.Settings.SplitRx3Pos)
                TB_Rx3.Text = SplitText(My.Settings.SplitRx3Pos)

            Catch ex As Exception

            End Try
        End If


        ' Values other than 1 to 3 leave the extra view unchanged.
        Select Case My.Settings.AddonDisplayView
            Case 1
                frm_View.TextBoxX1.Text = TB_Rx1.Text
            Case 2
                frm_View.TextBoxX1.Text = TB_Rx2.Text
            Case 3
                frm_View.TextBoxX1.Text = TB_Rx3.Text
        End Select

        ' AddNew returns the new row in edit mode, and EndEdit below commits it once all fields
        ' are set.
        mySpeicherZeile = BindingSource1.AddNew

        SaveValuesIfColExist("TimeStamp", mySpeicherZeile, "TimeStamp", System.DateTime.Now.ToString)
        SaveValuesIfColExist("User", mySpeicherZeile, "User", UserName)
        SaveValuesIfColExist("TypID", mySpeicherZeile, "TypId", _Typ)
        SaveValuesIfColExist("F1", mySpeicherZeile, "F1", TextBoxX_F1.Text)
        SaveValuesIfColExist("F2", mySpeicherZeile, "F2", TextBoxX_F2.Text)
        SaveValuesIfColExist("F3", mySpeicherZeile, "F3", TextBoxX_F3.Text)
        SaveValuesIfColExist("F4", mySpeicherZeile, "F4", TextBoxX_F4.Text)
        SaveValuesIfColExist("F5", mySpeicherZeile, "F5", TextBoxX_F5.Text)
        SaveValuesIfColExist("Rx1", mySpeicherZeile, "Rx1", i_RX1)
        SaveValuesIfColExist("Rx2", mySpeicherZeile, "Rx2", i_RX2)
        SaveValuesIfColExist("Rx3", mySpeicherZeile, "Rx3", i_RX3)
        mySpeicherZeile.EndEdit()
        ' Mono's grid adds a row for both ItemAdded events of AddNew and EndEdit; a reset rebuilds its
        ' rows from the table, and MoveLast goes to the newest row as the start does.
        BindingSource1.ResetBindings(False)
        BindingSource1.MoveLast()

        BlockCtr += 1

        ' The SQL_ fields are filled before InsertSqLValue_wPublic is called, so it sees this
        ' reading's values. The timestamp is not among them.
        If OpenMode = OpenSql Then
            SQL_User = UserName
            SQL_TypID = _Typ

            SQL_F1 = TextBoxX_F1.Text
            SQL_F2 = TextBoxX_F2.Text
            SQL_F3 = TextBoxX_F3.Text
            SQL_F4 = TextBoxX_F4.Text
            SQL_F5 = TextBoxX_F5.Text

            SQL_Rx1 = i_RX1
            SQL_Rx2 = i_RX2
            SQL_Rx3 = i_RX3
            InsertSqLValue_wPublic()
        End If


        If CheckBoxItem_SQLWiegelisteAktiv.Checked = True Then
            ' Removes the current weighing-list entry, so each save consumes one entry.
            Call IncSQLRead()
        End If

        ' Runs after the row and SQL values have been taken, so clearing affects only the next
        ' reading.
        Werte_CheckandClear(My.Settings.HoldValuesF1, TextBoxX_F1)
        Werte_CheckandClear(My.Settings.HoldValuesF2, TextBoxX_F2)
        Werte_CheckandClear(My.Settings.HoldValuesF3, TextBoxX_F3)
        Werte_CheckandClear(My.Settings.HoldValuesF4, TextBoxX_F4)
        Werte_CheckandClear(My.Settings.HoldValuesF5, TextBoxX_F5)

    End Sub

    Private Sub IncSQLRead()
        BindingSource_SQLWiegelist.RemoveCurrent()
    End Sub
    ''' <summary>
    ''' The box is emptied unless its hold setting is True.
    ''' </summary>
    Private Sub Werte_CheckandClear(mybool As Boolean, myText As TextBox)
        If Not mybool = True Then
            myText.Text = ""
        End If
    End Sub

    Private Sub BTRequestData_Click(sender As Object, e As EventArgs) Handles BTRequestData.Click
        'WaageDataRequest
        Dim fi As New System.IO.FileInfo(FileNameWaageOn)
        Dim nBytes As Byte()

        Try
            Dim nFileLen As Long = fi.Length
            Dim _eFile As New System.IO.FileStream(FileNameWaageOn, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim _eBRead As New BinaryReader(_eFile)
            ' The whole file is read in one call, with its length converted to Integer.
            nBytes = _eBRead.ReadBytes(CInt(nFileLen))
            _eBRead.Close()
            _eFile.Close()

        Catch ex As Exception
            MessageBox.Show(Class1.t_Kann_Start_Sequenz_nicht_senden & vbCrLf & vbCrLf & ex.Message, "ERROR Sendung Start Sequence", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' Sending happens only after the file has been read successfully.
        Call Sub_SendRequest(SerialPort1, nBytes)


    End Sub

    Private Sub CBAutoMode_CheckedChanged(sender As Object, e As EventArgs) Handles CBAutoMode.CheckedChanged
        '################################################################
        Select Case CBAutoMode.Checked
            Case False
                ButtonX_Save.Enabled = True
            Case True
                ButtonX_Save.Enabled = False
        End Select
    End Sub

#End Region

End Class
