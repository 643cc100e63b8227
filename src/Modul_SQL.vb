' Writes one row per call into the SQL Server table named by Form1, using Form1's connection
' string and column names. InsertSqLValue_wPublic reads its values from the module's public
' fields, which callers set beforehand, and includes only the columns whose configured name is
' non-empty. InsertSQLValue takes its values as arguments and always names the date, user, F1–F3
' and Rx1 columns. Both open and dispose their own connection, stamp the row with the local time
' of the call, and report any error as a message box plus a False result. The module compiles only
' when TargetDB is "SQL".
#If TargetDB = "SQL" Then

Imports System.Data.SqlClient
Module Modul_SQL

    ''' <summary>
    ''' These fields keep their last value between calls. A caller that sets only some of them
    ''' writes the others from earlier calls.
    ''' </summary>
    Public SQL_User As String
    Public SQL_TypID As String
    Public SQL_F1 As String
    Public SQL_F2 As String
    Public SQL_F3 As String
    Public SQL_F4 As String
    Public SQL_F5 As String
    Public SQL_Rx1 As String
    Public SQL_Rx2 As String
    Public SQL_Rx3 As String


    ''' <summary>
    ''' Trägt Daten in die SQL Datenbank ein
    ''' </summary>
    Function InsertSqLValue_wPublic() As Boolean
        Dim myDate As DateTime = Now()

        Using conn As New SqlConnection(Form1.SQLConnectionstringNeu)
            Try

                conn.Open()

                ' Names and placeholders are built in step, so the nth column matches the nth
                ' placeholder. For example, with only the date and F1 names configured the result
                ' is " (DateCol,F1Col)" and "VALUES (@xDate,@xF1)".
                Dim strFieldNames As String = " ("
                Dim strFieldValues As String = "VALUES ("
                If Not String.IsNullOrEmpty(Form1.SQLFieldName_Date) Then
                    strFieldNames &= Form1.SQLFieldName_Date & ","
                    strFieldValues &= "@xDate,"
                End If

                If Not String.IsNullOrEmpty(Form1.SQLFieldName_Typ) Then
                    strFieldNames &= Form1.SQLFieldName_Typ & ","
                    strFieldValues &= "@xTyp,"
                End If

                If Not String.IsNullOrEmpty(Form1.SQLFieldname_User) Then
                    strFieldNames &= Form1.SQLFieldname_User & ","
                    strFieldValues &= "@xUser,"
                End If

                If Not String.IsNullOrEmpty(Form1.SQLFieldname_F1) Then
                    strFieldNames &= Form1.SQLFieldname_F1 & ","
                    strFieldValues &= "@xF1,"
                End If

                If Not String.IsNullOrEmpty(Form1.SQLFieldname_F2) Then
                    strFieldNames &= Form1.SQLFieldname_F2 & ","
                    strFieldValues &= "@xF2,"
                End If

                If Not String.IsNullOrEmpty(Form1.SQLFieldname_F3) Then
                    strFieldNames &= Form1.SQLFieldname_F3 & ","
                    strFieldValues &= "@xF3,"
                End If

                If Not String.IsNullOrEmpty(Form1.SQLFieldname_F4) Then
                    strFieldNames &= Form1.SQLFieldname_F4 & ","
                    strFieldValues &= "@xF4,"
                End If

                If Not String.IsNullOrEmpty(Form1.SQLFieldname_F5) Then
                    strFieldNames &= Form1.SQLFieldname_F5 & ","
                    strFieldValues &= "@xF5,"
                End If

                If Not String.IsNullOrEmpty(Form1.SQLFieldname_Rx1) Then
                    strFieldNames &= Form1.SQLFieldname_Rx1 & ","
                    strFieldValues &= "@xRx1,"
                End If


                If Not String.IsNullOrEmpty(Form1.SQLFieldname_Rx2) Then
                    strFieldNames &= Form1.SQLFieldname_Rx2 & ","
                    strFieldValues &= "@xRx2,"
                End If

                If Not String.IsNullOrEmpty(Form1.SQLFieldname_Rx3) Then
                    strFieldNames &= Form1.SQLFieldname_Rx3 & ","
                    strFieldValues &= "@xRx3,"
                End If

                ' This strips the comma left after the last appended item. If no column name is
                ' configured, both lists end up empty, and that statement fails into the Catch
                ' below.
                strFieldNames = strFieldNames.TrimEnd(","c)
                strFieldNames &= ")"

                strFieldValues = strFieldValues.TrimEnd(","c)
                strFieldValues &= ")"

                ' The table and column names are joined into the text as given; only the values
                ' travel as parameters.
                Dim strSQL As String = "INSERT INTO " & Form1.SQLTable & strFieldNames & strFieldValues


                ' The prompt shows the statement with its placeholders, not the values. Answering
                ' No returns False without inserting and without an error message.
                If Form1.BT_DebugMode.Checked Then
                    Dim mMsg = MessageBox.Show(strSQL, "Write2SQL:", MessageBoxButtons.YesNo)
                    If mMsg = DialogResult.No Then
                        Return False
                    End If
                End If

                Dim sqlcmd As New SqlCommand(strSQL, conn)

                ' All eleven parameters are always added, even for columns that were left out. A
                ' Nothing value counts as not supplied, so any variable never set makes the insert
                ' fail, even one whose column was left out.
                sqlcmd.Parameters.AddWithValue("@xDate", myDate)
                ' AddWithValue infers each parameter's database type from its .NET value, so
                ' strings go as nvarchar and myDate as a datetime.
                sqlcmd.Parameters.AddWithValue("@xTyp", SQL_TypID)
                sqlcmd.Parameters.AddWithValue("@xUser", SQL_User)
                sqlcmd.Parameters.AddWithValue("@xF1", SQL_F1)
                sqlcmd.Parameters.AddWithValue("@xF2", SQL_F2)
                sqlcmd.Parameters.AddWithValue("@xF3", SQL_F3)
                sqlcmd.Parameters.AddWithValue("@xF4", SQL_F4)
                sqlcmd.Parameters.AddWithValue("@xF5", SQL_F5)
                sqlcmd.Parameters.AddWithValue("@xRx1", SQL_Rx1)
                sqlcmd.Parameters.AddWithValue("@xRx2", SQL_Rx2)
                sqlcmd.Parameters.AddWithValue("@xRx3", SQL_Rx3)

                ' The affected-row count is ignored; reaching the next line means the server
                ' accepted the insert.
                sqlcmd.ExecuteNonQuery()

                Return True

            Catch ex As Exception
                ' This catches any failure, including conn.Open. On every path, the early debug
                ' return included, the Using block closes the connection.
                MsgBox(ex.Message)
                Return False
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Trägt Daten in die SQL Datenbank ein
    ''' </summary>
    Function InsertSQLValue(ByVal myUser As String, ByVal myF1 As String, ByVal myF2 As String, ByVal myF3 As String, myRx1 As String) As Boolean
        Dim myDate As DateTime = Now()

        Using conn As New SqlConnection(Form1.SQLConnectionstringNeu)
            Try

                conn.Open()

                ' The column list is fixed at six names and there is no debug prompt. An empty
                ' configured name leaves a gap such as ",," in the list, so the statement fails
                ' and ends in the Catch.
                Dim myCmd As New SqlCommand("INSERT INTO " & Form1.SQLTable & " (" & Form1.SQLFieldName_Date & "," & Form1.SQLFieldname_User & "," & Form1.SQLFieldname_F1 & "," & Form1.SQLFieldname_F2 & "," & Form1.SQLFieldname_F3 & "," & Form1.SQLFieldname_Rx1 & ") VALUES (@xDate, @xUser, @xF1, @xF2, @xF3, @xRx1)", conn)

                ' The six parameters match the six placeholders one to one, so each argument lands
                ' in its named column.
                myCmd.Parameters.AddWithValue("@xDate", myDate)
                myCmd.Parameters.AddWithValue("@xUser", myUser)
                myCmd.Parameters.AddWithValue("@xF1", myF1)
                myCmd.Parameters.AddWithValue("@xF2", myF2)
                myCmd.Parameters.AddWithValue("@xF3", myF3)
                myCmd.Parameters.AddWithValue("@xRx1", myRx1)

                myCmd.ExecuteNonQuery()

                Return True

            Catch ex As Exception
                MsgBox(ex.Message)
                Return False
            End Try
        End Using
    End Function

End Module

#End If
