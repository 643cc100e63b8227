' Serves the main form's menu and switch commands: table export, printing and print preview of the
' weighing table, a TCP reader for scale data, user and setup dialogs, service actions on settings
' and the config file, and the device connection switches. Printing is the longest path. A print
' or preview button calls PreparePrintArtikel to build the hidden grid dgv1 from the visible
' columns of DataGridViewX1 and stores grid, header and user in DruckQuelleDGV, DruckHeader and
' DruckUserName. PrintDocument1 then raises BeginPrint once and PrintPage once per page. The form
' fields nRowPos, nPageNo and NewPage carry the position from one page to the next, and DrawFooter
' writes each page's footer.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Text
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.DotNetBar2
Imports PC_Waage_WIN.ModDruck.strucPrintStart
Imports DevComponents.DotNetBar2.Command
Imports Microsoft.VisualBasic.FileIO.FileSystem

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "TCP-Download"
    ''' <summary>
    ''' Connects to _HostIp:_HostPort and reads in a loop. It leaves when the scale closes the
    ''' connection or through an exception, such as a dropped connection, whose message is shown
    ''' only in debug mode; the connection is then closed. On each pass gbWeight1 is replaced by
    ''' the bytes received.
    ''' </summary>
    Private Sub TCPDownload()
        Dim tcpClient1 As New System.Net.Sockets.TcpClient()
        Try
            tcpClient1.Connect(_HostIp, _HostPort)
            networkStream = tcpClient1.GetStream()
            ' VB array bounds are inclusive, so the buffer holds ReceiveBufferSize + 1 bytes,
            ' while each Read fills at most ReceiveBufferSize of them.
            Dim bytes As Byte() = New Byte(tcpClient1.ReceiveBufferSize) {}
            While True
                ' Read returns 0 once the scale has closed the connection.
                Dim received As Integer = networkStream.Read(bytes, 0, tcpClient1.ReceiveBufferSize)
                If received = 0 Then Exit While
                ' gbWeight1 holds only the latest chunk, not a running total. Chunk boundaries
                ' follow the stream, so one chunk may hold part of a message or several messages.
                gbWeight1 = System.Text.Encoding.ASCII.GetString(bytes, 0, received)
                ' Zeroing the buffer leaves no bytes from a longer earlier read, although
                ' GetString already decodes only `received` bytes.
                Array.Clear(bytes, 0, tcpClient1.ReceiveBufferSize)
                ' Data that arrives during the pause waits in the socket buffer, so the next Read
                ' can return several messages at once.
                Threading.Thread.Sleep(_TcpThreadSleep)
            End While

        Catch ex As Exception
            If BT_DebugMode.Checked Then
                MessageBox.Show(ex.Message)
            End If
        Finally
            ' Runs on a normal end and after an exception alike, so the socket is released either
            ' way.
            tcpClient1.Close()
        End Try

    End Sub 'TCPDownload

#End Region


#Region "XLS-Export"
    Private Sub BT_XlsExportTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_XlsExportTab.Click
        Cursor = Cursors.WaitCursor
        ' The separator is the only difference between the two export buttons: tab here, semicolon
        ' below.
        Save2XLSFile(ControlChars.Tab)
        Cursor = Cursors.Default
    End Sub
    Private Sub BT_XlsExportSemik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_XlsExportSemik.Click
        Cursor = Cursors.WaitCursor
        Save2XLSFile(";"c)
        Cursor = Cursors.Default
    End Sub

