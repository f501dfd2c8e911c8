Imports System.Data.SQLite

Module dbhandler
    Public Function readfromdb(table As String, suchfeldname As String, suchfeldinfo As String, zelle As String) As String
        Dim myCommand As New SQLiteCommand
        Dim myConnection As New SQLiteConnection
        Dim myReader As SQLiteDataReader
        ' Every function opens its own connection to dcpcdb.s3db in the program's startup folder
        ' and closes it in Finally, so no connection outlives a call.
        myConnection.ConnectionString = "Data Source=" & Application.StartupPath & "\dcpcdb.s3db;Version=3"
        myCommand.Connection = myConnection
        ' Table and column names are concatenated into the SQL text, while the search value
        ' travels as a parameter, and a Nothing value is bound as an empty string.
        myCommand.CommandText = "SELECT * FROM " & table & " WHERE " & suchfeldname & " = @suchfeldinfo"
        myCommand.Parameters.AddWithValue("@suchfeldinfo", If(suchfeldinfo, ""))
        Dim erg As String
        Dim system_err As Exception
        Try
            myConnection.Open()
            myReader = myCommand.ExecuteReader
            ' Only the first matching row is read: if nothing matches, Item throws, and the Catch
            ' turns that into "fehler".
            myReader.Read()
            erg = myReader.Item(zelle)
            myReader.Close()
            myConnection.Close()
        Catch system_err
            ' "fehler" is the failure sentinel that callers such as check_database compare
            ' against, so a stored value equal to "fehler" reads the same as a failure.
            erg = "fehler"
        Finally
            If myReader IsNot Nothing Then myReader.Close()
            myConnection.Close()
        End Try
        Return erg
    End Function
    ' vars holds one value per field; the values are passed as parameters.
    Public Function writetodb(table As String, fields As String, ParamArray vars() As String) As String
        Dim myCommand As New SQLiteCommand
        Dim myConnection As New SQLiteConnection
        myConnection.ConnectionString = "Data Source=" & Application.StartupPath & "\dcpcdb.s3db;Version=3"
        myCommand.Connection = myConnection
        ' Placeholders are numbered by position: fields "a, b" with vars ("x", "y") gives VALUES
        ' (@var0, @var1), bound in order by the loop below, so the counts must match.
        myCommand.CommandText = "INSERT INTO " & table & " (" & fields & ") VALUES (" & String.Join(", ", vars.Select(Function(v, i) "@var" & i)) & ")"
        For i = 0 To vars.Length - 1 : myCommand.Parameters.AddWithValue("@var" & i, If(vars(i), "")) : Next
        Try
            myConnection.Open()
            myCommand.ExecuteNonQuery()
            myConnection.Close()
            ' The integer result is converted to the String return type, so callers get "0" for
            ' success and "1" for any exception.
            Return 0
        Catch system_err As Exception
            Return 1
        Finally
            myConnection.Close()
        End Try
    End Function
    Public Function deletefromdb(table As String, suchfeldname As String, suchfeldinfo As String) As String
        Dim myCommand As New SQLiteCommand
        Dim myConnection As New SQLiteConnection
        myConnection.ConnectionString = "Data Source=" & Application.StartupPath & "\dcpcdb.s3db;Version=3"
        myCommand.Connection = myConnection
        ' Every row whose column matches is deleted, and no matching rows still counts as success.
        myCommand.CommandText = "DELETE FROM " & table & " WHERE " & suchfeldname & " = @suchfeldinfo"
        myCommand.Parameters.AddWithValue("@suchfeldinfo", If(suchfeldinfo, ""))
        Try
            myConnection.Open()
            myCommand.ExecuteNonQuery()
            myConnection.Close()
            Return 0
        Catch system_err As Exception
            Return 1
        Finally
            myConnection.Close()
        End Try
    End Function
    Public Function read_cert(cert As String) As String
        Dim myCommand As New SQLiteCommand
        Dim myConnection As New SQLiteConnection
        Dim myReader As SQLiteDataReader
        myConnection.ConnectionString = "Data Source=" & Application.StartupPath & "\dcpcdb.s3db;Version=3"
        myCommand.Connection = myConnection
        myCommand.CommandText = "SELECT * FROM global_certs WHERE name = @cert"
        myCommand.Parameters.AddWithValue("@cert", If(cert, ""))
        Dim erg As String
        Dim system_err As Exception
        Try
            myConnection.Open()
            myReader = myCommand.ExecuteReader
            myReader.Read()
            ' The certificate column is read from the first global_certs row with this name, and
            ' any failure gives "fehler" as in readfromdb.
            erg = myReader.Item("certificate")
            myReader.Close()
            myConnection.Close()
        Catch system_err
            erg = "fehler"
        Finally
            If myReader IsNot Nothing Then myReader.Close()
            myConnection.Close()
        End Try
        Return erg
    End Function
    Function check_database() As Integer
        Dim erg As Integer = 1
        ' Fehlerfallunterscheidung
        On Error GoTo fehler
        If System.IO.File.Exists(Application.StartupPath & "\dcpcdb.s3db") = True Then
            Dim dbversion As String
            ' readfromdb takes the "value" column of the first settings row whose name is "dbver";
            ' it returns "fehler" instead of raising, so a missing table or row ends up as code 3
            ' rather than at the error label.
            dbversion = readfromdb("settings", "name", "dbver", "value")
            If dbversion <> "fehler" Then
                ' The stored version must equal Main.dbver_req exactly, as a string, for the
                ' result to be 0.
                If dbversion = Main.dbver_req Then
                    erg = 0
                Else
                    erg = 4 ' datenbank version ungültig
                End If
            Else
                erg = 3 ' tabelle fehlerhaft
            End If
        Else
            erg = 2 ' Datei nicht vorhanden
        End If
        Return erg
' The Return above keeps normal runs from falling into this label, which is reached only through
' On Error and reports code 1.
fehler:
        erg = 1
        Return erg
    End Function

End Module
