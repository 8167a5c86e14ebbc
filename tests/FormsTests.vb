' Each test drives the forms as the program joins them: its default instances (My.Forms), its
' buttons, on a fresh database made from the shipped schema.
Public Class FormsTests
    Implements IDisposable

    ''' <summary>
    ''' The FTestDB default instance, shown by the constructor. Each test reaches the same form
    ''' through My.Forms.
    ''' </summary>
    Private ReadOnly Principal As FTestDB

    Public Sub New()
        ' xUnit builds a new FormsTests for each test, so every test starts on a rebuilt file. It
        ' holds these three rows with Ids 1 to 3 in this order. Stock_A is the value that TBTest
        ' shows, as "5" for Mesa.
        NuevaBase({"Mesa", "5", "2", "Rojo", "01/12/2026"}, {"Silla", "10", "3", "Azul", "02/12/2026"}, {"Lampara", "7", "1", "Verde", "03/12/2026"})
        Principal = MyProject.Forms.FTestDB
        Principal.Show()
    End Sub

    ''' <summary>
    ''' Setting a default form instance to Nothing disposes it, so the next My.Forms access in the
    ''' next test builds a fresh form with no leftover data or bindings.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        MyProject.Forms.FIntroducirColor = Nothing
        MyProject.Forms.FAgregarProducto = Nothing
        MyProject.Forms.FTestDB = Nothing
    End Sub

    <Fact>
    Public Sub ElProgramaAbreFTestDBComoInstanciaPorDefecto()
        ' Drops the instance that the constructor showed, so the test can check that Main itself
        ' creates and opens the default FTestDB.
        Dispose()
        Dim Abierta As Form = Nothing
        Dim EsLaPorDefecto As Boolean
        AlProximoReposo(Sub()
                            Abierta = Application.OpenForms(0)
                            EsLaPorDefecto = Abierta Is MyProject.Forms.FTestDB
                            Abierta.Close()
                        End Sub)
        ' Blocks while the application's message loop runs. The queued idle action closes the
        ' opened form, which lets Main return.
        MyApplication.Main({})
        Assert.Equal("Test DB", Abierta.Text)
        Assert.True(EsLaPorDefecto)
    End Sub

    <Fact>
    Public Sub CargarConAdapterMuestraTodasLasFilasSinDoblarlas()
        ' A second load must replace the rows rather than append them. The count stays at 3, not
        ' 6.
        For Carga As Integer = 1 To 2
            Principal.BCargarAdapter.PerformClick()
            Assert.Equal(3, Principal.MisDatos.Tables("TProductos").Rows.Count)
            MuestraLosArticulos()
        Next
        ' Six columns: Id plus the five columns that NuevaBase inserts.
        Assert.Equal(6, Principal.DGVTest.ColumnCount)
        Assert.Equal("Lampara", Principal.DGVTest.Rows(2).Cells("Articulos").Value)
        ' Fill keeps SQLite's integer type for Id. A later comparison with rows read back from the
        ' database depends on this.
        Assert.Equal(GetType(Long), Principal.MisDatos.Tables("TProductos").Columns("Id").DataType)
    End Sub

    <Fact>
    Public Sub CargarConDataReaderMuestraLasFilasComoTexto()
        Principal.BCargarDataReader.PerformClick()
        Dim Tabla As DataTable = Principal.MisDatos.Tables("TProductos")
        Assert.Equal(3, Tabla.Rows.Count)
        Assert.Equal(6, Principal.DGVTest.ColumnCount)
        ' Unlike the adapter load, the reader path stores every value as a string, so Id 3 arrives
        ' as "3".
        Assert.Equal("3", Tabla.Rows(2)("Id"))
        MuestraLosArticulos()
    End Sub

    <Fact>
    Public Sub LecturaCircularMueveTodoYDaLaVuelta()
        Boton("BSiguiente").PerformClick() ' sin tabla no hace nada
        Principal.BCargarAdapter.PerformClick()
        ' From the first row, BAnterior wraps to the last (index 2), and BSiguiente then wraps
        ' back to 0.
        Boton("BAnterior").PerformClick()
        MuestraLaFila(2, "Lampara", "7", "Verde")
        Boton("BSiguiente").PerformClick()
        MuestraLaFila(0, "Mesa", "5", "Rojo")
        Boton("BSiguiente").PerformClick()
        MuestraLaFila(1, "Silla", "10", "Azul")
        Boton("BUltimo").PerformClick()
        ' BUltimo goes to index 2, and one step back lands on 1.
        Boton("BAnterior").PerformClick()
        MuestraLaFila(1, "Silla", "10", "Azul")
        Boton("BPrimero").PerformClick()
        MuestraLaFila(0, "Mesa", "5", "Rojo")
    End Sub

    <Fact>
    Public Sub ElegirUnArticuloMueveLosOtrosControles()
        Principal.BCargarAdapter.PerformClick()
        ' Changing the list selection must move the grid, the combo and the text boxes to the same
        ' row. The combo does the same at 258.
        Principal.LBTest.SelectedIndex = 2
        MuestraLaFila(2, "Lampara", "7", "Verde")
        Principal.CBTest.SelectedIndex = 1
        MuestraLaFila(1, "Silla", "10", "Azul")
    End Sub

    <Fact>
    Public Sub AgregarUnProductoLoGuardaYLoMuestra()
        Principal.BCargarAdapter.PerformClick()
        Dim Fallo As Exception = Nothing
        For Each Producto As String In {"Banco", "Cama"}
            Dim Fecha As String = Nothing
            ' BAgregar opens FAgregarProducto as a modal dialog, so PerformClick returns only
            ' after the dialog closes. This action runs inside the dialog's own loop, fills the
            ' fields and presses OK.
            AlProximoReposo(Sub()
                                With MyProject.Forms.FAgregarProducto
                                    ' Read before anything is typed: the dialog's prefilled update
                                    ' time, which 285 checks lies within the last minute.
                                    Fecha = .TBActualizacion.Text
                                    .TBProducto.Text = Producto
                                    .TBStock1.Text = "4"
                                    .TBStock2.Text = "8"
                                    .TBColor.Text = "Blanco"
                                    If Producto = "Banco" Then ' a save that fails leaves the next one working
                                        ' With the table renamed away, the insert fails.
                                        ' Record.Exception catches it, and the rename back lets
                                        ' the OK at 280 save normally on the same open dialog.
                                        Consulta("ALTER TABLE TProductos RENAME TO Apartada")
                                        Fallo = Record.Exception(Sub() .BOK.PerformClick())
                                        Consulta("ALTER TABLE Apartada RENAME TO TProductos")
                                    End If
                                    .BOK.PerformClick()
                                End With
                            End Sub)
            Principal.BAgregar.PerformClick()

            Assert.InRange(Date.Parse(Fecha), Now.AddMinutes(-1), Now)
            Assert.False(MyProject.Forms.FAgregarProducto.Visible)
            ' The newest row is the one with the highest Id.
            Dim Guardada As Object() = Consulta("SELECT * FROM TProductos WHERE Id = (SELECT MAX(Id) FROM TProductos)")
            ' Skip(1) drops Id. The stocks are saved as the text typed, and the date as the exact
            ' text shown in the dialog.
            Assert.Equal(New Object() {Producto, "4", "8", "Blanco", Fecha}, Guardada.Skip(1))
            Dim Filas As DataRowCollection = Principal.MisDatos.Tables("TProductos").Rows
            ' The in-memory row must equal the stored row, Id included. So the form adds the saved
            ' row with its database Id rather than some other numbering.
            Assert.Equal(Guardada, Filas(Filas.Count - 1).ItemArray)
            Assert.Equal(Producto, Principal.LBTest.GetItemText(Principal.LBTest.Items(Principal.LBTest.Items.Count - 1)))
            Assert.Equal(Producto, Principal.CBTest.GetItemText(Principal.CBTest.Items(Principal.CBTest.Items.Count - 1)))
        Next
        ' 3 loaded rows plus Banco and Cama make 5. The failed first attempt added nothing, and
        ' the grid counts one extra row for new entries.
        Assert.Equal(5, Principal.DGVTest.Rows.Count - 1)
        ' Proves that the first OK really failed, so the check at 290 covers recovery after a
        ' failed save.
        Assert.NotNull(Fallo)
    End Sub

    <Fact>
    Public Sub SinProductoOColorNoSeGuardaNada()
        Principal.BCargarAdapter.PerformClick()
        Dim Mensajes As New List(Of Form)
        Dim SigueAbierta As New List(Of Boolean)
        AlProximoReposo(Sub()
                            With MyProject.Forms.FAgregarProducto
                                ' First a missing product, then a missing color. Each should raise
                                ' a message and keep the dialog open.
                                For Each Campos As String() In {New String() {"", "Rojo"}, New String() {"Mesa", ""}}
                                    .TBProducto.Text = Campos(0)
                                    .TBColor.Text = Campos(1)
                                    ' The handler removes itself after one run, so one is queued
                                    ' for each OK. It closes the message window, the last of
                                    ' Application.OpenForms.
                                    AlProximoReposo(Sub()
                                                        Mensajes.Add(Application.OpenForms(Application.OpenForms.Count - 1))
                                                        Mensajes(Mensajes.Count - 1).Close()
                                                    End Sub)
                                    .BOK.PerformClick()
                                    SigueAbierta.Add(.Visible)
                                Next
                                ' Closing the dialog ends its modal loop, which lets the click at
                                ' 318 return.
                                .Close()
                            End With
                        End Sub)
        Principal.BAgregar.PerformClick()
        Assert.Equal(2, Mensajes.Count)
        Assert.DoesNotContain(MyProject.Forms.FAgregarProducto, Mensajes)
        Assert.Equal({True, True}, SigueAbierta)
        ' SQLite's COUNT gives an Int64, hence 3L.
        Assert.Equal(3L, Consulta("SELECT COUNT(*) FROM TProductos")(0))
        Assert.Equal(3, Principal.MisDatos.Tables("TProductos").Rows.Count)
    End Sub

    <Fact>
    Public Sub ElColorSeIntroduceEnSuDialogo()
        Dim VaciaSigueAbierta As Boolean
        AlProximoReposo(Sub()
                            With MyProject.Forms.FAgregarProducto
                                ' Focus goes to the product box first, so moving it to TBColor at
                                ' 341 is a real focus change. That change is what opens
                                ' FIntroducirColor.
                                .TBProducto.Focus()
                                .TBProducto.Text = "Mesa"
                                AlProximoReposo(Sub()
                                                    With MyProject.Forms.FIntroducirColor
                                                        ' OK with an empty color must leave the color dialog
                                                        ' open. OK after "Verde" closes it and copies the
                                                        ' text into FAgregarProducto's TBColor.
                                                        .BOK.PerformClick()
                                                        VaciaSigueAbierta = .Visible
                                                        .TBColor.Text = "Verde"
                                                        .BOK.PerformClick()
                                                    End With
                                                End Sub)
                                .TBColor.Focus()
                                .Close()
                            End With
                        End Sub)
        Principal.BAgregar.PerformClick()
        Assert.True(VaciaSigueAbierta)
        Assert.False(MyProject.Forms.FIntroducirColor.Visible)
        Assert.Equal("Verde", MyProject.Forms.FAgregarProducto.TBColor.Text)
    End Sub

    ''' <summary>
    ''' Finds a button by its control name on the main form. Names that are not found give Nothing.
    ''' </summary>
    Private Function Boton(ByVal Nombre As String) As Button
        Return CType(Principal.Controls(Nombre), Button)
    End Function

    ' After a load: the list and combo hold the articles, the text boxes show the first row.
    Private Sub MuestraLosArticulos()
        ' GetItemText gives the text shown for each bound item, in display order.
        Assert.Equal({"Mesa", "Silla", "Lampara"}, Principal.LBTest.Items.Cast(Of Object).Select(Function(o) Principal.LBTest.GetItemText(o)))
        Assert.Equal({"Mesa", "Silla", "Lampara"}, Principal.CBTest.Items.Cast(Of Object).Select(Function(o) Principal.CBTest.GetItemText(o)))
        Assert.Equal("5", Principal.TBTest.Text)
        Assert.Equal("Rojo", Principal.TBColor.Text)
    End Sub

    ' The grid, list, combo and both text boxes all stand on the same row.
    Private Sub MuestraLaFila(ByVal Indice As Integer, ByVal Articulo As String, ByVal Stock As String, ByVal Color As String)
        Assert.Equal(Indice, Principal.DGVTest.CurrentRow.Index)
        Assert.Equal(Indice, Principal.LBTest.SelectedIndex)
        Assert.Equal(Articulo, Principal.LBTest.Text)
        Assert.Equal(Articulo, Principal.CBTest.Text)
        Assert.Equal(Stock, Principal.TBTest.Text)
        Assert.Equal(Color, Principal.TBColor.Text)
    End Sub

End Class
