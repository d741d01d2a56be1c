' Stand-in for System.Data.OleDb, compiled into the program where the OS is not Windows: Mono's
' OleDb is not implemented and the Access engine runs on Windows only. It holds just the members
' that FDBFechasYHoras calls and hands the work on to SQLite through Mono.Data.Sqlite, so the
' database named by Data Source is a SQLite file.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Date] = 7
    End Enum

    Public Class OleDbConnection
        Public Property ConnectionString As String

        Public Sub Close()
        End Sub

        Public Sub Dispose()
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Items As New Collections.Generic.List(Of OleDbParameter)

        ' OLE DB binds the ? markers by position, in the order the parameters are added: the name is not used.
        Public Function Add(name As String, type As OleDbType) As OleDbParameter
            Dim Parametro As New OleDbParameter
            Items.Add(Parametro)
            Return Parametro
        End Function
    End Class

    Public Class OleDbCommand
        Public ReadOnly Property Parameters As New OleDbParameterCollection
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly Consulta As String
        Private ReadOnly Connexion As OleDbConnection
        Public ReadOnly Property SelectCommand As New OleDbCommand

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(DateValue))
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            Consulta = selectCommandText
            Connexion = selectConnection
        End Sub

        ' Opens the file named by Data Source, which must exist, as with the Access engine.
        Public Sub Fill(dataTable As DataTable)
            Dim Frase As New Common.DbConnectionStringBuilder With {.ConnectionString = Connexion.ConnectionString}
            Dim Archivo As String = Frase("Data Source")
            If Not File.Exists(Archivo) Then Throw New FileNotFoundException("Could not find file '" & Archivo & "'.", Archivo)
            Using MiConnexionDB As New SqliteConnection("Data Source=" & Archivo), Comando As New SqliteCommand(Consulta, MiConnexionDB), MiAdaptador As New SqliteDataAdapter(Comando)
                For Each Parametro In SelectCommand.Parameters.Items
                    Comando.Parameters.Add(New SqliteParameter With {.Value = Parametro.Value})
                Next
                MiAdaptador.Fill(dataTable)
            End Using
        End Sub

        Public Sub Dispose()
        End Sub
    End Class

    ' Access's DateValue: the date of a date and time, the time dropped.
    <SqliteFunction(Name:="DateValue", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class DateValue
        Inherits SqliteFunction

        Public Overrides Function Invoke(args() As Object) As Object
            Return CDate(args(0)).Date
        End Function
    End Class
End Namespace
