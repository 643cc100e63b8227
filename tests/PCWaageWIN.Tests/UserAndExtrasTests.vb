Imports System.Data
Imports System.IO
Imports System.Linq

''' <summary>
''' The user who signs the rows, the service entries that only the current user may run, debug
''' mode, the screen resolution and the Info window.
''' </summary>
Public Class UserAndExtrasTests

    <Fact>
    Public Sub TheUserTypedSignsTheRowTheSaveButtonAdds()
        Dim f As Form1 = TheProgram.Main()
        ' UserName is static and the one form is shared by all tests, so the Finally puts the old
        ' name back.
        Dim before As String = Form1.UserName
        Try
            Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "User"),
                         Sub(w)
                             CType(w, Form_Input_Box).TextBox1.Text = "Carla"
                             CType(w, Form_Input_Box).ButtonOK.PerformClick()
                         End Sub)
            ' The save runs inside Answering, so any message box it opens is closed instead of
            ' blocking the UI thread.
            Ui.Answering(Sub()
                             f.TBWeight1.Text = "4.5 kg"
                             f.ButtonX_Save.PerformClick()
                         End Sub)
            Ui.Run(Sub()
                       ' The row added last to Table1 is the one just saved. Single finds the grid
                       ' row bound to it and fails if no row, or more than one, shows it.
                       Dim saved As DataRow = f.DataSet1.Tables("Table1").Rows.Cast(Of DataRow)().Last()
                       Dim shown As DataGridViewRow = f.DataGridViewX1.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CType(r.DataBoundItem, DataRowView).Row Is saved)
                       Assert.Equal("Carla", shown.Cells("User").Value)
                       ' Equal counts show that the grid lists exactly the rows the binding source
                       ' holds.
                       Assert.Equal(f.BindingSource1.Count, f.DataGridViewX1.Rows.Count)
                   End Sub)
        Finally
            Form1.UserName = before
        End Try
    End Sub

    <Fact>
    Public Sub ResetAndDeleteIniRefuseAnotherUserAndOtherwiseDoTheirJob()
        Dim f As Form1 = TheProgram.Main()
        Dim before As String = Form1.UserName
        ' The ini text and every setting are captured first, because the delete step removes the
        ' file and the reset step changes settings. The Finally writes both back.
        Dim ini As String = If(File.Exists(Form1.gb_FileConfigName), File.ReadAllText(Form1.gb_FileConfigName), "")
        Dim settings = Ui.Run(Function() PC_Waage_WIN.My.Settings.Properties.Cast(Of Configuration.SettingsProperty)().ToDictionary(Function(p) p.Name, Function(p) PC_Waage_WIN.My.Settings(p.Name)))
        Form1.UserName = "Dora"
        Try
            ' Writing the captured text makes sure the file exists for the delete step. If there
            ' was none, the file is empty.
            File.WriteAllText(Form1.gb_FileConfigName, ini)
            Ui.Run(Sub() PC_Waage_WIN.My.Settings.AddonDisplayView = 3)
            ' Each service entry first opens a window captioned with its name, which is seen(0). A
            ' name other than the current user brings a Wrong User box, and AddonDisplayView stays
            ' 3.
            Dim seen = Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Extras", "Service", "Reset Preconfiguration"), Answers.Typing("Eve"))
            Assert.Equal("Reset Preconfiguration", seen(0))
            Assert.Contains("Wrong User", seen(1))
            Assert.Equal(3, Ui.Run(Function() PC_Waage_WIN.My.Settings.AddonDisplayView))
            Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Extras", "Service", "Reset Preconfiguration"), Answers.Typing("Dora"))
            ' With the current user's name the reset runs, and AddonDisplayView goes from 3 back
            ' to 1.
            Assert.Equal(1, Ui.Run(Function() PC_Waage_WIN.My.Settings.AddonDisplayView))

            seen = Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Extras", "Service", "Delete INI File"), Answers.Typing("Eve"))
            Assert.Contains("Wrong User", seen(1))
            Assert.True(File.Exists(Form1.gb_FileConfigName))
            seen = Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Extras", "Service", "Delete INI File"), Answers.Typing("Dora"))
            ' With the right user, only the name prompt opens and no message box follows.
            Assert.Single(seen)
            Assert.False(File.Exists(Form1.gb_FileConfigName))
        Finally
            Form1.UserName = before
            File.WriteAllText(Form1.gb_FileConfigName, ini)
            ' Settings are written back on the UI thread, the same thread they were read on.
            Ui.Run(Sub()
                       For Each setting In settings
                           PC_Waage_WIN.My.Settings(setting.Key) = setting.Value
                       Next
                   End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub DebugModeIsSwitchedOnAndOffFromTheMenu()
        Dim f As Form1 = TheProgram.Main()
        ' Each click flips the checked state, so two clicks leave debug mode off as the test found
        ' it.
        Ui.Run(Sub() Ui.ClickMenu(f.Bar2, "Extras", "Start/Stop Debug Mode"))
        Assert.True(Ui.Run(Function() f.BT_DebugMode.Checked))
        Ui.Run(Sub() Ui.ClickMenu(f.Bar2, "Extras", "Start/Stop Debug Mode"))
        Assert.False(Ui.Run(Function() f.BT_DebugMode.Checked))
    End Sub

    <Fact>
    Public Sub ScreenResolutionShowsTheScreenSize()
        Dim f As Form1 = TheProgram.Main()
        ' With no answer given, Answering closes the message box itself, but first records its
        ' caption and text in seen(0).
        Dim seen = Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Extras", "Sreen Resolution"))
        Dim screen As Drawing.Rectangle = Ui.Run(Function() Windows.Forms.Screen.PrimaryScreen.Bounds)
        Assert.Contains("Resolution: " & screen.Width & " x " & screen.Height, seen(0))
    End Sub

    <Fact>
    Public Sub InfoShowsTheVersionAndNoProductIdInDemoMode()
        Dim f As Form1 = TheProgram.Main()
        Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "?", "Info"),
                     Sub(w)
                         Dim about = CType(w, FormAbout)
                         Assert.Equal("EN " & Class1.t_version, about.TBVersion.Text)
                         ' In demo mode all four boxes stay empty. ESC then closes the dialog so
                         ' that Answering can return.
                         Assert.All({about.TBS1, about.TBS2, about.TBS3, about.TBS4}, Sub(box) Assert.Equal("", box.Text))
                         about.ButtonX_ESC.PerformClick()
                     End Sub)
    End Sub
End Class
