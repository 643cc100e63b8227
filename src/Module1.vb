Imports System.Data.SqlClient
Imports System.IO
Imports System.Data.OleDb
Imports System.Text
Imports System.Xml
Imports System.Drawing.Color

Imports System.Net.Sockets

Module Module1

#Region "SQL-Module"
    ''' <summary>
    ''' Fills the named table of myDS1 with every row of mySQLTable, but only when Form1 is in SQL
    ''' open mode. In any other mode the function falls through and returns the default False.
    ''' Form1.DS1 is cleared first, whichever DataSet is passed in.
    ''' </summary>
    Public Function SQL_DatabaseReadComplete(ByVal mySQLTable As String, ByVal myDS1 As DataSet, ByVal myTableName As String) As Boolean
        If Form1.OpenMode = Form1.OpenSql Then
            Form1.DS1.Clear()
            Dim da As New SqlDataAdapter("Select * from " & mySQLTable, Form1.SQLConnectionstringNeu)
            Try
                ' The adapter opens and closes the connection itself during Fill. A failure is
                ' shown to the user and reported as False instead of propagating.
                da.Fill(myDS1.Tables(myTableName))
            Catch Ex As Exception
                MessageBox.Show(Ex.Message, "SQL Problem beim Öffnen der Stammdaten", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End Try
            Return True
        End If
    End Function

    ''' <summary>
    ''' Same flow as SQL_DatabaseReadComplete, but the query is built from parts. For example,
    ''' "Select Name", "Kunden" and "Id=5" give "Select Name from Kunden WHERE Id=5".
    ''' </summary>
    Public Function SQL_DatabaseReadSelection(ByVal SelectCommand As String, ByVal mySQLTable As String, ByVal mySelection As String, ByVal myDS1 As DataSet, ByVal myTableName As String) As Boolean
        If Form1.OpenMode = Form1.OpenSql Then
            Form1.DS1.Clear()
            Dim Leseindex As String = SelectCommand & " from " & mySQLTable & " WHERE " & mySelection

            ' In debug mode the finished statement is shown before it runs, and execution waits
            ' until the message box is closed.
            If Form1.BT_DebugMode.Checked Then MsgBox(Leseindex)

            Dim da As New SqlDataAdapter(Leseindex, Form1.SQLConnectionstringNeu)
            Try
                da.Fill(myDS1.Tables(myTableName))
            Catch Ex As Exception
                MessageBox.Show(Ex.Message, "SQL_DataBaseReadSelection", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End Try
            Return True
        End If
    End Function

    ''' <summary>
    ''' Takes a complete statement as it is, for queries that do not fit the select-from-where
    ''' pattern.
    ''' </summary>
    Public Function SQL_DatabaseReadSelection2(ByVal SelectCommand As String, ByVal myDS1 As DataSet, ByVal myTableName As String) As Boolean
        If Form1.OpenMode = Form1.OpenSql Then
            Form1.DS1.Clear()
            If Form1.BT_DebugMode.Checked Then MsgBox(SelectCommand)

            Dim da As New SqlDataAdapter(SelectCommand, Form1.SQLConnectionstringNeu)
            Try
                da.Fill(myDS1.Tables(myTableName))
            Catch Ex As Exception
                MessageBox.Show(Ex.Message, "SQL_DataBaseReadSelection", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return False
            End Try
            Return True
        End If
    End Function

    ''' <summary>
    ''' Returns the first column of the first row as text. A failed query shows the error and
    ''' returns "-1", because the integer is converted to the String return type. A result with no
    ''' rows makes Rows(0) throw, which yields "---KEIN TEXT---". A DBNull cell gives an empty
    ''' string.
    ''' </summary>
    Public Function GetSingleValueFromSQL(ByVal SelectCommand As String) As String
        Dim da As New SqlDataAdapter(SelectCommand, Form1.SQLConnectionstringNeu)
        Dim DataTable1 As New DataTable
        Try
            da.Fill(DataTable1)
        Catch Ex As Exception
            MessageBox.Show(Ex.Message, "ERROR GetSingleValueFromSQL", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return -1
        End Try
        Dim RV As String = ""
        Try
            RV = DataTable1.Rows(0).Item(0).ToString
        Catch Ex As Exception
            RV = "---KEIN TEXT---"
        End Try
        Return RV
    End Function

#End Region

#Region "Layout-Control bei Dammenwechsel"
    ''' <summary>
    ''' Shows a label and its text box only when the grid column of the same name is visible. The
    ''' column header is copied into the label, so the form and the grid share one caption.
    ''' </summary>
    Public Sub LayoutControlOnOff(ByVal ColString As String, ByVal LokLabel As Label, ByVal LokTb As TextBox)
        If Form1.DataGridViewX1.Columns(ColString).Visible Then
            LokLabel.Text = Form1.DataGridViewX1.Columns(ColString).HeaderText
            LokLabel.Visible = True
            LokTb.Visible = True
        Else
            LokLabel.Visible = False
            LokTb.Visible = False
        End If
    End Sub

#End Region

#Region "Save if Column Exist"

    ''' <summary>
    ''' Writes xValue into the DestString field only when the grid column ColString is visible. For
    ''' hidden columns the row keeps its current value.
    ''' </summary>
    Public Sub SaveValuesIfColExist(ByVal ColString As String, ByVal myAdv As System.Data.DataRowView, ByVal DestString As String, ByVal xValue As String)
        If Form1.DataGridViewX1.Columns(ColString).Visible Then
            myAdv(DestString) = xValue
        End If
    End Sub

#End Region

#Region "Update Field Names to DB - Feldnamen in Oberfläche übertragen"

    ''' <summary>
    ''' Applies captions and visibility from the settings. The extra fields follow whatever column
    ''' visibility the grid has at the time of the call.
    ''' </summary>
    Public Sub UpdateFieldText()
        Form1.GroupPanel2.Text = My.Settings.TextLabelCOMData
        Form1.ButtonX_Save.Text = Class1.t_ButtonSave
        Form1.PanelRequest.Visible = My.Settings.RequestMode

        ' Labels für Zusatzfelder ein-/ausblenden
        LayoutControlOnOff("F1", Form1.Label_F1, Form1.TextBoxX_F1)
        LayoutControlOnOff("F2", Form1.Label_F2, Form1.TextBoxX_F2)
        LayoutControlOnOff("F3", Form1.Label_F3, Form1.TextBoxX_F3)
        LayoutControlOnOff("F4", Form1.Label_F4, Form1.TextBoxX_F4)
        LayoutControlOnOff("F5", Form1.Label_F5, Form1.TextBoxX_F5)
        LayoutControlOnOff("Rx1", Form1.Label_Rx1, Form1.TB_Rx1)
        LayoutControlOnOff("Rx2", Form1.Label_Rx2, Form1.TB_Rx2)
        LayoutControlOnOff("Rx3", Form1.Label_Rx3, Form1.TB_Rx3)

    End Sub

#End Region

#Region "Save to XML File"

    ''' <summary>
    ''' Exports Table1 of DataSet1 as indented XML in the Windows-1252 encoding. Without a file name
    ''' the user picks one. An empty binding source or a cancelled dialog ends the call without
    ''' writing.
    ''' </summary>
    Public Sub Save2XMLFile(Optional ByVal xFile As String = "")
        If Form1.BindingSource1.Count <= 0 Then
            Exit Sub
        End If
        If String.IsNullOrEmpty(xFile) Then
            ' SaveFileDialog anzeigen
            Dim mydlg As New SaveFileDialog()
            With mydlg
                .DefaultExt = "xml"
                .OverwritePrompt = True
                .Filter = "XML Dateien (*.xml)|*.xml|Alle Dateien (*.*)|*.*"
            End With
            If mydlg.ShowDialog() <> DialogResult.OK Then
                Exit Sub
            End If
            xFile = mydlg.FileName
        End If

        ' XmlTextWriter zum Schreiben in eine Datei erzeugen
        Dim doc As XmlTextWriter
        ' The writer creates or overwrites the file at once, so a bad path throws here before any
        ' data is written.
        doc = New XmlTextWriter(xFile, System.Text.Encoding.GetEncoding(1252))
        With doc
            ' Einrückung, um das Lesen zu vereinfachen
            .Formatting = Formatting.Indented
            .Indentation = 2
            .WriteStartDocument()
            ' Kommentar
            .WriteComment(Form1.Text & " " & Class1.t_version)
        End With
        ' Daten des Datasets 
        Form1.DataSet1.Tables("Table1").WriteXml(doc)
        ' WriteEndDocument closes any open elements. Flush and Close are needed before the file is
        ' complete on disk.
        doc.WriteEndDocument()
        doc.Flush()
        doc.Close()
        MessageBox.Show(Class1.t_Datengespeichert & xFile, Form1.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#End Region

#Region "Save to CSV/XLS File"

    ''' <summary>
    ''' Writes the grid as it is displayed, one line per row. Only visible cells are included,
    ''' joined by xTrennzeichen and encoded in Windows-1252.
    ''' </summary>
    Public Sub Save2XLSFile(ByVal xTrennzeichen As Char)
        If Form1.BindingSource1.Count <= 0 Then
            Exit Sub
        End If
        ' SaveFileDialog anzeigen
        Dim mydlg As New SaveFileDialog()
        With mydlg
            .DefaultExt = "csv"
            .OverwritePrompt = True
            .Filter = "CSV Dateien (*.CSV)|*.csv|XLS Dateien (*.XLS) | *.xls | Alle Dateien (*.*)|*.*"
        End With
        If mydlg.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        ' Datei öffnen und Writer erzeugen
        Dim xFile As String = mydlg.FileName
        Dim xString As String = ""
        Form1.Cursor = Cursors.WaitCursor
        Dim writer = New StreamWriter(xFile, False, System.Text.Encoding.GetEncoding(1252))

        For Each ro As DataGridViewRow In Form1.DataGridViewX1.Rows
            For Each c As DataGridViewCell In ro.Cells
                ' Checking cell visibility keeps hidden columns out of the file, so the output
                ' matches the columns the user sees.
                If c.Visible Then
                    xString = xString + c.Value.ToString + xTrennzeichen
                End If
            Next
            ' TrimEnd strips every trailing separator, not just the last one. For example, values
            ' "a", "" and "" with ";" build "a;;;" and end as "a".
            xString = xString.TrimEnd(xTrennzeichen)
            writer.WriteLine(xString)
            xString = ""
        Next

        writer.Close()

        ' The cursor is reset only after the writer is closed, so it stays a wait cursor for the
        ' whole export.
        Form1.Cursor = Cursors.Default
        MessageBox.Show(Class1.t_xlsspeichern & vbCrLf & xFile, Form1.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#End Region

#Region "Parse Value"

    ' Leere Datenbankzelle catchen bei DRV
    Public Function ParseValueDRV(ByVal myDrv1 As System.Data.DataRowView, ByVal myField As String) As String
        Try
            ' The cell object is converted to String on return. A DBNull cell or an unknown field
            ' name throws, and the catch turns that into an empty string.
            Return myDrv1(myField)
        Catch ex As Exception
        End Try
        Return ""
    End Function

    ' Leere Datenbankzelle catchen bei DRV mit MyFieldindex
    Public Function ParseValueDRV(ByVal myDrv1 As System.Data.DataRowView, ByVal myFieldIndex As Integer) As String
        Try
            ' Index overload with the same rule: an out-of-range index or a DBNull cell yields "".
            Return myDrv1(myFieldIndex)
        Catch ex As Exception
        End Try
        Return ""
    End Function
#End Region

#Region "Close Connection"
    ''' <summary>
    ''' Shuts down whichever link is active, TCP or serial, then resets both switch buttons so the
    ''' UI shows no open connection.
    ''' </summary>
    Public Sub CloseConnection()
        If Check_OpenTCPConnection() Then
            Mark_TCPConnClosed()
        End If
        If Form1.SerialPort1.IsOpen Then
            Mark_ComPortClosed()
        End If
        Form1.SwitchButton1.Value = False
        Form1.SwitchButton2.Value = False
    End Sub

    Public Function Check_OpenTCPConnection() As Boolean
        ' A TCP link counts as open only if the status label reads ACTIVE in any letter case and
        ' the connection label starts with "TCP" before its first colon, for example
        ' "TCP:host:port".
        If Form1.LB_Status.Text.ToUpper = "ACTIVE" Then
        Else
            Return False
        End If
        Try
            ' Passing ":" as the separator uses its first character. Split always returns at least
            ' one element, so Parameter(0) exists.
            Dim Parameter As String() = Form1.LB_Connection.Text.Split(":")
            If Parameter(0).ToUpper = "TCP" Then
                Return True
            End If
        Catch ex As Exception
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Closes the serial port and stops its timer, then disables the data panel and colours the
    ''' weight box and status red to mark the offline state.
    ''' </summary>
    Public Sub Mark_ComPortClosed()
        Form1.LB_Status.Text = "OFFLINE"
        Form1.SerialPort1.Close()
        Form1.Timer_COM.Enabled = False
        Form1.GroupPanel2.Enabled = False
        Form1.TBWeight1.BackColor = Drawing.Color.Red
        Form1.LB_Status.BackColor = Drawing.Color.Red
    End Sub

    Public Sub Mark_TCPConnClosed()
        Form1.LB_Status.Text = "OFFLINE"
        Form1.Timer_LAN.Enabled = False
        ' The communication thread is aborted before the stream is closed. Errors from closing the
        ' stream are ignored so the remaining UI updates still run.
        Form1.Thread_TCPCommunication.Abort()
        Try
            Form1.networkStream.Close()
        Catch ex As Exception
        End Try
        Form1.GroupPanel2.Enabled = False
        Form1.TBWeight1.BackColor = Drawing.Color.Red
        Form1.LB_Status.BackColor = Drawing.Color.Red
    End Sub

#End Region

#Region "Request Function"

    ''' <summary>
    ''' Sends a request frame on an open port; on a closed port the call does nothing. With RTS/DTR
    ''' control enabled, RTS is raised and DTR dropped for the write, then both are restored
    ''' afterwards.
    ''' </summary>
    Public Sub Sub_SendRequest(ByVal myComPort As System.IO.Ports.SerialPort, ByVal xb As Byte())
        If myComPort.IsOpen Then
            If My.Settings.RTS_DTR_Control Then
                myComPort.DtrEnable = False
                myComPort.RtsEnable = True
            End If
            Dim NulBytes As Integer = My.Settings.RequestModeNulByte
            If NulBytes > 0 Then
                ' The array 0 To NulBytes holds NulBytes + 1 zero bytes, of which NulBytes are
                ' written. For example, a setting of 3 sends three zero bytes ahead of the
                ' payload.
                Dim ControlCode(0 To NulBytes) As Byte
                myComPort.Write(ControlCode, 0, NulBytes)
            End If
            myComPort.Write(xb, 0, xb.Length)
            If My.Settings.RTS_DTR_Control Then
                myComPort.RtsEnable = False
                myComPort.DtrEnable = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses ASCII encoding, so characters outside 0–127 become "?" bytes.
    ''' </summary>
    Public Function StringToByteArray(ByVal str As String) As Byte()
        Return System.Text.Encoding.ASCII.GetBytes(str)
    End Function

    ''' <summary>
    ''' Bytes above 127 decode as "?", so a round trip through these two functions keeps only 7-bit
    ''' text intact.
    ''' </summary>
    Public Function ByteArrayToString(ByVal arr As Byte()) As String
        Return System.Text.Encoding.ASCII.GetString(arr)
    End Function

#End Region

End Module
