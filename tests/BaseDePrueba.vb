' The database that the program's setting names, made afresh from the shipped schema.
Friend Module BaseDePrueba

    Private ReadOnly NombreDB As String = Configuration.ConfigurationManager.AppSettings("NombreDB")
    Private ReadOnly Conexion As String = "Data Source=" & NombreDB

    Friend Sub NuevaBase(ByVal ParamArray Filas As String()())
        IO.File.Delete(NombreDB)
        Using MiConexion As New SqliteConnection(Conexion)
            MiConexion.Open()
            Dim MiComando As SqliteCommand = MiConexion.CreateCommand()
            MiComando.CommandText = IO.File.ReadAllText("MonStock2013.sql")
            MiComando.ExecuteNonQuery()
            MiComando.CommandText = "INSERT INTO TProductos (Articulos, Stock_A, Stock_B, Colores, Actualizacion) VALUES (@1, @2, @3, @4, @5)"
            For Each Fila As String() In Filas
                MiComando.Parameters.Clear()
                For i As Integer = 0 To 4
                    MiComando.Parameters.AddWithValue("@" & (i + 1), Fila(i))
                Next
                MiComando.ExecuteNonQuery()
            Next
        End Using
    End Sub

    ' The first row that the query gives, as values.
    Friend Function Consulta(ByVal sql As String) As Object()
        Using MiConexion As New SqliteConnection(Conexion)
            MiConexion.Open()
            Dim MiLector As SqliteDataReader = New SqliteCommand(sql, MiConexion).ExecuteReader()
            MiLector.Read()
            Dim Valores(MiLector.FieldCount - 1) As Object
            MiLector.GetValues(Valores)
            Return Valores
        End Using
    End Function

    ' Runs the action once, the next time the message loop (of the modal dialog about to open) is idle.
    Friend Sub AlProximoReposo(ByVal Accion As Action)
        Dim Manejador As EventHandler = Nothing
        Manejador = Sub(sender, e)
                        RemoveHandler Application.Idle, Manejador
                        Accion()
                    End Sub
        AddHandler Application.Idle, Manejador
    End Sub

End Module
