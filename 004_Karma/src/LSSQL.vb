' Attaches a data file and log file as a named database on the local SQL Server instance. It opens
' a Windows-authenticated connection to master, then runs the sp_attach_db system procedure.
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports Microsoft.SqlServer

Class LSSQL

    Private Connected As Boolean = False
    Private Connection As SqlConnection

    Friend Sub AttachMDF(ByVal MDFpath As String, ByVal LDFpath As String, ByVal DBname As String)
        OpenConnection()
        Dim SQL As New SqlCommand
        Dim s As String = "sp_attach_db"

        SQL.CommandText = s
        SQL.CommandType = CommandType.StoredProcedure
        ' Nothing arguments are sent as empty strings, so each of the three parameters always
        ' carries a value.
        SQL.Parameters.AddWithValue("@dbname", If(DBname, ""))
        SQL.Parameters.AddWithValue("@filename1", If(MDFpath, ""))
        SQL.Parameters.AddWithValue("@filename2", If(LDFpath, ""))
        SQL.Connection = Connection
        SQL.ExecuteNonQuery()
    End Sub
    Private Sub OpenConnection()


        Try
            Connection = New SqlConnection(
                      "workstation id=(Local);packet size=4096;integrated security=SSPI;" &
                      "data source=(Local);persist security info=False;" &
                      "initial catalog=master")
            Connection.Open()
            Connected = True
        Catch ex As Exception
            Connected = False
        End Try

    End Sub


End Class
