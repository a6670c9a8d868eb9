' Drives a tariff-building form: the user narrows a product grid, opens an entry panel for one
' product with its price, and confirms it into a second grid of chosen products. Typing a name
' re-filters through the BindingSource field, while Enter in the code box runs a code search.
' Clicking a product cell fills the entry panel and keeps that row in lblCodProducto.Tag.
' Confirming the panel copies its labels into a new selected row and highlights that source row.
' The validity dates switch between pickers and read-only labels through a pair of buttons.
#Region " Imports "

Imports System.Data.SqlClient
Imports PanelTactil.frmPanelTactil
Imports Utilidades
Imports ListasPrecios.constantes
Imports ConfRegional

#End Region

Partial Public Class frmAltaTarifa
    Inherits System.Windows.Forms.Form

#Region "PROPIEDADES"

#End Region

#Region "METODOS PUBLICOS"

    ' --------------------------------------------------------------------------------
    '
    ' *  FUNCTION:      Filtrar_DataGridView
    ' *  DESCRIPCION:   Sobrecarga el filtro de un DataGridView poniendo un "LIKE '%valor%'"
    ' *                 en alguno de los campos de codigo o descripcion
    ' *
    ' *  PARAMETROS:
    ' *    ENTRADA:
    ' *     IN  :  campo     = columna del DataGridView por la que se va a filtrar
    ' *     IN  :  valor     = valor de filtro
    ' *
    ' *  RETORNO:        Integer = Número de líneas del DataGridView cuyo grid filtrado
    ' *
    ' --------------------------------------------------------------------------------
    Public Function Filtrar_DataGridView(campo As String, valor As String) As Integer

        ' Until the BindingSource has a data source there is nothing to filter, so the function
        ' returns SIN_CONTADOR and leaves both grids untouched.
        If bs.DataSource Is Nothing Then
            Return SIN_CONTADOR
        End If

        Try
            ' Stays empty when valor is VACIO or campo matches none of the cases, so the
            ' assignment below then clears any earlier filter and shows every row.
            Dim Filtro As String = String.Empty

            Select Case UCase(campo)
                Case NOMBRE_PRODUCTO
                    If valor <> VACIO Then
                        ' Single quotes are doubled so the value stays inside the filter literal;
                        ' for example, O'Brien becomes c_nombre like '%O''Brien%'.
                        Filtro = String.Format("c_nombre like '%{0}%'", Replace(valor, "'", "''"))
                    End If
                Case DESCRIPCION_PRODUCTO
                    If valor <> VACIO Then
                        Filtro = String.Format("c_descripcion like '%{0}%'", Replace(valor, "'", "''"))
                    End If
                Case COD_PRODUCTO
                    If valor <> VACIO Then
                        ' Unlike the name and description cases, there is no trailing wildcard, so
                        ' only codes ending with the typed text match.
                        Filtro = String.Format("c_codigo like '%{0}'", Replace(valor, "'", "''"))
                    End If
            End Select

            bs.Filter = Filtro

            ' Rebinding the grid makes it show the filtered view, and Count then gives the number
            ' of rows that pass the filter.
            gridProductos.DataSource = bs.DataSource
            Return bs.Count
        Catch ex As Exception
        End Try

        ' Reached only when the filter expression or rebinding throws, because the exception is
        ' swallowed.
        Return SIN_CONTADOR
    End Function

#End Region


#Region "DEFINICIONES"

#End Region


