' Stand-in for System.Data.OracleClient (the Oracle server). The connection and the transaction
' wrap one SQLite database file through Mono.Data.Sqlite; ConnectionString is the path of that file.
' A file that does not exist yet is created from the scripts in the db folder beside the program.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace System.Data.OracleClient

    Public NotInheritable Class OracleConnection
        Implements IDisposable

        Private mcnnSqlite As SqliteConnection
        Friend mtrnPending As OracleTransaction

        Public Property ConnectionString As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal strConnectionString As String)
            ConnectionString = strConnectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                If mcnnSqlite Is Nothing Then Return ConnectionState.Closed
                Return mcnnSqlite.State
            End Get
        End Property

        Public Sub Open()
            Dim strFile As String = Path.GetFullPath(ConnectionString)
            Dim blnNew As Boolean = Not File.Exists(strFile)
            mcnnSqlite = New SqliteConnection("Data Source=" & strFile)
            mcnnSqlite.Open()
            If blnNew Then
                Dim strDir As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "db")
                Dim strScripts() As String = Directory.GetFiles(strDir, "*.sql")
                Array.Sort(strScripts, StringComparer.Ordinal)
                For Each strScript As String In strScripts
                    Execute(File.ReadAllText(strScript, Text.Encoding.UTF8))
                Next
            End If
        End Sub

        Public Sub Close()
            If mcnnSqlite Is Nothing Then Return
            If mtrnPending IsNot Nothing Then mtrnPending.Rollback()
            mcnnSqlite.Close()
            mcnnSqlite = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Public Function BeginTransaction() As OracleTransaction
            mtrnPending = New OracleTransaction(Me, mcnnSqlite.BeginTransaction())
            Return mtrnPending
        End Function

        ''' <summary>A command for sql whose ? marks take values in order, inside the pending transaction.</summary>
        Friend Function Command(ByVal strSQL As String, ByVal ParamArray objValues() As Object) As SqliteCommand
            Dim cmd As SqliteCommand = mcnnSqlite.CreateCommand()
            cmd.CommandText = strSQL
            If mtrnPending IsNot Nothing Then cmd.Transaction = mtrnPending.mtrnSqlite
            For Each objValue As Object In objValues
                cmd.Parameters.Add(New SqliteParameter() With {.Value = If(TypeOf objValue Is Decimal, CDbl(objValue), objValue)})
            Next
            Return cmd
        End Function

        Friend Function Execute(ByVal strSQL As String, ByVal ParamArray objValues() As Object) As Integer
            Using cmd As SqliteCommand = Command(strSQL, objValues)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Friend Function Query(ByVal strSQL As String, ByVal ParamArray objValues() As Object) As DataTable
            Dim dtb As New DataTable
            Using cmd As SqliteCommand = Command(strSQL, objValues)
                Using rdr As SqliteDataReader = cmd.ExecuteReader()
                    ' Row by row: DataTable.Load would take the first key column as unique.
                    For intI As Integer = 0 To rdr.FieldCount - 1
                        dtb.Columns.Add(rdr.GetName(intI), rdr.GetFieldType(intI))
                    Next
                    Do While rdr.Read()
                        Dim objRow(rdr.FieldCount - 1) As Object
                        rdr.GetValues(objRow)
                        dtb.Rows.Add(objRow)
                    Loop
                End Using
            End Using
            Return dtb
        End Function

    End Class

    Friend Module DbValue
        ''' <summary>A numeric database value (NULL gives 0).</summary>
        Friend Function FncDbNumber(ByVal objValue As Object) As Decimal
            If IsDBNull(objValue) Then Return 0
            Return Convert.ToDecimal(objValue)
        End Function

        ''' <summary>strName = the first column of the first row of strSQL ("" for none or NULL). False: no row, or the read failed.</summary>
        Friend Function FncDbName(ByVal cnn As OracleConnection, ByVal strSQL As String, ByRef strName As String, ByVal ParamArray objValues() As Object) As Boolean
            strName = ""
            Try
                Dim dtb As DataTable = cnn.Query(strSQL, objValues)
                If dtb.Rows.Count = 0 Then Return False
                If Not IsDBNull(dtb.Rows(0)(0)) Then strName = CStr(dtb.Rows(0)(0))
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>Runs strSQL in the pending transaction. True also for 0 rows; False on an error.</summary>
        Friend Function FncDbWrite(ByVal cnn As OracleConnection, ByVal strSQL As String, ByVal ParamArray objValues() As Object) As Boolean
            Try
                cnn.Execute(strSQL, objValues)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Module

    Public NotInheritable Class OracleTransaction
        Private mcnnOwner As OracleConnection
        Friend mtrnSqlite As SqliteTransaction

        Friend Sub New(ByVal cnn As OracleConnection, ByVal trn As SqliteTransaction)
            mcnnOwner = cnn
            mtrnSqlite = trn
        End Sub

        ''' <summary>Nothing once the transaction is committed or rolled back.</summary>
        Public ReadOnly Property Connection As OracleConnection
            Get
                Return mcnnOwner
            End Get
        End Property

        Public Sub Commit()
            mtrnSqlite.Commit()
            Finish()
        End Sub

        Public Sub Rollback()
            mtrnSqlite.Rollback()
            Finish()
        End Sub

        Private Sub Finish()
            If mcnnOwner IsNot Nothing AndAlso mcnnOwner.mtrnPending Is Me Then mcnnOwner.mtrnPending = Nothing
            mcnnOwner = Nothing
        End Sub
    End Class

End Namespace
