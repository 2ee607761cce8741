Imports Mono.Data.Sqlite

''' <summary>
''' The data layer over the SQLite file that wf_ReadINI_DBPath names. Each call opens its own
''' connection. Values of new SQL are passed as parameters: each ? in the statement takes the next
''' value.
''' </summary>
Public Class clsDataStore

    Public Class Access

        ''' <summary>The database file as SQLite takes it: native code wants / in the path.</summary>
        Private Shared Function wf_DBPath() As String
            Return wf_ReadINI_DBPath().Replace("\", "/")
        End Function

        Friend Shared Function wf_OpenConnection() As SqliteConnection
            Dim lo_Connection As New SqliteConnection("Data Source=" & wf_DBPath() & ";Version=3;")
            lo_Connection.Open()
            Return lo_Connection
        End Function

        Friend Shared Function wf_Command(ByVal ao_Connection As SqliteConnection, ByVal as_Sql As String, ByVal ao_Values() As Object) As SqliteCommand
            Dim lo_Command As New SqliteCommand(as_Sql, ao_Connection)
            For Each lo_Value As Object In ao_Values
                lo_Command.Parameters.Add(New SqliteParameter With {.Value = lo_Value})
            Next
            Return lo_Command
        End Function

        ''' <summary>
        ''' Makes the database from the script beside its file (ComplaintTracker.sql) when the file
        ''' does not exist yet.
        ''' </summary>
        Public Shared Sub CreateDatabase()
            Dim ls_Path As String = wf_DBPath()
            If IO.File.Exists(ls_Path) Then Exit Sub
            Dim ls_Script As String = IO.File.ReadAllText(IO.Path.ChangeExtension(ls_Path, ".sql"))
            Using lo_Connection As SqliteConnection = wf_OpenConnection(), lo_Command As New SqliteCommand(ls_Script, lo_Connection)
                lo_Command.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>The first column of the first row, or Nothing for no row or NULL.</summary>
        Public Shared Function GetSingleValue(ByVal as_Sql As String, ByVal ParamArray ao_Values() As Object) As Object
            Using lo_Connection As SqliteConnection = wf_OpenConnection(), lo_Command As SqliteCommand = wf_Command(lo_Connection, as_Sql, ao_Values)
                Dim lo_Value As Object = lo_Command.ExecuteScalar()
                If IsDBNull(lo_Value) Then Return Nothing
                Return lo_Value
            End Using
        End Function

        Public Shared Function FillStatement(ByVal as_Sql As String, ByVal ParamArray ao_Values() As Object) As DataTable
            Dim lo_Table As New DataTable
            Using lo_Connection As SqliteConnection = wf_OpenConnection(), lo_Command As SqliteCommand = wf_Command(lo_Connection, as_Sql, ao_Values)
                Using lo_Adapter As New SqliteDataAdapter(lo_Command)
                    lo_Adapter.Fill(lo_Table)
                End Using
            End Using
            Return lo_Table
        End Function

        Public Shared Sub FillStatement(ByVal as_Sql As String, ByVal ao_Table As DataTable)
            ao_Table.Merge(FillStatement(as_Sql))
        End Sub

        Public Shared Sub UpdateStatement(ByVal as_Sql As String, ByVal ParamArray ao_Values() As Object)
            Using lo_Connection As SqliteConnection = wf_OpenConnection(), lo_Command As SqliteCommand = wf_Command(lo_Connection, as_Sql, ao_Values)
                lo_Command.ExecuteNonQuery()
            End Using
        End Sub

        ''' <summary>Runs the INSERT and gives back the new row's ID.</summary>
        Public Shared Function InsertStatement(ByVal as_Sql As String, ByVal ParamArray ao_Values() As Object) As Long
            Using lo_Connection As SqliteConnection = wf_OpenConnection(), lo_Command As SqliteCommand = wf_Command(lo_Connection, as_Sql, ao_Values)
                lo_Command.ExecuteNonQuery()
                lo_Command.CommandText = "SELECT last_insert_rowid()"
                lo_Command.Parameters.Clear()
                Return CLng(lo_Command.ExecuteScalar())
            End Using
        End Function

        ''' <summary>True when every COUNT query in the collection counts 0.</summary>
        Public Shared Function CanDeleteStatements(ByVal ao_Statements As Collection) As Boolean
            For Each ls_Sql As String In ao_Statements
                If CLng(GetSingleValue(ls_Sql)) <> 0 Then Return False
            Next
            Return True
        End Function

        ''' <summary>Statements that are committed or rolled back together on one connection.</summary>
        Public Class Transaction
            Private wo_Connection As SqliteConnection
            Private wo_Transaction As SqliteTransaction

            Public Sub BeginTransaction()
                wo_Connection = wf_OpenConnection()
                wo_Transaction = wo_Connection.BeginTransaction()
            End Sub

            Public Sub UpdateStatement(ByVal as_Sql As String, ByVal ParamArray ao_Values() As Object)
                Using lo_Command As SqliteCommand = wf_Command(wo_Connection, as_Sql, ao_Values)
                    lo_Command.Transaction = wo_Transaction
                    lo_Command.ExecuteNonQuery()
                End Using
            End Sub

            Public Sub DeleteStatement(ByVal as_Sql As String)
                UpdateStatement(as_Sql)
            End Sub

            Public Sub CommitTransaction()
                wo_Transaction.Commit()
                wp_Close()
            End Sub

            ''' <summary>Harmless when nothing began.</summary>
            Public Sub RollbackTransaction()
                If wo_Transaction IsNot Nothing Then wo_Transaction.Rollback()
                wp_Close()
            End Sub

            Private Sub wp_Close()
                If wo_Connection IsNot Nothing Then wo_Connection.Close()
                wo_Transaction = Nothing
                wo_Connection = Nothing
            End Sub
        End Class

    End Class

End Class