#Region "CONTROLES"

    ' Buscadores
    Private Sub ct_buscar_c_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ct_buscar_c.KeyPress
        ' A code search runs only on Enter and only when the box is longer than GRID_VACIO, not on
        ' every keystroke.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            If ct_buscar_c.Text.Length > GRID_VACIO Then
                BuscarProductoPorCodigo()
            End If
        End If
    End Sub

    Private Sub ct_buscar_n_TextChanged(sender As Object, e As EventArgs) Handles ct_buscar_n.TextChanged
        ' Unlike the code box, the name box filters on every change, and the returned count is
        ' ignored.
        Filtrar_DataGridView(NOMBRE_PRODUCTO, ct_buscar_n.Text)
    End Sub

    ' Grid de artículos
    Private Sub gridProductos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridProductos.CellClick
        Dim fila As DataGridViewRow

        ' A click on a column header has a negative row index and picks no product.
        If e.RowIndex < GRID_VACIO Then Exit Sub
        fila = gridProductos.Rows(e.RowIndex)

        lblCodProducto.Text = CStr(fila.Cells(DB_CODIGO).Value)
        ' This row is what cmdAceptarProducto_Click later highlights; the row itself is kept, so a
        ' later filter or sort cannot make it point at another product.
        lblCodProducto.Tag = fila
        txtNuevoPrecio.Text = VACIO
        lblNomProducto.Text = CStr(fila.Cells(DB_DESCRIPCION).Value)
        ' The product name is held in the Tag because cmdAceptarProducto_Click writes it to the
        ' columna_c_producto cell, while the label itself shows the description.
        lblNomProducto.Tag = fila.Cells(DB_NOMBRE).Value
        txtPrecioStandar.Text = CStr(fila.Cells(DB_PRECIO_STANDAR).Value)
        frNuevoProducto.Visible = True
        frTallas.Visible = False
        ' Reset on every click, so a size, colour or header code from an earlier product does not
        ' carry over when this one has none.
        frTallas.Tag = VACIO
        lblTalla.Text = VACIO
        lblColor.Text = VACIO

        ' Size and colour details appear only when the clicked column is one of the size columns;
        ' clicking any other column of the same row leaves frTallas hidden.
        If (COLUMNA_TALLA.Contains(gridProductos.Columns(e.ColumnIndex).Name) Or
            COLUMNA_TALLA_ABV.Contains(gridProductos.Columns(e.ColumnIndex).Name) Or
                COLUMNA_TALLA_STR.Contains(gridProductos.Columns(e.ColumnIndex).Name) Or
                    COLUMNA_TALLA_NUM.Contains(gridProductos.Columns(e.ColumnIndex).Name)) Then
            If (fila.Cells(DB_TALLA).Value.ToString.Length > GRID_VACIO) Then
                lblTalla.Text = CStr(fila.Cells(DB_TALLA).Value)
                frTallas.Visible = True
            End If
            If (fila.Cells(DB_COLOR).Value.ToString.Length > GRID_VACIO) Then
                lblColor.Text = CStr(fila.Cells(DB_COLOR).Value)
                frTallas.Visible = True
                ' The header code is stored only when a colour is present, and it travels to the
                ' selected grid through frTallas.Tag.
                frTallas.Tag = fila.Cells(DB_CODCABECERA).Value
            End If
        End If

        txtNuevoPrecio.Focus()

    End Sub

    ' Boton que cierra el panel de producto
    Private Sub cmdCancelarProducto_Click(sender As Object, e As EventArgs) Handles cmdCancelarProducto.Click
        frNuevoProducto.Visible = False
    End Sub

    ' Boton que confirma los datos en el panel de productos
    Private Sub cmdAceptarProducto_Click(sender As Object, e As EventArgs) Handles cmdAceptarProducto.Click

        Dim iNumFila As Integer

        ' Añadimos una fila la grid de papel nuevo
        gridSeleccionados.Rows.Add()
        ' Rows.Add appends a row, and subtracting FILA_AUX from RowCount gives the index of that
        ' new row.
        iNumFila = gridSeleccionados.RowCount - FILA_AUX

        ' Le añadimos las columnas
        With gridSeleccionados.Rows(iNumFila)
            .Cells(columna_cod_producto).Value = lblCodProducto.Text
            .Cells(columna_descripcion).Value = lblNomProducto.Text
            ' The price is stored as typed text; it is not parsed or checked against the standard
            ' price here.
            .Cells(columna_precio).Value = txtNuevoPrecio.Text
            .Cells(columna_c_producto).Value = lblNomProducto.Tag

            ' Y guardamos los datos adicionales
            .Cells(DB_TALLA).Value = lblTalla.Text
            .Cells(DB_COLOR).Value = lblColor.Text
            .Cells(DB_CODCABECERA).Value = frTallas.Tag
        End With

        ' Marks the source row so the user can see which products are already in the tariff.
        CType(lblCodProducto.Tag, DataGridViewRow).DefaultCellStyle.BackColor = ObtenerColor_Resalto

        ' Ocultamos el panel
        frNuevoProducto.Visible = False

        ' Y vuelve a buscar cuando entra en el grid
        ct_buscar_c.Focus()

    End Sub

    ' Boton para mostrar el control de fecha
    Private Sub cmdAceptarFechas_Click(sender As Object, e As EventArgs) Handles cmdAceptarFechas.Click
        ' Short-date formatting follows the current culture, so the label text depends on regional
        ' settings.
        lblDesde.Text = dtpDesdeAux.Value.ToShortDateString
        lblHasta.Text = dtpHastaAux.Value.ToShortDateString

        lblDesde.Visible = True
        lblHasta.Visible = True

        ' Together with cmdCambiarFechas_Click this toggles between editing mode, with pickers
        ' visible, and display mode, with labels visible; exactly one of the two buttons is shown
        ' at a time.
        dtpDesdeAux.Visible = False
        dtpHastaAux.Visible = False
        cmdAceptarFechas.Visible = False
        cmdCambiarFechas.Visible = True
    End Sub

    ' Boton para poder modificar las fechas
    Private Sub cmdCambiarFechas_Click(sender As Object, e As EventArgs) Handles cmdCambiarFechas.Click
        lblDesde.Visible = False
        lblHasta.Visible = False

        dtpDesdeAux.Visible = True
        dtpHastaAux.Visible = True
        cmdAceptarFechas.Visible = True
        cmdCambiarFechas.Visible = False
    End Sub

    ' Boton de ayuda
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The help path is built from the startup folder, the help directory, the form title with
        ' TEXTO_TARIFA removed and lower-cased, and the AYUDA_ALT_TARIFAS suffix; the file opens
        ' in its associated program only if it exists.
        If System.IO.File.Exists(Application.StartupPath & DIRECTORIO_AYUDA & LCase(Replace(lblTitulo.Text, TEXTO_TARIFA, VACIO)) & AYUDA_ALT_TARIFAS) Then
            Process.Start(Application.StartupPath & DIRECTORIO_AYUDA & LCase(Replace(lblTitulo.Text, TEXTO_TARIFA, VACIO)) & AYUDA_ALT_TARIFAS)
        End If
    End Sub

