Imports System.Data.SqlClient

''' <summary>
''' SQL login. The dialog offers the last connection string kept in Form1.gbConnectionFileName;
''' GetSQLAnmeldung also serves the start with a connection file (Form1_Shown).
''' </summary>
Public Class Form_SQL1

    Private Sub Form_SQL1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If IO.File.Exists(Form1.gbConnectionFileName) Then
            TextBoxConnection.Text = IO.File.ReadAllText(Form1.gbConnectionFileName).Trim
        End If
    End Sub

    Private Sub ButtonConnect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonConnect.Click
        If GetSQLAnmeldung(TextBoxConnection.Text) Then
            IO.File.WriteAllText(Form1.gbConnectionFileName, TextBoxConnection.Text)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Opens one connection with the given string. On success Form1 switches to SQL mode; on
    ''' failure the error is shown and the mode stays as it was.
    ''' </summary>
    Public Function GetSQLAnmeldung(ByVal myConnectionString As String) As Boolean
        Try
            Using conn As New SqlConnection(myConnectionString)
                conn.Open()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message, "SQL Login", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        Form1.SQLConnectionstringNeu = myConnectionString
        Form1.OpenMode = Form1.OpenSql
        Form1.PanelEx_Sql.Visible = True
        Return True
    End Function
End Class
