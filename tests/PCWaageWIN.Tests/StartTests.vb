Imports System.IO

''' <summary>
''' The jobs that make the program start and run: demo mode, the licence dialog and the input box.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartsInDemoModeWithoutALicence()
        ' TheProgram.Main starts the shared form only on its first call, so StartWindows holds the
        ' captions of the windows from that one start, and the demo notice is the first of them.
        Dim f As Form1 = TheProgram.Main()
        Assert.Contains("Starting Demo", TheProgram.StartWindows(0))
        Assert.True(Form1.DemoVersion)
        Assert.True(Ui.Run(Function() f.PanelDemo.Visible))
    End Sub

    <Fact>
    Public Sub AWrongProductIdIsRefusedAndDemoModeStays()
        Dim f As Form1 = TheProgram.Main()
        ' The first answer types an ID into the licence dialog and clicks Button4. The message box
        ' that follows gets the second answer, so seen(1) holds that box's caption and message.
        Dim seen = Ui.Answering(Sub() Call New Form2_License().ShowDialog(),
                                Sub(w)
                                    Dim licence = CType(w, Form2_License)
                                    licence.TextBoxX_License.Text = "1234-5678-9ABC-DEF012"
                                    licence.Button4.PerformClick()
                                End Sub,
                                Ui.Press(DialogResult.OK))
        Assert.Contains("License ERROR!", seen(1))
        ' A refused ID leaves no file at Form1.FileSerialNo.
        Assert.False(File.Exists(Form1.FileSerialNo))
        Assert.True(Form1.DemoVersion)
        Assert.True(Ui.Run(Function() f.PanelDemo.Visible))
    End Sub

    <Fact>
    Public Sub TheUserTypedInTheInputBoxSignsTheNextRows()
        Dim f As Form1 = TheProgram.Main()
        ' The name is set first, so the box can be checked to open with the current name already
        ' filled in.
        Form1.UserName = "user"
        Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "User"),
                     Sub(w)
                         Dim box = CType(w, Form_Input_Box)
                         Assert.Equal("user", box.TextBox1.Text)
                         box.TextBox1.Text = "Anna"
                         box.ButtonOK.PerformClick()
                     End Sub)
        Assert.Equal("Anna", Form1.UserName)
        ' Typing a new name and then pressing Cancel must leave the name from the earlier OK
        ' unchanged.
        Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "User"),
                     Sub(w)
                         CType(w, Form_Input_Box).TextBox1.Text = "Bert"
                         CType(w, Form_Input_Box).ButtonCancel.PerformClick()
                     End Sub)
        Assert.Equal("Anna", Form1.UserName)
    End Sub
End Class
