' Stand-in for ADODB (Microsoft ActiveX Data Objects with the Jet provider), a Windows COM library
' that can't be had here. It holds only the members the program calls and hands the SQL to SQLite
' through Mono.Data.Sqlite, so the Data Source named in the Jet connection string is a SQLite file.
Imports Mono.Data.Sqlite

Namespace ADODB

    Public Enum CursorTypeEnum
        adOpenForwardOnly = 0
    End Enum

    Public Enum LockTypeEnum
        adLockOptimistic = 3
    End Enum

    Public Class Connection
        Private db As SqliteConnection

        Public Sub Open(ConnectionString As String)
            For Each part As String In ConnectionString.Split(";"c)
                If part.Trim().StartsWith("Data Source=", StringComparison.OrdinalIgnoreCase) Then
                    ' SQLite is native code: MONO_IOMAP does not reach it, so the separators are turned here.
                    db = New SqliteConnection("Data Source=" & part.Trim().Substring(12).Replace("\", "/"))
                End If
            Next
            db.Open()
        End Sub

        Public Sub Execute(CommandText As String)
            MakeCommand(CommandText, New Object() {}).ExecuteNonQuery()
        End Sub

        Friend Function MakeCommand(sql As String, values As Object()) As SqliteCommand
            Dim cmd As SqliteCommand = db.CreateCommand()
            cmd.CommandText = sql
            For Each value As Object In values
                cmd.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return cmd
        End Function
    End Class

    Public Class Command
        Public Property ActiveConnection As Connection
        Public Property CommandText As String

        Public Sub Execute(Optional ByRef RecordsAffected As Object = Nothing, Optional ByRef Parameters As Object = Nothing)
            RecordsAffected = ActiveConnection.MakeCommand(CommandText, If(Parameters, New Object() {})).ExecuteNonQuery()
        End Sub
    End Class

    Public Class Recordset
        Private rows As New List(Of Field())
        Private position As Integer

        ' The rows are read at once, so several recordsets may stay open beside updates.
        Public Sub Open(Source As Object, ActiveConnection As Connection, CursorType As CursorTypeEnum, LockType As LockTypeEnum)
            Using reader As SqliteDataReader = ActiveConnection.MakeCommand(Source, New Object() {}).ExecuteReader()
                While reader.Read()
                    Dim row(reader.FieldCount - 1) As Field
                    For i As Integer = 0 To reader.FieldCount - 1
                        row(i) = New Field With {.Name = reader.GetName(i), .Value = reader.GetValue(i)}
                    Next
                    rows.Add(row)
                End While
            End Using
            position = 0
        End Sub

        Public ReadOnly Property EOF As Boolean
            Get
                Return position >= rows.Count
            End Get
        End Property

        Public Sub MoveNext()
            position += 1
        End Sub

        Public Sub Close()
            rows.Clear()
        End Sub

        Public ReadOnly Property Fields As Fields
            Get
                Return New Fields(rows(position))
            End Get
        End Property
    End Class

    Public Class Fields
        Private row As Field()

        Friend Sub New(row As Field())
            Me.row = row
        End Sub

        Default Public ReadOnly Property Item(Index As Object) As Field
            Get
                Return Array.Find(row, Function(f) String.Equals(f.Name, Index.ToString(), StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public Class Field
        Public Property Name As String
        Public Property Value As Object
    End Class

End Namespace
