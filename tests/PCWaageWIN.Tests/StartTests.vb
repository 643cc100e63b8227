Imports System.IO

''' <summary>
''' The jobs that make the program start and run: demo mode, the input box, the add-on display,
''' the SQL login and the settings file.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartsInDemoModeWithoutALicence()
        Dim f As Form1 = TheProgram.Main()
        Assert.Contains("Starting Demo", TheProgram.StartWindows(0))
        Assert.True(Form1.DemoVersion)
        Assert.True(Ui.Run(Function() f.PanelDemo.Visible))
    End Sub

    <Fact>
    Public Sub AWrongProductIdIsRefusedAndDemoModeStays()
        Dim f As Form1 = TheProgram.Main()
        Dim seen = Ui.Answering(Sub() Call New Form2_License().ShowDialog(),
                                Sub(w)
                                    Dim licence = CType(w, Form2_License)
                                    licence.TextBoxX_License.Text = "1234-5678-9ABC-DEF012"
                                    licence.Button4.PerformClick()
                                End Sub,
                                Ui.Press(DialogResult.OK))
        Assert.Contains("License ERROR!", seen(1))
        Assert.False(File.Exists(Form1.FileSerialNo))
        Assert.True(Form1.DemoVersion)
        Assert.True(Ui.Run(Function() f.PanelDemo.Visible))
    End Sub

    <Fact>
    Public Sub TheUserTypedInTheInputBoxSignsTheNextRows()
        Dim f As Form1 = TheProgram.Main()
        Form1.UserName = "user"
        Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "User"),
                     Sub(w)
                         Dim box = CType(w, Form_Input_Box)
                         Assert.Equal("user", box.TextBox1.Text)
                         box.TextBox1.Text = "Anna"
                         box.ButtonOK.PerformClick()
                     End Sub)
        Assert.Equal("Anna", Form1.UserName)
        Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "User"),
                     Sub(w)
                         CType(w, Form_Input_Box).TextBox1.Text = "Bert"
                         CType(w, Form_Input_Box).ButtonCancel.PerformClick()
                     End Sub)
        Assert.Equal("Anna", Form1.UserName)
    End Sub

    <Fact>
    Public Sub TheAddonDisplayShowsTheSavedValue()
        Dim f As Form1 = TheProgram.Main()
        Ui.Run(Sub()
                   PC_Waage_WIN.My.Settings.AddonDisplayView = 1
                   Ui.ClickMenu(f.Bar2, "Addon Display")
                   f.TBWeight1.Text = "12.5 kg"
                   f.ButtonX_Save.PerformClick()
               End Sub)
        Assert.True(Ui.Run(Function() Form1.frm_View.Visible))
        Assert.Equal("Rx1", Ui.Run(Function() Form1.frm_View.Text))
        Assert.Equal("12.5 kg", Ui.Run(Function() Form1.frm_View.TextBoxX1.Text))
    End Sub

    <Fact>
    Public Sub ARefusedSqlLoginShowsTheErrorAndLeavesSqlModeOff()
        Dim f As Form1 = TheProgram.Main()
        Dim seen = Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Software", "Start SQL Mode: Connect"),
                                Sub(w)
                                    Dim login = CType(w, Form_SQL1)
                                    login.TextBoxConnection.Text = "Data Source=127.0.0.1,1;User ID=u;Password=p;Connect Timeout=3"
                                    login.ButtonConnect.PerformClick()
                                    Assert.True(login.Visible)
                                    login.ButtonCancel.PerformClick()
                                End Sub,
                                Ui.Press(DialogResult.OK))
        Assert.Contains("SQL Login", seen(1))
        Assert.Equal(Form1.OpenNoDatabase, Form1.OpenMode)
        Assert.False(Ui.Run(Function() f.PanelEx_Sql.Visible))
    End Sub

    <Fact>
    Public Sub SetupSavesTheSettingsFileThatTheNextStartReads()
        Dim f As Form1 = TheProgram.Main()
        File.Delete(Form1.gb_FileConfigName)
        Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Extras", "Setup..."),
                     Sub(w)
                         Dim setup = CType(w, Form3_Setup)
                         For Each row As DataGridViewRow In setup.dgvKonfig.Rows
                             If CStr(row.Cells("col_FieldName").Value) = "F1" Then row.Cells("col_FieldText").Value = "Article"
                         Next
                         setup.ButtonX3.PerformClick()
                     End Sub)
        Assert.Contains("Table_ColName:F1 = Article", File.ReadAllLines(Form1.gb_FileConfigName))
        Ui.Run(Sub()
                   f.DataGridViewX1.Columns("F1").HeaderText = "F1"
                   Ui.CallPrivate(f, "Konfiguration_Laden")
               End Sub)
        Assert.Equal("Article", Ui.Run(Function() f.DataGridViewX1.Columns("F1").HeaderText))
    End Sub
End Class