#End Region

#Region "TEXTBOX"

    ' Texto color cuando gana el foco
    Private Sub txtNuevoPrecio_GotFocus(sender As Object, e As EventArgs) Handles txtNuevoPrecio.GotFocus
        ' Paired with txtNuevoPrecio_LostFocus, which restores the normal text-box colour.
        DirectCast(sender, Control).BackColor = ObtenerColor_Foco
    End Sub

    ' textbox con formato numerico con decimales con 2 digitos
    Private Sub txtNuevoPrecio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNuevoPrecio.KeyPress

        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Enter confirms the panel just like the accept button; the handler is called with
            ' Nothing because it does not read its event arguments.
            cmdAceptarProducto_Click(sender, Nothing)
        Else
            Dim Obj As Comprobaciones = New Comprobaciones
            ' Every other key is passed to textoNumerico, and the character it returns replaces
            ' the typed one.
            e.KeyChar = Obj.textoNumerico(e.KeyChar, sender, DECIMALES)
        End If
    End Sub

    ' Formato de color cuando lo pierde el foco
    Private Sub txtNuevoPrecio_LostFocus(sender As Object, e As EventArgs) Handles txtNuevoPrecio.LostFocus
        ' The property is set through a late-bound call on the Object sender, unlike GotFocus,
        ' which casts to Control first.
        sender.BackColor = ObtenercolorTextBox
    End Sub

#End Region


#Region "GRID"

    ' Evento para el Botón de Borrar
    Private Sub gridSeleccionados_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridSeleccionados.CellClick
        ' Any click on a data row, from GRID_VACIO on, removes that row, whichever column is
        ' clicked; header clicks have a negative row index.
        If e.RowIndex >= GRID_VACIO Then
            gridSeleccionados.Rows.RemoveAt(e.RowIndex)
        End If

    End Sub

#End Region


#Region "CONTRUCTOR"

    Private Sub frmAltaTarifa_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Focus is set on Shown, because the form must be visible before a control can take focus.
        ct_buscar_c.Focus()
    End Sub
#End Region


#Region "COMPONENTES"

    Private Sub frHijo_Paint(sender As Object, e As PaintEventArgs) Handles frHijo.Paint

    End Sub


    Private Sub ct_buscar_c_TextChanged(sender As Object, e As EventArgs) Handles ct_buscar_c.TextChanged
        ' Clearing the code box calls BorrarFallosGrid; non-empty text does nothing until Enter is
        ' pressed.
        If ct_buscar_c.Text.Length = GRID_VACIO Then
            BorrarFallosGrid()
        End If
    End Sub


#End Region


End Class
