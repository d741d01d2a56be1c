Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DB_FechasYHoras.FDBFechasYHoras
        End Sub
    End Class
End Namespace
