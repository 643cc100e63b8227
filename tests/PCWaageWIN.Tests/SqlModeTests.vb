Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports System.Linq
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The SQL Server stand-in (stubs/SqlServerStandIn) for the SQL tests: started once on a free
''' port with a fresh database file made from the program's schema, stopped after them.
''' </summary>
Public NotInheritable Class SqlStandIn
    Implements IDisposable
    Public ReadOnly ConnectionString As String
    Private ReadOnly Server As Process
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "pcwaage-sql-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Dim repo As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until File.Exists(Path.Combine(repo.FullName, "PCWaageWIN.slnx"))
            repo = repo.Parent
        Loop
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port As Integer = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        Directory.CreateDirectory(Folder)
        Dim args = {Path.Combine(repo.FullName, "stubs", "SqlServerStandIn", "bin", "Debug", "net10.0", "SqlServerStandIn.dll"), port.ToString(), "sa", "secret",
                    Path.Combine(Folder, "waage.db"), Path.Combine(repo.FullName, "src", "PCWaageWIN.sql")}
        Server = Process.Start(New ProcessStartInfo("dotnet", String.Join(" ", args.Select(Function(a) """" & a & """"))) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' It writes its one line to standard output once it listens.
        Server.StandardOutput.ReadLine()
        ConnectionString = "Data Source=127.0.0.1," & port & ";Initial Catalog=WAAGE;User ID=sa;Password=secret;"
    End Sub

    ''' <summary>Runs one statement on the stand-in, values as parameters @p0, @p1, ...; returns its rows.</summary>
    Public Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim table As New DataTable
        Using da As New SqlDataAdapter(sql, ConnectionString)
            For i = 0 To values.Length - 1
                da.SelectCommand.Parameters.AddWithValue("@p" & i, values(i))
            Next
            da.Fill(table)
        End Using
        Return table
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Kill()
        Server.WaitForExit()
        Directory.Delete(Folder, True)
    End Sub
End Class

''' <summary>
''' SQL mode end to end against the stand-in: the login, the start with a connection file, the
''' insert of each saved reading, the SQL weight list and Setup's SQL test.
''' </summary>
Public Class SqlModeTests
    Implements IClassFixture(Of SqlStandIn), IDisposable
    Private ReadOnly Sql As SqlStandIn
    Private ReadOnly f As Form1

    Public Sub New(ByVal server As SqlStandIn)
        Sql = server
        f = TheProgram.Main()
    End Sub

    ''' <summary>Other tests find SQL mode off, the first tab and the default settings again.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(Sub()
                   Form1.OpenMode = Form1.OpenNoDatabase
                   f.PanelEx_Sql.Visible = False
                   f.BT_DebugMode.Checked = False
                   Form1.DS1.Clear()
                   f.CheckBoxItem_SQLWiegelisteAktiv.Checked = False
                   f.SuperTabControl1.SelectedTabIndex = 0
                   Form1.SQLTable = "BDEData"
                   Form1.SQLFieldname_F5 = "xInfo"
                   Form1.ModeZenrizo14To13Mask = False
                   Form1.ZenrizoSKUMode = False
               End Sub)
    End Sub

    ''' <summary>SQL mode switched on by the program's own login, and the weight list on Mode3 with the template's columns.</summary>
    Private Sub SqlWeightList()
        Assert.True(Ui.Run(Function() New Form_SQL1().GetSQLAnmeldung(Sql.ConnectionString)))
        Ui.Run(Sub()
                   Form1.SQLWiegelisteF1 = "ItemNo"
                   Form1.SQLWiegelisteF2 = "SubItem"
                   Form1.SQLWiegelisteF3 = "ItemText"
                   Ui.ClickMenu(f.SuperTabControl1, "Mode3: SQL Weight List")
               End Sub)
    End Sub

    ''' <summary>The article text that the weight list shows (the label is private to Form1).</summary>
    Private Function ArtText() As String
        Return f.Controls.Find("LabelX_ArtText", True)(0).Text
    End Function

    ''' <summary>BT_SQLBarcode with the item number typed into its input box; returns the windows seen.</summary>
    Private Function LookUp(ByVal itemNo As String) As List(Of String)
        Return Ui.Answering(Sub() f.BT_SQLBarcode.PerformClick(),
                            Sub(w)
                                CType(w, Form_Input_Box).TextBox1.Text = itemNo
                                CType(w, Form_Input_Box).ButtonOK.PerformClick()
                            End Sub)
    End Function

    <Fact>
    Public Sub AGoodConnectionStringRunsSqlModeAfterAWrongPasswordIsRefused()
        Dim seen = Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Software", "Start SQL Mode: Connect"),
                                Sub(w)
                                    Dim login = CType(w, Form_SQL1)
                                    login.TextBoxConnection.Text = Sql.ConnectionString.Replace("secret", "wrong")
                                    login.ButtonConnect.PerformClick()
                                    Assert.Equal(Form1.OpenNoDatabase, Form1.OpenMode)
                                    login.TextBoxConnection.Text = Sql.ConnectionString
                                    login.ButtonConnect.PerformClick()
                                End Sub,
                                Ui.Press(DialogResult.OK))
        Assert.Contains("Login failed for user 'sa'.", seen(1))
        Assert.Equal(2, seen.Count)
        Assert.Equal(Form1.OpenSql, Form1.OpenMode)
        Assert.True(Ui.Run(Function() f.PanelEx_Sql.Visible))
        Assert.Equal("SQL Mode Running", Ui.Run(Function() f.RB_SqlConnection.Text))
        Assert.Equal(Sql.ConnectionString, File.ReadAllText(Form1.gbConnectionFileName))
    End Sub

    ''' <summary>
    ''' Form1_Shown reads the process's own arguments, which a test cannot give to the test host, and
    ''' starting the real exe would wait on the demo licence dialog; so this hands the file's first
    ''' line to GetSQLAnmeldung as Form1_Shown does.
    ''' </summary>
    <Fact>
    Public Sub AConnectionFileGivenAtStartLogsInWithoutTheDialog()
        Dim connectionFile As String = Path.Combine(TheProgram.Folder, "connection.txt")
        File.WriteAllLines(connectionFile, {Sql.ConnectionString, "not read"})
        Dim seen = Ui.Answering(Sub() Call New Form_SQL1().GetSQLAnmeldung(File.ReadAllLines(connectionFile)(0)))
        Assert.Empty(seen)
        Assert.Equal(Form1.OpenSql, Form1.OpenMode)
        Assert.True(Ui.Run(Function() f.PanelEx_Sql.Visible))
    End Sub

    <Fact>
    Public Sub ASavedReadingIsInsertedWithoutEmptyFieldNamesAndDebugModeShowsTheStatementFirst()
        Assert.True(Ui.Run(Function() New Form_SQL1().GetSQLAnmeldung(Sql.ConnectionString)))
        Ui.Run(Sub()
                   Form1.SQLFieldname_F5 = ""
                   f.BT_DebugMode.Checked = True
                   f.TextBoxX_F1.Text = "JOB-7"
                   f.TextBoxX_F5.Text = "not stored"
                   f.TBWeight1.Text = "12.5 kg"
               End Sub)
        Dim seen = Ui.Answering(Sub() f.ButtonX_Save.PerformClick(), Ui.Press(DialogResult.Yes))
        Assert.Contains("INSERT INTO BDEData (xDate,xType,xPersId,xJobId,xMachNo,xOrderNo,xToDo,xValue)", seen(0))
        Dim row As DataRow = Sql.Query("SELECT xDate, xType, xPersId, xInfo, xValue FROM BDEData WHERE xJobId = @p0", "JOB-7").Rows.Cast(Of DataRow).Single()
        Assert.InRange(CDate(row(0)), Now.AddMinutes(-1), Now.AddMinutes(1))
        Assert.Equal(New Object() {Form1._Typ, Form1.UserName, DBNull.Value, "12.5 kg"}, row.ItemArray.Skip(1))
    End Sub

    <Fact>
    Public Sub AnItemNumberFillsTheWeightListAndSavingConsumesItsRow()
        Sql.Query("INSERT INTO DATALOGHOST VALUES (@p0, @p1, @p2), (@p0, @p3, @p4)", "4711", "A", "Apple box", "B", "Apple crate")
        SqlWeightList()
        Assert.Empty(LookUp("4711").Skip(1))
        Assert.Equal({"4711", "A", "Apple box", "Apple crate"}, Ui.Run(Function() {f.TextBoxX_F1.Text, f.TextBoxX_F2.Text, ArtText(), CStr(f.DGV_SqlHost.Rows(1).Cells(2).Value)}))
        Assert.Empty(Ui.Answering(Sub() f.ButtonX_Save.PerformClick()))
        Assert.Equal({"1", "B", "Apple crate"}, Ui.Run(Function() {f.BindingSource_SQLWiegelist.Count.ToString(), f.TextBoxX_F2.Text, ArtText()}))
        Dim mapping = Ui.Answering(Sub() Ui.ClickMenu(f.BindingNavigatorEx2, "DT"))
        Assert.EndsWith("|ItemNo:ItemNo" & vbCrLf & "SubItem:SubItem" & vbCrLf & "ItemText:ItemText", mapping(0))
    End Sub

    <Fact>
    Public Sub ANumberWithoutARowIsReportedAndLeavesTheWeightListInactive()
        Sql.Query("INSERT INTO DATALOGHOST VALUES (@p0, @p1, @p2)", "555", "C", "Crate")
        SqlWeightList()
        LookUp("555")
        Assert.True(Ui.Run(Function() f.CheckBoxItem_SQLWiegelisteAktiv.Checked))
        Dim seen = LookUp("12345")
        Assert.Equal("Barcode/ItemNo|Record not found in SQL Weight List" & vbCrLf & "DATALOGHOST" & vbCrLf & "ItemNo = '12345'", seen(1))
        ' A save now must not try to consume a row of the empty list.
        Assert.False(Ui.Run(Function() f.CheckBoxItem_SQLWiegelisteAktiv.Checked))
        Assert.Equal("", Ui.Run(Function() f.TextBoxX_F1.Text))
    End Sub

    <Fact>
    Public Sub SetupTurnsOnThe14To13MaskAndTheSkuLookup()
        Sql.Query("CREATE TABLE SKU (Code NVARCHAR(50), SkuText NVARCHAR(50))")
        Sql.Query("INSERT INTO SKU VALUES (@p0, @p1)", "0023456789012", "SKU text")
        Sql.Query("INSERT INTO DATALOGHOST VALUES (@p0, @p1, @p2)", "0023456789012", "M", "Masked item")
        SqlWeightList()
        ' Setup saves its settings into the settings file and Form1 reloads them from there; the
        ' file is put back afterwards for the other tests.
        Dim before As String() = If(File.Exists(Form1.gb_FileConfigName), File.ReadAllLines(Form1.gb_FileConfigName), Nothing)
        Try
            Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Extras", "Setup..."),
                         Sub(w)
                             Dim setup = CType(w, Form3_Setup)
                             setup.CheckBoxX_Arvator14to13Mode.Checked = True
                             setup.CheckBoxX_ArvatorSKUMode.Checked = True
                             setup.TB_SKUTable.Text = "SKU"
                             setup.TB_SKUF1.Text = "Code"
                             setup.TB_SKUF2.Text = "SkuText"
                             setup.ButtonX3.PerformClick()
                         End Sub,
                         Ui.Press(DialogResult.Yes))
        Finally
            If before Is Nothing Then File.Delete(Form1.gb_FileConfigName) Else File.WriteAllLines(Form1.gb_FileConfigName, before)
        End Try
        LookUp("12345678901234")
        Assert.Equal({"0023456789012", "Masked item", "SKU text"}, Ui.Run(Function() {f.TextBoxX_F1.Text, ArtText(), f.TextBox_SKUText.Text}))
        Assert.True(Ui.Run(Function() f.TextBox_SKUText.Visible))
    End Sub

    <Fact>
    Public Sub SetupsSqlTestWritesATestRowAndShowsTheResult()
        Assert.True(Ui.Run(Function() New Form_SQL1().GetSQLAnmeldung(Sql.ConnectionString)))
        Dim seen = Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Extras", "Setup..."),
                                Sub(w)
                                    Dim setup = CType(w, Form3_Setup)
                                    Ui.ClickMenu(setup.TabControl2, "SQL")
                                    ' The designer hides the panel that holds the button.
                                    setup.Panel1.Visible = True
                                    setup.ButtonSqlTest.PerformClick()
                                    Form1.SQLTable = "NoTable"
                                    setup.ButtonSqlTest.PerformClick()
                                    setup.Close()
                                End Sub,
                                Ui.Press(DialogResult.OK), Ui.Press(DialogResult.OK))
        Assert.Equal("Test!|Test row written to BDEData", seen(1))
        Assert.Equal(1, Sql.Query("SELECT xDate FROM BDEData WHERE xJobId = @p0 AND xValue = @p1", "Test", "0").Rows.Count)
        Assert.Contains("no such table: NoTable", seen(2))
    End Sub
End Class
