' Stand-in for ADO (Microsoft ActiveX Data Objects) with the Jet engine, a Windows COM component that
' can't be had here. It has only the members that Switchex calls, and keeps the database that the
' connection string's Data Source names in a SQLite file through Mono.Data.Sqlite.
Imports System.Collections.Generic
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB

    Public Enum CursorLocationEnum
        adUseClient = 3
    End Enum

    Public Enum CursorTypeEnum
        adOpenDynamic = 2
    End Enum

    Public Enum LockTypeEnum
        adLockOptimistic = 3
    End Enum

    Public Class Connection
        Public Property ConnectionString As String
        Friend Database As SqliteConnection

        ''' <summary>
        ''' Opens the file that Data Source names. As with Jet, a missing file is an error, not a new database.
        ''' </summary>
        Public Sub Open()
            Dim source As String = Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
            ' SQLite is native code, which Mono's path mapping does not reach.
            source = source.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
            Database = New SqliteConnection("Data Source=" & source & ";FailIfMissing=True")
            Database.Open()
        End Sub

        ''' <summary>
        ''' Runs a statement that returns no rows.
        ''' </summary>
        Public Sub Execute(ByVal CommandText As String)
            Using statement As New SqliteCommand(Jet(CommandText), Database)
                statement.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub Close()
            Database.Close()
        End Sub

        ''' <summary>
        ''' Jet's "DELETE * FROM" is SQLite's "DELETE FROM".
        ''' </summary>
        Friend Shared Function Jet(ByVal CommandText As String) As String
            Return Regex.Replace(CommandText, "^\s*DELETE\s+\*\s+FROM", "DELETE FROM", RegexOptions.IgnoreCase)
        End Function
    End Class

    ''' <summary>
    ''' A statement whose values go in as parameters, one for each ? in CommandText, in order.
    ''' </summary>
    Public Class Command
        Public Property ActiveConnection As Connection
        Public Property CommandText As String

        Public Sub Execute(Optional ByVal RecordsAffected As Object = Nothing, Optional ByVal Parameters As Object() = Nothing)
            Using statement As New SqliteCommand(Connection.Jet(CommandText), ActiveConnection.Database)
                If Parameters IsNot Nothing Then
                    For Each value In Parameters
                        statement.Parameters.Add(New SqliteParameter With {.Value = value})
                    Next
                End If
                statement.ExecuteNonQuery()
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' A client-side recordset: Open reads every row, and the first row is the current one.
    ''' </summary>
    Public Class Recordset
        Public Property ActiveConnection As Connection
        Public Property CursorLocation As CursorLocationEnum
        Public Property CursorType As CursorTypeEnum
        Public Property LockType As LockTypeEnum
        Private ReadOnly rows As New List(Of Dictionary(Of String, Object))
        Private position As Integer

        Public Sub Open(ByVal Source As String)
            Using statement As New SqliteCommand(Source, ActiveConnection.Database)
                Using reader = statement.ExecuteReader()
                    While reader.Read()
                        ' Field names are matched ignoring case, as ADO matches them.
                        Dim row As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                        For i = 0 To reader.FieldCount - 1
                            row(reader.GetName(i)) = reader.GetValue(i)
                        Next
                        rows.Add(row)
                    End While
                End Using
            End Using
            position = 0
        End Sub

        Public ReadOnly Property BOF As Boolean
            Get
                Return rows.Count = 0
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Return position >= rows.Count
            End Get
        End Property

        Public Sub MoveFirst()
            position = 0
        End Sub

        Public Sub MoveNext()
            position += 1
        End Sub

        Public ReadOnly Property Fields(ByVal Name As String) As Field
            Get
                If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted. Requested operation requires a current record.")
                Return New Field(rows(position)(Name))
            End Get
        End Property
    End Class

    Public Class Field
        Public ReadOnly Property Value As Object

        Friend Sub New(ByVal value As Object)
            Me.Value = value
        End Sub
    End Class

End Namespace
