' Stand-in for the maintenance platform's library clsConn: connections to the accounting system's
' SQL Server and to the tool's settings database (an SQLite file opened through ODBC).
Imports System.Data.Odbc
Imports System.Data.SqlClient

Namespace clsConn

    Public Class clsConn

        Public DBServer, DBUser, DBPass, DBName, ErrMsg As String

        ''' <summary>An open connection to DBName on DBServer as DBUser, or Nothing with the reason in ErrMsg.</summary>
        Public Function ConnSQL() As SqlConnection
            Dim builder As New SqlConnectionStringBuilder
            builder.DataSource = DBServer : builder.InitialCatalog = DBName
            builder.UserID = DBUser : builder.Password = DBPass
            Dim cn As New SqlConnection(builder.ConnectionString)
            Try
                cn.Open()
                Return cn
            Catch ex As Exception
                ErrMsg = ServerMessage(ex)
                Return Nothing
            End Try
        End Function

        ''' <summary>Runs one statement in DBName: True, or False with the reason in ErrMsg.</summary>
        Public Function ExecSQL(ByVal sql As String) As Boolean
            Dim cn As SqlConnection = ConnSQL()
            If cn Is Nothing Then Return False
            Try
                Dim cmd As New SqlCommand(sql, cn)
                cmd.ExecuteNonQuery()
                Return True
            Catch ex As Exception
                ErrMsg = ServerMessage(ex)
                Return False
            Finally
                cn.Close()
            End Try
        End Function

        ''' <summary>The server's own words: Mono's SqlException.Message repeats the first of them.</summary>
        Private Function ServerMessage(ByVal ex As Exception) As String
            If TypeOf ex Is SqlException Then Return String.Join(vbLf, DirectCast(ex, SqlException).Errors.Cast(Of SqlError).Select(Function(e) e.Message))
            Return ex.Message
        End Function

        ''' <summary>Opens the settings database file named by DBName.</summary>
        Public Function AccessLink() As OdbcConnection
            Dim builder As New OdbcConnectionStringBuilder
            builder.Driver = "SQLite3"
            builder("Database") = Replace(DBName, "\", IO.Path.DirectorySeparatorChar)
            builder("PWD") = DBPass
            Dim cn As New OdbcConnection(builder.ConnectionString)
            cn.Open()
            Return cn
        End Function

        Public Function GetDROle(ByVal sql As String, ByVal cn As OdbcConnection) As OdbcDataReader
            Return New OdbcCommand(sql, cn).ExecuteReader()
        End Function

        ''' <summary>Runs one statement on the settings database: True, or False with the reason in ErrMsg.</summary>
        Public Function ExecSQLOle(ByVal sql As String, ByVal cn As OdbcConnection) As Boolean
            Try
                Call New OdbcCommand(sql, cn).ExecuteNonQuery()
                Return True
            Catch ex As Exception
                ErrMsg = ex.Message
                Return False
            End Try
        End Function

    End Class

End Namespace
