' Handles the main window's start-up and shut-down and holds the shared settings the rest of the
' form reads: control bytes, file names, SQL column names, the TCP client with its receive buffer,
' input filter flags and the weigh-list table. Load sets texts, puts a default settings file in
' place, closes the serial port and reloads saved rows from XML. Shown checks the licence, loads
' the configuration, sorts the grid and can pick RS232 or TCP mode and SQL login data from
' command-line arguments. Closing the form closes the connection and saves rows to XML only when
' readings were taken.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Deklaration"

    ''' <summary>
    ''' These control bytes are typed Object; the Byte fields _StartChar and _EndChar convert them,
    ''' so 2 and 3 become the default start and end delimiters.
    ''' </summary>
    Public Shared vbSTX As Object = 2
    Public Shared vbETX As Object = 3
    Public Shared vbEOT As Object = 4
    Public Shared vbESC As Object = 27

    Public Shared _DeviceConnectionCOM As String = ""
    Public Shared _DeviceConnectionTCP As String = ""

    Public Shared FileSerialNo As String = "AES4963.DAT"
    Public Shared FileSerialNoDigits As String = "AK"
    Public Shared UserName As String = "user"
    Public Shared _Typ As String = "PCWaageWin"
    Public Shared FileNameWaageOn As String = "DeviceONhex.dat"
    Public Shared _LanTimer As Integer = 1000

    Public Shared gb_FileConfigName As String = Application.UserAppDataPath & "\pc_waage_win.ini"
    Public Shared gbConnectionFileName As String = "SQLConnection.ini"

    Public Shared SQLTable As String = "BDEData"
    Public Shared SQLFieldName_Date As String = "xDate"
    Public Shared SQLFieldName_Typ As String = "xType"
    Public Shared SQLFieldname_User As String = "xPersId"
    Public Shared SQLFieldname_F1 As String = "xJobId"
    Public Shared SQLFieldname_F2 As String = "xMachNo"
    Public Shared SQLFieldname_F3 As String = "xOrderNo"
    Public Shared SQLFieldname_F4 As String = "xToDo"
    Public Shared SQLFieldname_F5 As String = "xInfo"
    Public Shared SQLFieldname_Rx1 As String = "xValue"
    Public Shared SQLFieldname_Rx2 As String = ""
    Public Shared SQLFieldname_Rx3 As String = ""

    Public Shared OpenNoDatabase As Integer = 0
    Public Shared OpenSql As Integer = 1
    Public Shared TcpClient1 As New Net.Sockets.TcpClient
    ''' <summary>
    ''' VB gives an upper bound, so the array has ReceiveBufferSize + 1 elements; it is sized from
    ''' the client created on the line above, so the declaration order matters.
    ''' </summary>
    Public Shared _NetBytes(TcpClient1.ReceiveBufferSize) As Byte
    Public Shared _TcpTimer As Integer = 1000
    Public Shared _TcpThreadSleep As Integer = 1000

    Public Shared _RemoveNullByte As Boolean = False
    Public Shared _FilterAscii As Boolean = False
    Public Shared _FilterNum As Boolean = False
    Public Shared _StartEndFilter As Boolean = False
    Public Shared _StartChar As Byte = vbSTX
    Public Shared _EndChar As Byte = vbETX

    Public Shared frm_View As New Form4_AddonDisplay
    Public Shared _DataTableSQLWiegeliste As Object = "SQLRead"
    Public Shared DS1 As New DataSet
    ''' <summary>
    ''' The table named "SQLRead" is added to DS1 when the shared fields initialize, which needs DS1
    ''' declared first.
    ''' </summary>
    Public Shared DT1 As DataTable = DS1.Tables.Add(_DataTableSQLWiegeliste)
    Public Shared SQLWiegelisteF1 As String = ""
    Public Shared SQLWiegelisteF2 As String = ""
    Public Shared SQLWiegelisteF3 As String = ""
    Public Shared ZenrizoSKUMode As Boolean = False
    Public Shared SKUTable As String = ""
    Public Shared SKUField1 As String = ""
    Public Shared SKUField2 As String = ""
    Public Shared ModeZenrizo14To13Mask As Boolean = False

