Public Class FAgregarProducto

    Private IdProductoAgregado As Integer

    Private Sub FAgregarProducto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Date and time are kept as text in the current culture's format.
        TBActualizacion.Text = Now()
    End Sub

    Private Sub BOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BOK.Click
        If TBProducto.Text = String.Empty Or TBColor.Text = String.Empty Then
            MessageBox.Show("Nombre del producto y su color estant necesarios")
        Else
            'Llamada a la subrutina que añade una nueva fila a la base de datos
            If AgregarEnDB() = True Then
                ' Values follow the TProductos table's column order, new id first.
                FTestDB.MisDatos.Tables("TProductos").Rows.Add(IdProductoAgregado, TBProducto.Text, TBStock1.Text, TBStock2.Text, TBColor.Text, TBActualizacion.Text)
            End If
            ' The dialog closes whether or not saving succeeded.
            Me.Close()
        End If
    End Sub

    Private Function AgregarEnDB() As Boolean
        Dim SQLCommand As String
        FTestDB.ParametroConexion()
        FTestDB.MiConexion.Open()
        Try
            FTestDB.MiComando = FTestDB.MiConexion.CreateCommand()

            'Se escribe una orden SQL para añadir una nueva fila con la informacion de la ventana de dialogo
            SQLCommand = "INSERT INTO TProductos (Articulos, Stock_A, Stock_B, Colores, Actualizacion) VALUES(@Articulos, @StockA, @StockB, @Colores, @Actualizacion); "
            FTestDB.MiComando.CommandText = SQLCommand
            'Parametros: Se suministran valores a los simbolos "@"
            FTestDB.MiComando.Parameters.AddWithValue("@Articulos", TBProducto.Text)
            FTestDB.MiComando.Parameters.AddWithValue("@StockA", TBStock1.Text)
            FTestDB.MiComando.Parameters.AddWithValue("@StockB", TBStock2.Text)
            FTestDB.MiComando.Parameters.AddWithValue("@Colores", TBColor.Text)
            FTestDB.MiComando.Parameters.AddWithValue("@Actualizacion", TBActualizacion.Text)

            ' Only exactly one inserted row counts as success; otherwise nothing is added to the
            ' table.
            If FTestDB.MiComando.ExecuteNonQuery() = 1 Then
            Else
                Return False
            End If

            SQLCommand = "SELECT MAX(Id) FROM TProductos"
            FTestDB.MiComando.CommandText = SQLCommand
            ' The new id is taken as the largest Id in TProductos, so this query must directly follow
            ' a successful insert.
            IdProductoAgregado = CInt(FTestDB.MiComando.ExecuteScalar())
        Finally
            ' Whether the save succeeds, fails or throws, so that the next save can open again.
            FTestDB.MiConexion.Close()
            FTestDB.MiComando.Dispose()
        End Try
        Return True
    End Function

    Private Sub TBColor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TBColor.Enter
        ' The colour dialog opens only once a product name is entered.
        If TBProducto.Text <> String.Empty Then FIntroducirColor.ShowDialog()
    End Sub
End Class
