' Shows the MiDatos Access table in two grids, read through the ACE OLE DB provider from the file
' path held in the application settings. On load, every row goes into DGVExiste, ordered by
' FechasDatos. The search button fills DGVTodosValores with only the rows dated between the two
' pickers, both ends included. Moving the first picker resets the second to the same value, so
' each new start date begins as a one-day range.
Imports System.Data.OleDb

Public Class FDBFechasYHoras
    Dim DBNombreCompleto As String = My.Settings.DBNombreCompleto
    ''' <summary>
    ''' Built once when the form is created, so a later change to the setting does not reach a form
    ''' that is already open.
    ''' </summary>
    Dim DBFraseDeConnexion As String = ("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & DBNombreCompleto & ";")
    Dim Consulta As String
    Private Sub FDBFechasYHoras_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MiConnexionDB As OleDbConnection = New OleDbConnection
        MiConnexionDB.ConnectionString = DBFraseDeConnexion
        Consulta = "SELECT * FROM MiDatos ORDER BY FechasDatos"
        Dim MiAdaptador As OleDbDataAdapter = New OleDbDataAdapter(Consulta, MiConnexionDB)
        Dim DT As DataTable = New DataTable
        ' Fill opens the closed connection itself and closes it again afterwards.
        MiAdaptador.Fill(DT)
        DGVExiste.DataSource = DT
        DGVExiste.ClearSelection()
        DT.Dispose()
        MiAdaptador.Dispose()
        MiConnexionDB.Close()
        MiConnexionDB.Dispose()
    End Sub

    Private Sub BBuscar_Click(sender As System.Object, e As System.EventArgs) Handles BBuscar.Click
        ' Date drops the picker's time of day, so 14:00 on 5 March becomes midnight on 5 March.
        Dim InicioDeDatos As Date = DateTimePicker1.Value.Date
        Dim FinalDeDatos As Date = DateTimePicker2.Value.Date
        ' DateValue drops the time, so a record at 18:30 on the end day still matches.
        Consulta = "SELECT * FROM MiDatos WHERE DateValue(FechasDatos) BETWEEN ? AND ? ORDER BY FechasDatos"
        DGVExiste.ClearSelection()
        Dim MiConnexionDB2 As OleDbConnection = New OleDbConnection
        MiConnexionDB2.ConnectionString = DBFraseDeConnexion
        Dim MiAdaptador2 As OleDbDataAdapter = New OleDbDataAdapter(Consulta, MiConnexionDB2)
        ' OLE DB binds parameters by position, not by name, so these Add calls must stay in the
        ' same order as the ? marks.
        MiAdaptador2.SelectCommand.Parameters.Add("@Inicio", OleDbType.Date).Value = InicioDeDatos
        MiAdaptador2.SelectCommand.Parameters.Add("@Final", OleDbType.Date).Value = FinalDeDatos
        Dim DT2 As DataTable = New DataTable
        MiAdaptador2.Fill(DT2)
        DGVTodosValores.DataSource = DT2
        DGVTodosValores.ClearSelection()
        DT2.Dispose()
        MiAdaptador2.Dispose()
        MiConnexionDB2.Close()
        MiConnexionDB2.Dispose()

    End Sub

    Private Sub DateTimePicker1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        DateTimePicker2.Value = DateTimePicker1.Value
    End Sub


End Class
