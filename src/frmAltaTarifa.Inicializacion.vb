' The dialog's start-up: builds the controls, creates the product grid's binding source, and loads
' the products, the supplier buttons and, when editing, the saved list.
Partial Public Class frmAltaTarifa

    Private Sub InicializarVariables()
        InitializeComponent()
        bs = New BindingSource
    End Sub

    ''' <summary>
    ''' modo 1 loads the products and the supplier buttons.
    ''' </summary>
    Private Sub CargaInicial(ByVal modo As Integer)
        Fill_GridProductos()
        Crear_Proveedores_Lista()
    End Sub

    ''' <summary>
    ''' Starts with the products of every supplier, as the catch-all button shows them.
    ''' </summary>
    Private Sub CargarUnProductoBoton()
        Filtrar_DataGridView(bd_cClaseComp, bd_blancoConNroCrist)
    End Sub

    Private Sub CargarConsultaSeleccionados()
        If idTarifa <> 0 Then CargarCookie()
    End Sub

    Private Sub BuscarProductoPorCodigo()
        Fill_GridBusqueda()
    End Sub

    Private Sub BorrarFallosGrid()
        Fill_GridProductos()
    End Sub

End Class
