Imports System.IO

''' <summary>
''' The program as a user starts it: Form1's default instance, shown once for all tests, in a
''' working folder of its own (data, licence and log files) and with its settings file there.
''' </summary>
Public NotInheritable Class TheProgram
    Public Shared ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "pcwaage-tests-" & Process.GetCurrentProcess().Id)
    Public Shared KeepOpen As Boolean = True
    Public Shared StartWindows As List(Of String)
    Private Shared Started As Boolean

    ''' <summary>Form1's default instance, shown and past its start (licence dialog answered).</summary>
    Public Shared Function Main() As Form1
        If Not Started Then
            Started = True
            Directory.CreateDirectory(Folder)
            Directory.SetCurrentDirectory(Folder)
            Form1.gb_FileConfigName = Path.Combine(Folder, "pc_waage_win.ini")
            Dim shown As Boolean = False
            StartWindows = Ui.Answering(Sub()
                                            Dim f As Form1 = PC_Waage_WIN.My.MyProject.Forms.Form1
                                            AddHandler f.FormClosing, Sub(s, e) e.Cancel = KeepOpen
                                            AddHandler f.Shown, Sub() shown = True
                                            f.Show()
                                            Do Until shown
                                                Application.DoEvents()
                                                Threading.Thread.Sleep(10)
                                            Loop
                                            ' The test host's own arguments disable Extras as a wrong start parameter would.
                                            f.ButtonItem_Extras.Enabled = True
                                        End Sub)
        End If
        Return Ui.Run(Function() PC_Waage_WIN.My.MyProject.Forms.Form1)
    End Function
End Class