#End Region

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        BT_Data.Text = Class1.t_Daten
        BT_PagePreview.Text = Class1.t_TabelleSeitenansicht
        BT_TablePrint.Text = Class1.t_TabelleDrucken

        If IO.File.Exists(gb_FileConfigName) = False Then
            Try
                ' The substring keeps the leading backslash, e.g. "\pc_waage_win.ini", so
                ' appending it to StartupPath gives a full path. A failed copy is ignored and no
                ' settings file is created.
                Dim filename As String = gb_FileConfigName.Substring(gb_FileConfigName.LastIndexOf("\"c))
                If BT_DebugMode.Checked Then
                    MessageBox.Show("Copy File for first start!", filename)
                End If
                IO.File.Copy(Application.StartupPath & filename, gb_FileConfigName)
            Catch ex As Exception

            End Try
        End If

        If SerialPort1.IsOpen Then
            SerialPort1.Close()
            LB_Status.Text = "COM Port Closed"
        End If

        LBVersion.Text = Class1.t_languageLabel & Class1.t_version
        BT_ServiceReset.Text = Class1.t_Reset_Voreinstellungen

        GroupPanel1.Text = Class1.t_AddOnData
        SuperTabItem3.Text = "Mode3: SQL Weight List"
        CheckBoxItem_SQLWiegelisteAktiv.Text = Class1.t_SQL_Wiegeliste
        Label3_ArtTextHilfe.Text = Class1.t_Bitte_Artikel_verwiegen

        If IO.File.Exists(gbFileName) Then

            ' This reloads rows that FormClosing saved with Save2XMLFile, and MoveLast selects the
            ' newest one.
            DataSet1.Tables("Table1").ReadXml(gbFileName)
            BindingSource1.MoveLast()
        End If

    End Sub
    Private Sub Form1_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Dim frmL As New Form2_License
        Dim lic As New ClassLicense20

        If lic.CheckLicenseFile = True Then
            DemoVersion = False
            PanelDemo.Visible = False
        Else
            DemoVersion = True
            PanelDemo.Visible = True
            frmL.ShowDialog()
        End If
        frmL.Dispose()

        LabelRead.Text = ReadCtr.ToString

        ' The configuration is loaded after the licence check sets DemoVersion and before the grid
        ' is sorted and the field texts are updated.
        Konfiguration_Laden()

        With DataGridViewX1
            .AutoResizeColumns()
            .Sort(.Columns("TimeStamp"), System.ComponentModel.ListSortDirection.Ascending)
        End With

        UpdateFieldText()

        Try
            ' Index 0 is the program path, so with no arguments this line throws and the empty
            ' Catch skips the automatic start; the Extras menu stays enabled in that case.
            Dim para1 As String = System.Environment.GetCommandLineArgs(1)
            ButtonItem_Extras.Enabled = False
            Select Case para1.ToUpper
                Case "START_RS232"
                    Dim Coms As String() = IO.Ports.SerialPort.GetPortNames
                    ' The ports are counted first so that the RS232 switch is never turned on when
                    ' the machine has no serial port.
                    If Coms.Length = 0 Then
                        MessageBox.Show(Class1.t_NoSerialPorts, para1, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Close only requests closing, so the method is left here: the switch
                        ' below would show a further message that keeps the program open.
                        Close()
                        Exit Sub
                    End If
                    SwitchButton1.Value = True
                Case "START_TCP"
                    SwitchButton2.Value = True
                Case Else
                    MessageBox.Show("Start Parameter1 falsch! Bitte lesen Sie Handbuch!", para1, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' This Close call does not leave the method, so the second argument is still
                    ' read.
                    Close()
            End Select

            ' A missing second argument throws after the mode switch has already been set, so that
            ' connection mode stays active. Only the first line of the file goes to
            ' GetSQLAnmeldung, and an empty file throws at data(0), which is caught silently.
            Dim para2 As String = System.Environment.GetCommandLineArgs(2)
            If System.IO.File.Exists(para2) Then
                Dim data() = System.IO.File.ReadAllLines(para2)
                Dim frm As New Form_SQL1
                frm.GetSQLAnmeldung(data(0))
            Else
                MessageBox.Show("Start Parameter2 falsch! Bitte lesen Sie Handbuch!", para2, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Close()
            End If

        Catch ex As Exception

        End Try

    End Sub


    Private Sub Form1_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        CloseConnection()
        ' When nothing was read (ReadCtr is 0), the previous XML file is left as it was.
        If ReadCtr > 0 Then Save2XMLFile(gbFileName)
    End Sub

End Class
