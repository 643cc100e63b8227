Imports System.Data
Imports System.Drawing.Printing
Imports System.IO
Imports System.Linq

''' <summary>
''' Data menu: the table saved as CSV/XLS and XML, saved on exit and loaded on the next start.
''' </summary>
Public Class SaveTests

    <Fact>
    Public Sub SaveXlsCsvWritesTheVisibleColumnsWithTabOrSemicolon()
        Dim f As Form1 = TheProgram.Main()
        Dim stamp As New Date(2026, 3, 4, 5, 6, 7)
        Dim row As DataRow = Ui.Run(Function() Reading(f, stamp, "csv-row"))
        Dim shown = Ui.Run(Function() ShowAllBut(f, "F5"))
        Try
            For Each delimiter In {New With {.Item = "Delimiter TAB", .Sign = vbTab}, New With {.Item = "Delimiter ;", .Sign = ";"}}
                Dim file As String = Path.Combine(TheProgram.Folder, Guid.NewGuid().ToString() & ".csv")
                Dim seen = Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Data", "Save XLS / CSV ...", delimiter.Item), Answers.SaveAs(file))
                Assert.Contains("Data saved as XLS / CSV file", seen(1))
                Dim lines As String() = IO.File.ReadAllLines(file)
                Assert.Equal(Ui.Run(Function() f.BindingSource1.Count), lines.Length)
                Assert.Contains(String.Join(delimiter.Sign, {stamp.ToString(), "TypX", "Ulla", "csv-row", "", "", "", "1 kg", "2 kg", "3 kg"}), lines)
            Next
            ' Cancelling the file dialog writes nothing and says nothing.
            Dim cancelled = Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Data", "Save XLS / CSV ...", "Delimiter ;"), Answers.Click("Cancel"))
            Assert.Single(cancelled)
        Finally
            Ui.Run(Sub()
                       ShowAsBefore(f, shown)
                       row.Delete()
                   End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub SaveXmlWritesTheTableAndExitSavesItForTheNextStart()
        Dim f As Form1 = TheProgram.Main()
        Dim row As DataRow = Ui.Run(Function() Reading(f, Now, "xml-row"))
        Try
            Dim file As String = Path.Combine(TheProgram.Folder, Guid.NewGuid().ToString() & ".xml")
            Dim seen = Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Data", "Save XML"), Answers.SaveAs(file))
            Assert.Contains("Data saved in: " & file, seen(1))
            Assert.Contains("xml-row", F1Values(file))

            ' Exit with a reading saves the table to DATA.xml; the next start reads it.
            Dim dataFile As String = Path.Combine(TheProgram.Folder, "DATA.xml")
            IO.File.Delete(dataFile)
            seen = Ui.Answering(Sub()
                                    Dim counter As Object = Ui.Field(f, "ReadCtr")
                                    Ui.SetField(f, "ReadCtr", 1)
                                    f.Close()
                                    Ui.SetField(f, "ReadCtr", counter)
                                End Sub)
            Assert.Contains("Data saved in: DATA.xml", seen(0))
            Assert.Contains("xml-row", F1Values(dataFile))
            Dim rows As Integer = Ui.Run(Function() f.BindingSource1.Count)
            Ui.Run(Sub()
                       Using nextStart As New Form1
                           Ui.CallPrivate(nextStart, "Form1_Load", nextStart, EventArgs.Empty)
                           Assert.Equal(rows, nextStart.BindingSource1.Count)
                       End Using
                   End Sub)
        Finally
            Ui.Run(Sub() row.Delete())
        End Try
    End Sub

    ''' <summary>A row of the table as a saved reading leaves it (F2 to F5 empty).</summary>
    Friend Shared Function Reading(ByVal f As Form1, ByVal stamp As Date, ByVal f1 As String) As DataRow
        Dim row As DataRow = f.DataSet1.Tables("Table1").NewRow()
        row("TimeStamp") = stamp
        row("TypID") = "TypX"
        row("User") = "Ulla"
        row("F1") = f1
        row("Rx1") = "1 kg"
        row("Rx2") = "2 kg"
        row("Rx3") = "3 kg"
        f.DataSet1.Tables("Table1").Rows.Add(row)
        Return row
    End Function

    ''' <summary>Shows every column of the table but the one named; returns what was shown before.</summary>
    Friend Shared Function ShowAllBut(ByVal f As Form1, ByVal hidden As String) As Dictionary(Of String, Boolean)
        Dim before = f.DataGridViewX1.Columns.Cast(Of DataGridViewColumn)().ToDictionary(Function(c) c.Name, Function(c) c.Visible)
        For Each column As DataGridViewColumn In f.DataGridViewX1.Columns
            column.Visible = column.Name <> hidden
        Next
        Return before
    End Function

    Friend Shared Sub ShowAsBefore(ByVal f As Form1, ByVal before As Dictionary(Of String, Boolean))
        For Each column In before
            f.DataGridViewX1.Columns(column.Key).Visible = column.Value
        Next
    End Sub

    Private Shared Function F1Values(ByVal file As String) As IEnumerable(Of String)
        Dim saved As New DataSet
        saved.ReadXml(file)
        Return saved.Tables("Table1").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("F1"))).ToList()
    End Function
End Class

''' <summary>
''' Data menu: the table's print preview and print. Mono previews only for a valid printer, so
''' these tests run with the printer stand-in (CUPS and its PDF printer).
''' </summary>
Public Class PrintTests
    Implements IClassFixture(Of ThePrinter)

    <Fact>
    Public Sub PrintPreviewShowsTheVisibleColumnsOverAsManyPagesAsNeeded()
        Dim f As Form1 = TheProgram.Main()
        Dim rows As List(Of DataRow) = Ui.Run(Function() Enumerable.Range(1, 60).Select(Function(i) SaveTests.Reading(f, Now, "print-" & i)).ToList())
        Dim shown = Ui.Run(Function() SaveTests.ShowAllBut(f, "F5"))
        Try
            Assert.True(Pages(f) > 1)
            Assert.Equal(Ui.Run(Function() f.BindingSource1.Count), CInt(Ui.Field(f, "nRowPos")))
            Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Data", "Table Print Preview"), Answers.Preview(f))
            Ui.Run(Sub()
                       Dim visible = f.DataGridViewX1.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible)
                       Assert.Equal(visible.Select(Function(c) c.Name & "=" & c.HeaderText).OrderBy(Function(n) n),
                                    f.dgv1.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.Name & "=" & c.HeaderText).OrderBy(Function(n) n))
                   End Sub)
            ' The next preview prints a column that is visible again.
            Ui.Run(Sub() f.DataGridViewX1.Columns("F5").Visible = True)
            Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Data", "Table Print Preview"), Answers.Preview(f))
            Assert.NotNull(Ui.Run(Function() f.dgv1.Columns("F5")))
        Finally
            Ui.Run(Sub()
                       SaveTests.ShowAsBefore(f, shown)
                       rows.ForEach(Sub(r) r.Delete())
                   End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub TablePrintAfterAPreviewPrintsOnThePrinter()
        Dim f As Form1 = TheProgram.Main()
        Dim row As DataRow = Ui.Run(Function() SaveTests.Reading(f, Now, "printed"))
        Dim since As Date = Now
        ' CUPS-PDF writes each job into ~/PDF, named by its job number (which a restarted scheduler may use again).
        Dim output As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim printed As Func(Of Boolean) = Function() Directory.Exists(output) AndAlso Directory.GetFiles(output).Any(Function(p) File.GetLastWriteTime(p) >= since)
        Try
            Assert.True(Pages(f) > 0)
            Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Data", "Table Print Preview"), Answers.Preview(f))
            Assert.False(printed())
            Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Data", "Table Print"), Answers.Click("OK"))
            Dim waited As Integer = 0
            Do Until printed() OrElse waited > 300
                Threading.Thread.Sleep(100)
                waited += 1
            Loop
            Assert.True(printed())
        Finally
            Ui.Run(Sub() row.Delete())
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the table as Table Print does (its print dialog cancelled) and prints it into a preview
    ''' controller: a fault in the page code fails here, not in the paint of Mono's preview dialog.
    ''' </summary>
    Private Shared Function Pages(ByVal f As Form1) As Integer
        Ui.Answering(Sub() Ui.ClickMenu(f.Bar2, "Data", "Table Print"), Answers.Click("Cancel"))
        Return Ui.Run(Function()
                          Dim preview As New PreviewPrintController
                          f.PrintDocument1.PrintController = preview
                          f.PrintDocument1.Print()
                          Return preview.GetPreviewPageInfo().Length
                      End Function)
    End Function
End Class

''' <summary>
''' Debian's CUPS with its PDF printer (the README's printer stand-in): the scheduler is started
''' for these tests when none runs, and stopped after them.
''' </summary>
Public Class ThePrinter
    Implements IDisposable
    Private ReadOnly Scheduler As Process

    Public Sub New()
        Dim f As Form1 = TheProgram.Main()
        If Not Run("lpstat", "-r").Contains("scheduler is running") Then
            Scheduler = Process.Start(New ProcessStartInfo("/usr/sbin/cupsd", "-f") With {.UseShellExecute = False})
            Dim waited As Integer = 0
            Do Until Run("lpstat", "-r").Contains("scheduler is running") OrElse waited > 100
                Threading.Thread.Sleep(100)
                waited += 1
            Loop
        End If
        Run("lpadmin", "-p PDF -v cups-pdf:/ -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd -E")
        ' A program started before the scheduler holds no valid printer: its document gets the
        ' settings it would have had, had the printer been there at the start.
        Ui.Run(Sub()
                   If f.PrintDocument1.PrinterSettings.IsValid Then Return
                   f.PrintDocument1.PrinterSettings = New PrinterSettings()
                   f.PrintDocument1.DefaultPageSettings = New PageSettings(f.PrintDocument1.PrinterSettings)
               End Sub)
    End Sub

    Private Shared Function Run(ByVal command As String, ByVal args As String) As String
        Using p As Process = Process.Start(New ProcessStartInfo(command, args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            Dim text As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return text
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Scheduler IsNot Nothing Then
            Scheduler.Kill()
            Scheduler.WaitForExit()
        End If
    End Sub
End Class

''' <summary>Answers to the windows that Mono's common dialogs and InputBox open, as a user gives them.</summary>
Public NotInheritable Class Answers

    ''' <summary>Types the file name into the file dialog's name box and presses Save.</summary>
    Public Shared Function SaveAs(ByVal file As String) As Action(Of Form)
        Return Sub(w)
                   Dim label As Label = w.Controls.OfType(Of Label)().First(Function(l) l.Text = "File name:")
                   w.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.Top = label.Top).Text = file
                   Click("Save")(w)
               End Sub
    End Function

    ''' <summary>Presses the window's button with this text.</summary>
    Public Shared Function Click(ByVal text As String) As Action(Of Form)
        Return Sub(w) Buttons(w).First(Function(b) b.Text = text).PerformClick()
    End Function

    ''' <summary>Types the text into the input box and presses OK.</summary>
    Public Shared Function Typing(ByVal text As String) As Action(Of Form)
        Return Sub(w)
                   w.Controls.OfType(Of TextBox)().Single().Text = text
                   Click("OK")(w)
               End Sub
    End Function

    ''' <summary>Lets the preview of the program's document render, then closes it.</summary>
    Public Shared Function Preview(ByVal f As Form1) As Action(Of Form)
        Return Sub(w)
                   Dim dialog = CType(w, PrintPreviewDialog)
                   Assert.Same(f.PrintDocument1, dialog.Document)
                   dialog.PrintPreviewControl.Refresh()
                   dialog.Close()
               End Sub
    End Function

    Private Shared Function Buttons(ByVal c As Control) As IEnumerable(Of Button)
        Return c.Controls.OfType(Of Button)().Concat(c.Controls.Cast(Of Control)().SelectMany(Function(child) Buttons(child)))
    End Function
End Class
