' Opens the scale connection described by a colon-separated settings string and drives the SQL
' weighing-list lookup on the main form. Do_StartConnection either opens SerialPort1 and starts
' Timer_COM, or parses a host address and port, starts Timer_LAN and runs TCPDownload on its own
' thread. On success both branches mark the status label active and enable the weighing panel.
' BT_SQLBarcode_Click queries the configured table by item number and binds the result to
' BindingSource_SQLWiegelist. The binding source's CurrentItemChanged handler then copies the
' current row into the input boxes, or clears them when the list is empty.
Option Strict Off
Option Explicit On
Imports System.Net
Imports System.Net.Sockets
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO.Ports
Imports System.Threading
Imports PC_Waage_WIN.Class1
Imports DevComponents.DotNetBar.Controls

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Variable definition public"

#End Region

    ''' <summary>
    ''' S1 is shown in LB_Connection and split on ":". Its first field picks the transport and the
    ''' rest are read by position.
    ''' </summary>
    Private Sub Do_StartConnection(ByVal S1 As String)
        Dim SplitValue() As String
        Dim LPar As Parity
        LB_Connection.Text = S1
        SplitValue = LB_Connection.Text.Split(":")
        ' Expects "RS232:port:baud:databits:stopbits:parity", e.g. "RS232:COM1:9600:8:1:none".
        If SplitValue(0).ToUpper = "RS232" Then 'RS232 aktiv
            Try
                SerialPort1 = New SerialPort(SplitValue(1))
                SerialPort1.BaudRate = CInt(SplitValue(2))
                SerialPort1.DataBits = CInt(SplitValue(3))
                SerialPort1.StopBits = CInt(SplitValue(4))
                ' A parity text other than none, odd or even leaves LPar at its default,
                ' Parity.None.
                Select Case SplitValue(5).ToLower
                    Case "none"
                        LPar = Parity.None
                    Case "odd"
                        LPar = Parity.Odd
                    Case "even"
                        LPar = Parity.Even
                End Select
                SerialPort1.Parity = LPar
                ' DataReceived is raised only once at least two bytes are waiting in the receive
                ' buffer.
                SerialPort1.ReceivedBytesThreshold = 2
                SerialPort1.Open()
            Catch Exc As Exception
                MessageBox.Show(Exc.Message, t_Fehlercomport, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            ' The UI switches to active only if the port really opened. After a failed Open the
            ' error box is the only feedback.
            If SerialPort1.IsOpen Then
                Timer_COM.Enabled = True
                Timer_COM.Interval = _LanTimer
                LB_Status.Text = "Active"
                GroupPanel2.Enabled = True
                TBWeight1.BackColor = Drawing.Color.Gold
                LB_Status.BackColor = Drawing.Color.Green
            End If
        ElseIf SplitValue(0).ToUpper = "TCP" Then
            Try
                ' Expects "TCP:ip:port". A parse failure jumps to the catch before the timer or
                ' the thread is started.
                _HostIp = IPAddress.Parse(SplitValue(1))
                _HostPort = Integer.Parse(SplitValue(2))
                Timer_LAN.Enabled = True
                Timer_LAN.Interval = _TcpTimer
                ' Lets TCPDownload, running on the worker thread, write to form controls without a
                ' cross-thread exception.
                Control.CheckForIllegalCrossThreadCalls = False
                Thread_TCPCommunication = New Thread(AddressOf TCPDownload)
                Thread_TCPCommunication.Start()
                LB_Status.Text = "Active"
                ' Shows the current filter flags in the filter radio buttons.
                RBFilterNullBytes.Checked = _RemoveNullByte
                RBFilterAscii.Checked = _FilterAscii
                RBFilterStxEtx.Checked = _StartEndFilter
                GroupPanel2.Enabled = True
                TBWeight1.BackColor = Drawing.Color.Gold
                LB_Status.BackColor = Drawing.Color.Green
            Catch Exc As Exception
                MessageBox.Show(Exc.Message, "**ERROR** TCP Verbindung öffnen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all five field boxes and clears whichever box raised the custom-button
    ''' click.
    ''' </summary>
    Private Sub TextBoxX_F1_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles TextBoxX_F1.ButtonCustomClick, TextBoxX_F2.ButtonCustomClick, TextBoxX_F5.ButtonCustomClick, _
    TextBoxX_F4.ButtonCustomClick, TextBoxX_F3.ButtonCustomClick

        Dim MyTextBox As TextBox
        MyTextBox = CType(sender, TextBox)
        MyTextBox.Text = ""
    End Sub

    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        DataGridViewX1.AutoResizeColumns()
    End Sub

    ''' <summary>
    ''' Keeps characters 1 to 11 of a 14-character value and prefixes "00", e.g. "12345678901234"
    ''' gives "123456789012", then "23456789012", then "0023456789012". Other lengths pass through
    ''' unchanged.
    ''' </summary>
    Private Function Zenrizo14To13Mask(ByVal myValue As String) As String
        If myValue.Length = 14 Then
            myValue = myValue.Substring(0, 12)
            myValue = myValue.Substring(1, 11)
            myValue = myValue.Insert(0, "00")
        End If
        Return myValue
    End Function

    Private Sub BT_SQLBarcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_SQLBarcode.Click
        Dim ItemNo As String
        Dim SQL_Selection As String
        Dim SQL_Filter As String

        ' The lookup works only in SQL mode; otherwise an error box is shown.
        If OpenMode = OpenSql Then
            ' Headers and bound property names both come from the configured field names, so the
            ' grid columns match the columns of the query.
            DGV_SqlHost.Columns(0).HeaderText = SQLWiegelisteF1
            DGV_SqlHost.Columns(1).HeaderText = SQLWiegelisteF2
            DGV_SqlHost.Columns(2).HeaderText = SQLWiegelisteF3
            DGV_SqlHost.Columns(0).DataPropertyName = SQLWiegelisteF1
            DGV_SqlHost.Columns(1).DataPropertyName = SQLWiegelisteF2
            DGV_SqlHost.Columns(2).DataPropertyName = SQLWiegelisteF3
            Dim fpInputBox As New Form_Input_Box
            ItemNo = fpInputBox.start("ItemNo/Barcode:")
            If fpInputBox.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Leaves without querying if the dialog was confirmed with an empty entry.
                If String.IsNullOrEmpty(ItemNo) = True Then Exit Sub
                If ModeZenrizo14To13Mask Then
                    ItemNo = Zenrizo14To13Mask(ItemNo)
                End If
                SQL_Selection = "Select " & SQLWiegelisteF1 & "," & SQLWiegelisteF2 & "," & SQLWiegelisteF3
                ' Doubles single quotes so the item number stays inside one SQL string literal.
                SQL_Filter = SQLWiegelisteF1 & " = " & "'" & ItemNo.Replace("'", "''") & "'"
                SQL_DatabaseReadSelection(SQL_Selection, TB_SQLWiegelisteTableName.Text, SQL_Filter, DS1, _DataTableSQLWiegeliste)
                BindingSource_SQLWiegelist.DataSource = DS1.Tables(_DataTableSQLWiegeliste)
                BindingSource_SQLWiegelist.MoveFirst()
                DGV_SqlHost.DataSource = BindingSource_SQLWiegelist
                If BindingSource_SQLWiegelist.Count <= 0 Then
                    ' Mono raises no CurrentItemChanged when DS1.Clear empties the list; this raises
                    ' it, so the fields are cleared and the list is marked inactive.
                    BindingSource_SQLWiegelist.ResetCurrentItem()
                    MessageBox.Show(t_DatensatzNichtinListe & vbCrLf & TB_SQLWiegelisteTableName.Text & _
                                    vbCrLf & SQL_Filter, sender.text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                ' In SKU mode a second query reads SKUField2 for the same item number and shows it
                ' in TextBox_SKUText.
                If ZenrizoSKUMode = True Then
                    SQL_Selection = "Select " & SKUField2 & " " _
                                            & "FROM " & SKUTable & " " _
                                            & "WHERE " & SKUField1 & " = " & "'" & ItemNo.Replace("'", "''") & "'"
                    TextBox_SKUText.Text = GetSingleValueFromSQL(SQL_Selection)
                    TextBox_SKUText.Visible = True
                Else
                    TextBox_SKUText.Visible = False
                End If
            End If
        Else
            MessageBox.Show(t_SQLModeNichtAktiv, sender.text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub BindingSource_SQLWiegelist_CurrentItemChanged(ByVal sender As Object, _
                                                              ByVal e As System.EventArgs) _
    Handles BindingSource_SQLWiegelist.CurrentItemChanged
        ' Fires on each move or change of the current row and keeps the input boxes, the active
        ' check box and the help panel in step with the list.
        Dim o As DataRowView
        If BindingSource_SQLWiegelist.Count > 0 Then
            o = BindingSource_SQLWiegelist.Current
            TextBoxX_F1.Text = ParseValueDRV(o, SQLWiegelisteF1)
            TextBoxX_F2.Text = ParseValueDRV(o, SQLWiegelisteF2)
            CheckBoxItem_SQLWiegelisteAktiv.Checked = True 'Wenn die Liste noch einen Datensatz enthält, muß sie auch noch aktiv sein
            Panel_SQLWiegelisteHilfe.Visible = True
            LabelX_ArtText.Text = ParseValueDRV(o, SQLWiegelisteF3)
        Else
            TextBoxX_F1.Text = ""
            TextBoxX_F2.Text = ""
            CheckBoxItem_SQLWiegelisteAktiv.Checked = False 'Wenn die Liste keinen Datensatz enthält, muß sie auch inaktiv sein
            Panel_SQLWiegelisteHilfe.Visible = False
            TextBox_SKUText.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Shows, for each of the first three grid columns, its header text and bound property name as
    ''' "header:property".
    ''' </summary>
    Private Sub ButtonItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        Dim Head1, Head2, Head3 As String
        Head1 = DGV_SqlHost.Columns(0).HeaderText & ":" & DGV_SqlHost.Columns(0).DataPropertyName
        Head2 = DGV_SqlHost.Columns(1).HeaderText & ":" & DGV_SqlHost.Columns(1).DataPropertyName
        Head3 = DGV_SqlHost.Columns(2).HeaderText & ":" & DGV_SqlHost.Columns(2).DataPropertyName
        MsgBox(Head1 & vbCrLf & Head2 & vbCrLf & Head3)
    End Sub

End Class
