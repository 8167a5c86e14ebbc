Public Class FTestDB

    Friend MiConexion As New OleDb.OleDbConnection
    Friend MisDatos As New DataSet
    Friend NombreTablaEnDB As String
    Friend MiComando As New OleDb.OleDbCommand

    Private CargaArticleCompleta As Boolean = False

    Private Sub BCargarAdapter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCargarAdapter.Click
        CargarLaTablaConAdapter()
    End Sub

    Private Sub BCargarDataReader_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCargarDataReader.Click
        CargarLaTablaConDataReader()
    End Sub

    Friend Sub ParametroConexion()
        Dim NombreDB As String = Configuration.ConfigurationManager.AppSettings("NombreDB")

        MiConexion.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & NombreDB & ";"

        NombreTablaEnDB = "TProductos"
    End Sub

    Private Sub CargarLaTablaConAdapter()
        ' A second table with the same name would make Tables.Add throw, so any earlier load is
        ' removed first.
        If MisDatos.Tables.Count > 0 Then MisDatos.Tables.Clear() 'Si ya estaba cargada yo la erradico para que no lea dos veces

        ParametroConexion()

        Dim MiTabla As New DataTable
        Dim sql As String

        Dim MiAdaptador As OleDb.OleDbDataAdapter
        sql = "SELECT * FROM " & NombreTablaEnDB
        MiAdaptador = New OleDb.OleDbDataAdapter(sql, MiConexion)
        MiAdaptador.Fill(MiTabla)

        MiTabla.TableName = NombreTablaEnDB
        MisDatos.Tables.Add(MiTabla)

        MiAdaptador.Dispose()
        MiConexion.Close() 'Cierro la conexion 

        MostrarDatos()
    End Sub

    Private Sub CargarLaTablaConDataReader()
        If MisDatos.Tables.Count > 0 Then MisDatos.Tables.Clear() 'Si ya estaba cargada yo la erradico para que no lea dos veces

        ParametroConexion()

        MiConexion.Open()
        Try
            Dim MiTabla As New DataTable


            MiComando = MiConexion.CreateCommand ''crear el objeto de comando
            MiComando.CommandType = CommandType.Text ' tipo de comando
            MiComando.CommandText = "SELECT * FROM " & NombreTablaEnDB 'Aqui se agrega la consulta
            Dim MiLector As OleDb.OleDbDataReader
            MiLector = MiComando.ExecuteReader() 'Ejecución del Datareader para cargar datos con la consulta

            For i As Integer = 0 To MiLector.FieldCount - 1
                ' Columns added by name are String columns, so this path stores every value as text,
                ' unlike the adapter load.
                MiTabla.Columns.Add(MiLector.GetName(i)) ' Obtener el nombre del campo, NOTA: MiLector (0) el subíndice corresponde a la posición de la columna.
            Next
            MiTabla.TableName = NombreTablaEnDB

            Do While MiLector.Read ' leer cada fila en el lector
                ' Adds an empty row that the loop below fills by column position.
                MiTabla.Rows.Add() ' adicionar una fila en el lector

                For i As Integer = 0 To MiLector.FieldCount - 1
                    MiTabla.Rows(MiTabla.Rows.Count - 1)(i) = MiLector(i) 'MiLector (0) el subíndice corresponde a la posición de la columna.
                Next

            Loop

            MisDatos.Tables.Add(MiTabla)

            MiLector.Close()
        Finally
            ' Also when the query or a row copy throws, so that the next load can open again.
            MiConexion.Close() 'Cierro la conexion 
        End Try

        MostrarDatos()
    End Sub

    Private Sub MostrarDatos()

        ' Adding a second "Text" binding to the same box throws, so old bindings go before
        ' rebinding.
        For Each Ctrol As Control In Me.Controls 'Limpio los Binding para al hacer un refreche
            Try
                Ctrol.DataBindings.Clear()
            Catch
            End Try
        Next Ctrol

        DGVTest.DataSource = MisDatos.Tables(NombreTablaEnDB)

        CBTest.DataSource = MisDatos.Tables(NombreTablaEnDB)
        CBTest.DisplayMember = "Articulos"
        Try
            ' Setting a ValueMember the table lacks throws, so the combo falls back to none.
            CBTest.ValueMember = "Id"
        Catch
            CBTest.ValueMember = ""
        End Try

        LBTest.DataSource = MisDatos.Tables(NombreTablaEnDB)
        LBTest.DisplayMember = "Articulos"

        ' Needs Stock_A and Colores columns in the table.
        TBTest.DataBindings.Add("Text", MisDatos.Tables(NombreTablaEnDB), "Stock_A")
        TBColor.DataBindings.Add("Text", MisDatos.Tables(NombreTablaEnDB), "Colores") ''NOTA: APLICAR PARA EL BINDING MANAGER

        ' Set only after binding, so SelectedIndexChanged events raised while binding exit early.
        CargaArticleCompleta = True 'Doy la autrozacion de poder lanzar el evento que bloque la coneccion de lista con el combo box cuando uno de los dos cambia.

    End Sub

    Private Sub LecturaCircular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BPrimero.Click, BAnterior.Click, BSiguiente.Click, BUltimo.Click
        If MisDatos.Tables.Count > 0 Then
            ' The text boxes and the grid, list and combo are all bound to this same DataTable, so
            ' they share this one manager and moving Position moves them all together.
            With Me.BindingContext.Item(MisDatos.Tables(NombreTablaEnDB)) 'opcion con BindingManager

                ' Dispatches on the button's Name, so renaming a button breaks its Case.
                Select Case sender.Name
                    Case "BPrimero"
                        .Position = 0
                    Case "BAnterior"
                        ' Wraps backwards: with 5 rows, Position 0 goes to 4.
                        If .Position = 0 Then
                            .Position = .Count - 1
                        Else
                            .Position -= 1
                        End If
                    Case "BSiguiente"
                        ' Wraps forwards: with 5 rows, Position 4 goes back to 0.
                        If .Position = .Count - 1 Then
                            .Position = 0
                        Else
                            .Position += 1
                        End If
                    Case "BUltimo"
                        .Position = .Count - 1
                End Select

            End With

        End If
    End Sub

    Private Sub CBTest_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBTest.SelectedIndexChanged
        If CargaArticleCompleta = False Then Exit Sub

        Try

        Catch 'capturador de errores NOTA: el meter el manegador de error te permite de no saltar la rutina si ocure un error

        End Try
    End Sub

    Private Sub FTestDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub BAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAgregar.Click
        FAgregarProducto.ShowDialog()
    End Sub
End Class
