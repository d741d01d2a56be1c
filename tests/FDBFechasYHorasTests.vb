Imports System.Windows.Forms
Imports DB_FechasYHoras
Imports Xunit

Public Class FDBFechasYHorasTests

    ' Opens the window as the program does, in the folder of the tests, where the shipped database is copied.
    Private Shared Function Abrir() As FDBFechasYHoras
        ' Fill checks and opens the Data Source as a path, which is taken from the current
        ' directory when relative, so this is set before the window is created.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim Ventana As New FDBFechasYHoras
        Ventana.Show()
        Return Ventana
    End Function

    Private Shared Function Fechas(Ventana As Form, Rejilla As String) As Date()
        ' Reads the FechasDatos cells of the named grid in display order, leaving out the blank
        ' new-row line the grid can add for input.
        Return CType(Ventana.Controls(Rejilla), DataGridView).Rows.Cast(Of DataGridViewRow)() _
            .Where(Function(Fila) Not Fila.IsNewRow).Select(Function(Fila) CDate(Fila.Cells("FechasDatos").Value)).ToArray()
    End Function

    <Fact>
    Public Sub OpeningShowsEveryRowOrderedByDate()
        Using Ventana = Abrir()
            ' Rows that share a day are also sorted by their time.
            Assert.Equal({#3/2/2026 8:00#, #3/2/2026 23:45#, #3/3/2026 14:20#, #3/4/2026 7:10#, #3/4/2026 18:30#,
                          #3/5/2026 9:15#, #3/6/2026 12:00#}, Fechas(Ventana, "DGVExiste"))
        End Using
    End Sub

    <Fact>
    Public Sub SearchShowsTheRowsOfTheDaysFromStartToEndIncludingLateOnes()
        Using Ventana = Abrir()
            CType(Ventana.Controls("DateTimePicker1"), DateTimePicker).Value = #3/3/2026#
            CType(Ventana.Controls("DateTimePicker2"), DateTimePicker).Value = #3/4/2026#
            CType(Ventana.Controls("BBuscar"), Button).PerformClick()
            ' The 18:30 row on the end day is kept and the 23:45 row of the day before is not, so
            ' the range compares whole days rather than times.
            Assert.Equal({#3/3/2026 14:20#, #3/4/2026 7:10#, #3/4/2026 18:30#}, Fechas(Ventana, "DGVTodosValores"))
        End Using
    End Sub

    <Fact>
    Public Sub PickingAStartSetsTheEndToIt()
        Using Ventana = Abrir()
            CType(Ventana.Controls("DateTimePicker1"), DateTimePicker).Value = #3/3/2026#
            Assert.Equal(#3/3/2026#, CType(Ventana.Controls("DateTimePicker2"), DateTimePicker).Value)
        End Using
    End Sub
End Class