#End Region
    Private Sub BT_XmlExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_XmlExport.Click
        'XML-Export 
        Save2XMLFile("")

    End Sub

    Private Sub BT_PagePreview_Click(sender As Object, e As EventArgs) Handles BT_PagePreview.Click
        ' Must run before the document settings below, because dgv1's columns decide what
        ' BeginPrint and PrintPage measure and draw.
        PreparePrintArtikel()
        ' Mono's preview keeps a status-dialog controller it finds on the document (and leaves its
        ' own there), so the preview starts from a plain controller.
        PrintDocument1.PrintController = New StandardPrintController
        ' BeginPrint and PrintPage read these three fields, so they have to be set before the
        ' preview renders the document.
        DruckQuelleDGV = dgv1
        DruckHeader = "PC_Waage_Win"
        DruckUserName = UserName

        PrintDocument1.DefaultPageSettings.Landscape = True
        With New PrintPreviewDialog()
            With .PrintPreviewControl
                ' A zoom of 1 shows the pages at 100 percent.
                .Zoom = 1
            End With
            .Document = PrintDocument1
            .WindowState = FormWindowState.Maximized
            .ShowDialog()
            ' The dialog is modal, so it is disposed only after the user closes it.
            .Dispose()
        End With

    End Sub


    Private Sub BT_TablePrint_Click(sender As Object, e As EventArgs) Handles BT_TablePrint.Click
        ' Gets the same dgv1 preparation as the preview, so the printout matches what the preview
        ' showed.
        PreparePrintArtikel()
        ' A preview may have left its controller on the document; printing goes to the printer again.
        PrintDocument1.PrintController = New PrintControllerWithStatusDialog(New StandardPrintController)
        DruckQuelleDGV = dgv1
        DruckHeader = "PC_Waage_Win"
        DruckUserName = UserName

        Dim MyPrintDialog As New PrintDialog()
        With MyPrintDialog
            .AllowSelection = True
            .AllowPrintToFile = False
            .AllowCurrentPage = False
            .AllowSelection = False
            .Document = PrintDocument1
            .UseEXDialog = True
        End With
        ' On cancel nothing is printed, and the document's settings stay as they were set above.
        If MyPrintDialog.ShowDialog <> DialogResult.OK Then Exit Sub
        Try
            ' Landscape is set after the dialog, so it applies even if the user changed the
            ' orientation there.
            PrintDocument1.DefaultPageSettings.Landscape = True
            PrintDocument1.Print()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub PreparePrintArtikel()
        ' Unbinding first and then binding to BindingSource1 again lets the grid rebuild its
        ' columns from the data. Columns that an earlier print removed therefore come back before
        ' visibility is applied again.
        dgv1.DataSource = Nothing
        With dgv1
            ' dgv1 is only a print source and is never shown. ReadOnly and the absence of a
            ' new-row line keep an empty input row out of the printout.
            .Visible = False
            .ReadOnly = True
            .DataSource = BindingSource1
            .AllowUserToAddRows = False
            .EndEdit()
        End With
        ' Every name must exist in both grids: Columns(name) yields Nothing for an unknown name,
        ' and the Visible check then throws. Bound columns not listed here stay in dgv1 and are
        ' printed.
        PreparePrintColumn("TimeStamp", DataGridViewX1, dgv1)

        PreparePrintColumn("TypID", DataGridViewX1, dgv1)
        PreparePrintColumn("User", DataGridViewX1, dgv1)
        PreparePrintColumn("F1", DataGridViewX1, dgv1)
        PreparePrintColumn("F2", DataGridViewX1, dgv1)
        PreparePrintColumn("F3", DataGridViewX1, dgv1)
        PreparePrintColumn("F4", DataGridViewX1, dgv1)
        PreparePrintColumn("F5", DataGridViewX1, dgv1)
        PreparePrintColumn("Rx1", DataGridViewX1, dgv1)
        PreparePrintColumn("Rx2", DataGridViewX1, dgv1)
        PreparePrintColumn("Rx3", DataGridViewX1, dgv1)

        dgv1.EndEdit()
    End Sub

    ''' <summary>
    ''' Copies the on-screen grid's choice onto the print grid. A visible column keeps its place and
    ''' takes the screen header text, and a hidden one is removed. A removed column is then neither
    ''' drawn nor counted in nTotalWidth.
    ''' </summary>
    Private Sub PreparePrintColumn(ByVal myColName As String, ByVal srcDGV As DataGridView, ByVal dstDGV As DataGridView)
        If srcDGV.Columns(myColName).Visible = True Then
            dstDGV.Columns(myColName).HeaderText = srcDGV.Columns(myColName).HeaderText
        Else
            dstDGV.Columns.Remove(myColName)
        End If
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' The Begin Print event is raised when the print document's Print method is called. 
        ' It can be used to give values to class-level variables. For this application, 
        ' it will be used to set the initial value of the StringFormat class variables 
        ' that can be used to draw text aligned within cells and to set the initial page 
        ' number.

        ' The alignment property of oStringFormat is set with the Near value of the StringAlignment.
        oStringFormat = New StringFormat
        ' Cell text starts at the left, is centred vertically and ends in an ellipsis when it is
        ' too long for the cell.
        oStringFormat.Alignment = StringAlignment.Near
        oStringFormat.LineAlignment = StringAlignment.Center
        oStringFormat.Trimming = StringTrimming.EllipsisCharacter

        ' This is to give the left alignment to the drawn values from the combobox control.
        oStringFormatComboBox = New StringFormat
        oStringFormatComboBox.LineAlignment = StringAlignment.Center
        ' NoWrap keeps combo box text on one line, so it cannot spill into the next row.
        oStringFormatComboBox.FormatFlags = StringFormatFlags.NoWrap
        oStringFormatComboBox.Trimming = StringTrimming.EllipsisCharacter

        ' One control of each kind is created per job and reused by every cell of that kind.
        ' PrintPage only resizes it and renders it to a bitmap.
        oButton = New Button
        oCheckbox = New CheckBox
        oComboBox = New ComboBox

        ' The sum of all print-column widths is the base for the proportional scaling in
        ' PrintPage.
        nTotalWidth = 0
        For Each Element As DataGridViewColumn In DruckQuelleDGV.Columns

            nTotalWidth += Element.Width
        Next
        ' Both preview and print raise BeginPrint, so every job restarts at row 0 and page 1. Page
        ' 1 also makes PrintPage rebuild its column layout.
        nPageNo = 1
        NewPage = True
        nRowPos = 0

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' The PrintPage event is raised for each page to be printed.
        Dim dRowCounter As Short
        Dim bmpImage As Bitmap
        Dim cCheckbox As Graphics
        Dim cCheckbox_Dest As Bitmap
        Dim sCellFormatDateCell As String
        Dim sCellFormatDateTxt As String
        Dim oBitmap As Bitmap

        ' Static lists keep the column layout between PrintPage calls. They are filled on page 1
        ' and read on every later page.
        Static xColStartPos As New Collections.ArrayList
        Static xColWidth As New Collections.ArrayList
        Static xColType As New Collections.ArrayList
        Static RowHeight As Short

        Dim yPos As Short

        yPos = CShort(e.MarginBounds.Top)
        Dim xPos As Short = CShort(e.MarginBounds.Left)

        ' The layout is computed once per job, on the first page, from that page's margins.
        If nPageNo = 1 Then
            xColStartPos.Clear()
            xColWidth.Clear()
            xColType.Clear()
            RowHeight = 0
            Dim ColWidth As Short
            For Each dgvColObj As DataGridViewColumn In DruckQuelleDGV.Columns
                ' Multiplying by nTotalWidth undoes the division, so colRatio is simply the column
                ' width. ColWidth is therefore width × margin width / total width, rounded down.
                ' Example: widths 100, 200 and 100 (total 400) with a margin width of 1000 give
                ' 250, 500 and 250.
                Dim colRatio As Double = (CDbl(dgvColObj.Width) / CDbl(nTotalWidth)) * nTotalWidth
                ColWidth = CShort(Math.Floor(colRatio * (CDbl(e.MarginBounds.Width) / CDbl(nTotalWidth))))

                ' Each column overwrites RowHeight, so every row uses the height of the last
                ' column's header text plus 11. The columns have no style of their own, so font and
                ' colour are the grid's DefaultCellStyle (a column's InheritedStyle has none in Mono).
                RowHeight = CShort(e.Graphics.MeasureString(dgvColObj.HeaderText, DruckQuelleDGV.DefaultCellStyle.Font, ColWidth).Height + 11)
                ' Start positions add up from the left margin, so each column begins where the
                ' previous one ended.
                xColStartPos.Add(xPos)
                xColWidth.Add(ColWidth)
                ' The column type picks the drawing branch for each cell further down.
                xColType.Add(dgvColObj.GetType)
                xPos = CShort(xPos + ColWidth)
            Next
        End If

        ' nRowPos is a form field, so after a page break the loop resumes at the first row not yet
        ' printed.
        While nRowPos < DruckQuelleDGV.Rows.Count

            Dim dgvRowObj As DataGridViewRow
            dgvRowObj = DruckQuelleDGV.Rows(nRowPos)

            ' A page ends when this row plus one more row height would pass the bottom margin.
            ' Example: Top 100, Height 700 and RowHeight 30 leave yPos 760 over, because 760 + 60
            ' = 820 > 800. nRowPos is not advanced, so the same row opens the next page.
            If CShort(yPos + 2 * RowHeight) > e.MarginBounds.Height + e.MarginBounds.Top Then
                DrawFooter(e, dRowCounter, False)
                NewPage = True
                nPageNo = CShort(nPageNo + 1)
                e.HasMorePages = True
                Return
            Else
                If NewPage Then

                    ' The title goes above the top margin, raised by its measured height plus 13,
                    ' so the header row can start exactly at the margin.
                    e.Graphics.DrawString(DruckHeader, New Font(DruckQuelleDGV.Font, FontStyle.Bold), Brushes.Black, CSng(e.MarginBounds.Left), CSng(e.MarginBounds.Top - e.Graphics.MeasureString(DruckHeader, New Font(DruckQuelleDGV.Font, FontStyle.Bold), e.MarginBounds.Width).Height - 13))
                    yPos = CShort(e.MarginBounds.Top)

                    For xColIndex As Short = 0 To DruckQuelleDGV.Columns.Count - 1
                        Dim DataGridColumn As DataGridViewColumn = DruckQuelleDGV.Columns(xColIndex)
                        ' The header row is a grey, framed band using the scaled start positions
                        ' and widths from the layout lists.
                        e.Graphics.FillRectangle(New SolidBrush(Drawing.Color.LightGray), New Rectangle(CInt(xColStartPos(xColIndex)), yPos, CInt(xColWidth(xColIndex)), RowHeight))
                        e.Graphics.DrawRectangle(Pens.Black, New Rectangle(CInt(xColStartPos(xColIndex)), yPos, CInt(xColWidth(xColIndex)), RowHeight))
                        e.Graphics.DrawString(DataGridColumn.HeaderText, DruckQuelleDGV.DefaultCellStyle.Font, New SolidBrush(DruckQuelleDGV.DefaultCellStyle.ForeColor), New RectangleF(CSng(xColStartPos(xColIndex)), CSng(yPos), CSng(xColWidth(xColIndex)), CSng(RowHeight)), oStringFormat)
                    Next 'For each DGV Column
                    NewPage = False
                End If 'NewPage

                ' Moves below the header row, or below the previous data row, before this row is
                ' drawn.
                yPos = CShort(yPos + RowHeight)

                Dim Counter As Short = 0
                ' Counter indexes the layout lists by cell position, so cell order must match the
                ' column order stored on page 1.
                For Each DGVcell As DataGridViewCell In dgvRowObj.Cells
                    If xColType(Counter) Is GetType(DataGridViewTextBoxColumn) OrElse xColType(Counter) Is GetType(DataGridViewLinkColumn) Then
                        'Cellformat ermitteln
                        sCellFormatDateTxt = DGVcell.InheritedStyle.Format.ToString
                        ' Wraps the cell's format in a composite format string. Example: format
                        ' "N2" gives "{0:N2}", so 3.5 prints as 3.50, or 3,50 in a culture that
                        ' uses a decimal comma.
                        sCellFormatDateCell = "{0:" & sCellFormatDateTxt & "}"
                        Dim sFmtRes As String = String.Format(sCellFormatDateCell, DGVcell.Value)
                        e.Graphics.DrawString(sFmtRes, DGVcell.InheritedStyle.Font, New SolidBrush(DGVcell.InheritedStyle.ForeColor), New RectangleF(CSng(xColStartPos(Counter)), CSng(yPos), CSng(xColWidth(Counter)), CSng(RowHeight)), oStringFormat)

                    ElseIf xColType(Counter) Is GetType(DataGridViewButtonColumn) Then
                        oButton.Text = DGVcell.Value.ToString
                        ' The shared button is sized to the cell, rendered to a bitmap and drawn
                        ' as an image, so the print shows a button's look with the cell value as
                        ' its text.
                        oButton.Size = New Size(CInt(xColWidth(Counter)), RowHeight)
                        oBitmap = New Bitmap(oButton.Width, oButton.Height)
                        oButton.DrawToBitmap(oBitmap, New Rectangle(0, 0, oBitmap.Width, oBitmap.Height))
                        e.Graphics.DrawImage(oBitmap, New Point(CInt(xColStartPos(Counter)), yPos))

                    ElseIf xColType(Counter) Is GetType(DataGridViewCheckBoxColumn) Then
                        Dim bChecked As Boolean = CBool(DGVcell.Value)
                        ' A 14×14 check box is centred on a white bitmap the size of the cell.
                        ' Example: a 100×30 cell puts it at offset (43, 8).
                        oCheckbox.Size = New Size(14, 14)
                        oCheckbox.Checked = bChecked
                        cCheckbox_Dest = New Bitmap(CInt(xColWidth(Counter)), RowHeight)
                        cCheckbox = Graphics.FromImage(cCheckbox_Dest)
                        cCheckbox.FillRectangle(Brushes.White, New Rectangle(0, 0, cCheckbox_Dest.Width, cCheckbox_Dest.Height))
                        oCheckbox.DrawToBitmap(cCheckbox_Dest, New Rectangle(CInt((cCheckbox_Dest.Width - oCheckbox.Width) / 2), CInt((cCheckbox_Dest.Height - oCheckbox.Height) / 2), oCheckbox.Width, oCheckbox.Height))

                        e.Graphics.DrawImage(cCheckbox_Dest, New Point(CInt(xColStartPos(Counter)), yPos))

                    ElseIf xColType(Counter) Is GetType(DataGridViewComboBoxColumn) Then
                        ' An empty combo box is drawn as the background, then the value is written
                        ' over it in a box 1 in from the left and 16 narrower than the cell.
                        oComboBox.Size = New Size(CInt(xColWidth(Counter)), RowHeight)
                        bmpImage = New Bitmap(oComboBox.Width, oComboBox.Height)
                        oComboBox.DrawToBitmap(bmpImage, New Rectangle(0, 0, bmpImage.Width, bmpImage.Height))
                        e.Graphics.DrawImage(bmpImage, New Point(CInt(xColStartPos(Counter)), yPos))
                        e.Graphics.DrawString(dgvRowObj.Cells(Counter).Value.ToString, DGVcell.InheritedStyle.Font, New SolidBrush(DGVcell.InheritedStyle.ForeColor), New RectangleF(CSng(xColStartPos(Counter) + 1), CSng(yPos), CSng(xColWidth(Counter) - 16), CSng(RowHeight)), oStringFormatComboBox)

                    ElseIf xColType(Counter) Is GetType(DataGridViewImageColumn) Then
                        Dim bCell As Rectangle = New Rectangle(CInt(xColStartPos(Counter)), yPos, CInt(xColWidth(Counter)), RowHeight)
                        ' The image is centred in the cell at its own pixel size and is not scaled
                        ' to fit the cell.
                        Dim bImageSize As Size = CType(DGVcell.Value, Image).Size
                        e.Graphics.DrawImage(DGVcell.Value, New Rectangle(CInt(xColStartPos(Counter) + CInt((bCell.Width - bImageSize.Width) / 2)), yPos + CInt((bCell.Height - bImageSize.Height) / 2), CType(DGVcell.Value, Image).Width, CType(DGVcell.Value, Image).Height))
                    End If
                    ' Every cell gets a black frame, whatever its type.
                    e.Graphics.DrawRectangle(Pens.Black, New Rectangle(CInt(xColStartPos(Counter)), yPos, CInt(xColWidth(Counter)), RowHeight))
                    Counter = CShort(Counter + 1)
                Next

                nRowPos = CShort(nRowPos + 1)
                ' dRowCounter is local, so it counts only this page's rows. DrawFooter uses it as
                ' the rows-per-page figure.
                dRowCounter = CShort(dRowCounter + 1)

            End If
        End While
        ' All rows are printed, so the last footer shows the page number without a total.
        DrawFooter(e, dRowCounter, True)
        e.HasMorePages = False

    End Sub
    Private Sub DrawFooter(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal RowsPerPage As Integer, ByVal LastPage As Boolean)
        Dim sPageInfo As String
        If Not LastPage Then
            ' The total is estimated from this page's row count. Example: 95 rows with 40 on page
            ' 1 give Ceiling(2.375) = 3, shown as "1 of 3".
            sPageInfo = nPageNo.ToString & " of " & (Math.Ceiling(CDbl(DruckQuelleDGV.Rows.Count) / CDbl(RowsPerPage))).ToString
        Else
            sPageInfo = nPageNo.ToString
        End If

        ' The user name is right-aligned and the print date and time left-aligned, both 25 units
        ' below the bottom margin. The page info sits centred 40 units below it.
        e.Graphics.DrawString(DruckUserName, DruckQuelleDGV.Font, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width - e.Graphics.MeasureString(DruckUserName, DruckQuelleDGV.Font, e.MarginBounds.Width).Width)), CSng(e.MarginBounds.Top + e.MarginBounds.Height + 25))
        e.Graphics.DrawString(Now.ToLongDateString & " " & Now.ToShortTimeString, DruckQuelleDGV.Font, Brushes.Black, CSng(e.MarginBounds.Left), CSng(e.MarginBounds.Top + e.MarginBounds.Height + 25))
        e.Graphics.DrawString(sPageInfo, DruckQuelleDGV.Font, Brushes.Black, CSng(e.MarginBounds.Left + (e.MarginBounds.Width - e.Graphics.MeasureString(sPageInfo, DruckQuelleDGV.Font, e.MarginBounds.Width).Width) / 2), CSng(e.MarginBounds.Top + e.MarginBounds.Height + 40))
    End Sub


    Private Sub BT_StartSql_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_StartSql.Click
        Dim frm As New Form_SQL1
        ' The SQL window takes the button's caption as its title and opens modally.
        frm.Text = BT_StartSql.Text
        frm.ShowDialog()
    End Sub

    Private Sub BT_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Exit.Click
        Close()
    End Sub

    Private Sub BT_User_Click(sender As Object, e As EventArgs) Handles BT_User.Click
        Dim myResult_User As String
        Dim fpInputBox As New Form_Input_Box
        ' The dialog starts with the current name. The name changes only when the dialog ends with
        ' OK, so a cancel keeps the old one.
        fpInputBox.TextBox1.Text = UserName
        myResult_User = fpInputBox.start("User:")
        If fpInputBox.DialogResult = Windows.Forms.DialogResult.OK Then
            UserName = myResult_User
        End If
    End Sub
    Private Sub ButtonItem_AddonDisplay_Click(sender As Object, e As EventArgs) Handles ButtonItem_AddonDisplay.Click
        ' The setting picks which of the Rx1 to Rx3 headers becomes the window title. Any other
        ' value leaves the title unchanged.
        Select Case My.Settings.AddonDisplayView

            Case 1
                frm_View.Text = DataGridViewX1.Columns("Rx1").HeaderText
            Case 2
                frm_View.Text = DataGridViewX1.Columns("Rx2").HeaderText
            Case 3
                frm_View.Text = DataGridViewX1.Columns("Rx3").HeaderText
        End Select

        ' If Show throws, the exception is swallowed and the menu item stays unchecked.
        Try
            frm_View.Show()
            ButtonItem_AddonDisplay.Checked = True

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ButtonItem1_Click(sender As Object, e As EventArgs) Handles ButtonItem1.Click
        Dim intScreenWidth As Integer
        Dim intScreenHeight As Integer
        Dim intMaxScreenWidth As Integer
        Dim intMaxScreenHeight As Integer
        ' Bounds is the whole primary screen, and WorkingArea is that screen minus the space taken
        ' by docked bars such as the taskbar.
        With Screen.PrimaryScreen.Bounds
            intScreenWidth = .Width
            intScreenHeight = .Height
        End With
        With Screen.PrimaryScreen.WorkingArea
            intMaxScreenWidth = .Width
            intMaxScreenHeight = .Height
        End With

        MsgBox("Resolution: " & intScreenWidth & " x " & intScreenHeight & vbNewLine & _
               "Working Area: " & intMaxScreenWidth & " x " & intMaxScreenHeight)

    End Sub

    Private Sub ButtonItem3_Click(sender As Object, e As EventArgs) Handles ButtonItem3.Click

    End Sub

    Private Sub BT_Setup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_Setup.Click
        ' The device connection is closed before setup runs. The configuration and field labels
        ' are reloaded only after the modal dialog closes, so its changes take effect.
        CloseConnection() 'device-connection Closen
        Dim Form3 As New Form3_Setup
        Form3.ShowDialog()
        Konfiguration_Laden()
        UpdateFieldText()
    End Sub

    Private Sub BT_ServiceReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_ServiceReset.Click
        ' The reset goes ahead only if the typed text matches the current UserName exactly.
        ' Otherwise the user gets the warning.
        Dim myResult_User As String = InputBox("User:", BT_ServiceReset.Text)
        If myResult_User <> UserName Then
            MessageBox.Show(Class1.t_Loeschen_Verweigert, "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            ' My.Settings.Reset puts every application setting back to its default value.
            My.Settings.Reset()
        End If
    End Sub

    Private Sub BT_ServiceDelIni_Click(sender As Object, e As EventArgs) Handles BT_ServiceDelIni.Click
        Dim myResult_User As String = InputBox("User:", BT_ServiceDelIni.Text)
        ' The same user-name check as the settings reset guards deleting the config file.
        If myResult_User <> UserName Then
            MessageBox.Show(Class1.t_Loeschen_Verweigert, "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            System.IO.File.Delete(gb_FileConfigName)
        End If

    End Sub

    Private Sub BT_ServiceOpenIni_Click(sender As Object, e As EventArgs) Handles BT_ServiceOpenIni.Click
        'Pfad (Datei)-> Directory_Name
        If System.IO.Directory.Exists(Application.UserAppDataPath) Then
            System.Diagnostics.Process.Start("explorer.exe", Application.UserAppDataPath)
        End If
    End Sub

    Private Sub BT_Info_Click(sender As Object, e As EventArgs) Handles BT_Info.Click
        Dim frm As New FormAbout
        frm.ShowDialog()
    End Sub

    Private Sub SwitchButton1_ValueChanged(sender As Object, e As EventArgs) Handles SwitchButton1.ValueChanged

        Select Case True
            ' An empty COM setting forces the switch back off and reports that no connection is
            ' configured. Otherwise the switch position opens or closes the connection.
            Case String.IsNullOrEmpty(_DeviceConnectionCOM)
                SwitchButton1.Value = False
                MessageBox.Show(Class1.t_VerbindungNichtKonfiguriert, SwitchButton1.OffText, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case Else
                Select Case SwitchButton1.Value
                    Case False
                        CloseConnection()
                    Case True
                        Do_StartConnection(_DeviceConnectionCOM)
                End Select
        End Select
    End Sub

    Private Sub SwitchButton2_ValueChanged(sender As Object, e As EventArgs) Handles SwitchButton2.ValueChanged
        Select Case True
            ' Same logic as SwitchButton1 for the TCP setting. Turning either switch off calls
            ' CloseConnection.
            Case String.IsNullOrEmpty(_DeviceConnectionTCP)
                SwitchButton2.Value = False
                MessageBox.Show(Class1.t_VerbindungNichtKonfiguriert, SwitchButton2.OffText, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Case Else
                Select Case SwitchButton2.Value
                    Case False
                        CloseConnection()
                    Case True
                        Do_StartConnection(_DeviceConnectionTCP)
                End Select
        End Select
    End Sub

End Class
