' Collects a price list's name and validity dates, shows the rows it covers in a grid, and writes
' a header row plus one detail row per grid row to the local database. The idTarifa field ties the
' steps together: zero means a new list, and otherwise CargarCookie loads that list into the
' labels and grid. The labels, not the input controls, hold the values that are saved:
' cmdAceptarNombre copies the name and dates into them and hides the name step, and cmdAceptar
' then calls CrearTarifa, which reads the labels and every grid row.
Imports Utilidades
Imports ConfRegional
Imports PanelTactil

Partial Public Class frmAltaTarifa
    Inherits System.Windows.Forms.Form

#Region "Coookie"

    ''' <summary>
    ''' Needs idTarifa set beforehand. It fills the labels from the header, with dates in the
    ''' machine's short date, and then rebuilds the grid from the detail rows.
    ''' </summary>
    Private Sub CargarCookie()
        'Obtengo todos los datos de la tarifa
        Dim datos As DataTableReader
        Dim consulta As String = "SELECT * From ListaPrecios Where idLista = " + idTarifa.ToString()
        datos = bd.ConsultaBD_DataTableReader(consulta)

        If datos.Read() Then
            lblNomTarifa.Text = datos("Nombre")
            lblDesde.Text = Format(datos("desde"), "Short Date")
            lblHasta.Text = Format(datos("hasta"), "Short Date")
            ' Editing starts on the products step, with the saved name and dates.
            frHijo.Visible = False
        End If

        Dim consultaDetalle As String = "Select * from ListaDetalle where idLista = " + idTarifa.ToString()

        ' This is a substring match on the engine name. These four engines also read the detail
        ' rows from ListaDetalle, the table that CrearTarifa writes them to.
        If MotorBD.Contains("SqlServer") Or MotorBD.Contains("Access") Or MotorBD.Contains("MySql") Or MotorBD.Contains("SqLite") Then
            consultaDetalle = "Select * from ListaDetalle where idLista = " + idTarifa.ToString()
        End If

        datos = bd.ConsultaBD_DataTableReader(consultaDetalle)
        ' Clearing first keeps a reload from appending duplicate rows.
        gridSeleccionados.Rows.Clear()

        While datos.Read()
            gridSeleccionados.Rows.Add()
            ' The row just added is the last one, at index RowCount - 1, and its cells are filled
            ' by column name. The detail row's ID stays in the row's Tag, out of the saved cells.
            Dim fila As DataGridViewRow = gridSeleccionados.Rows(gridSeleccionados.RowCount - FILA_AUX)
            fila.Cells(columna_c_producto).Value = datos("TipoCategoria")
            fila.Cells(columna_cod_producto).Value = datos("idCategoria")
            fila.Cells(columna_descripcion).Value = datos("Referencia")
            fila.Cells(columna_precio).Value = datos("Precio")
            fila.Tag = datos("ID")

            If MotorBD.Contains("SqlServer") Or MotorBD.Contains("Access") Or MotorBD.Contains("MySql") Or MotorBD.Contains("SqLite") Then
                ' Only values longer than four characters count as a code. For example, "ABCDE"
                ' (length 5) triggers the lookup, while "NO" leaves the Imagen and Nombre cells
                ' unset.
                If datos("ConDescuento").ToString().Length > 4 Then
                    fila.Cells(DB_CODCABECERA).Value = datos("ConDescuento")
                    ' This calls the overload, which may overwrite the code cell set above with the
                    ' joined row's IDcategoria.
                    CargarCookie(idTarifa, datos("ConDescuento"), fila)
                End If
            End If
        End While

    End Sub

    ''' <summary>
    ''' Finds the TAR-type detail row of list idCookie whose Referencia equals codigo, joined to
    ''' Tarifa, and writes its name into the row. Single quotes in codigo are doubled inside the
    ''' literal. Only the first match is used, and if nothing matches the row is left unchanged.
    ''' </summary>
    Private Sub CargarCookie(ByVal idCookie As Long, ByVal codigo As String, ByVal fila As DataGridViewRow)

        Dim consulta As String
        consulta = "SELECT *" + _
                    " From ListaDetalle" + _
                    " INNER JOIN Tarifa ON Tarifa.idTarifa = Listadetalle.IDCategoria" + _
                    " Where listadetalle.TipoCategoria = 'TAR'" + _
                    " AND idLista = " + idCookie.ToString() + _
                    " AND Referencia='" + Replace(codigo, "'", "''") + "'"
        Dim datos As DataTableReader
        datos = bd.ConsultaBD_DataTableReader(consulta)
        If datos.Read() Then
            fila.Cells("Nombre").Value = datos("Nombre")
            fila.Cells(columna_cod_producto).Value = datos("IDcategoria")
        End If

    End Sub

#End Region

#Region "Crear Lista"

    ''' <summary>
    ''' Returns the highest idLista plus one. A table with no rows yields DBNull, which becomes 0
    ''' and so gives 1. A maximum of 41 gives 42.
    ''' </summary>
    Private Function SiguienteCodigo() As Long

        SiguienteCodigo = 0

        Dim juego As DataTableReader

        Dim sql As String = "SELECT max(idLista) AS ultimo FROM Listaprecios"
        juego = bd.ConsultaBD_DataTableReader(sql)

        If juego.Read Then
            SiguienteCodigo = IIf(IsDBNull(juego.Item("ultimo")), 0, juego.Item("ultimo"))
        End If
        SiguienteCodigo = SiguienteCodigo + 1
    End Function

    Private Sub CrearTarifa()

        Dim registro As String

        If idTarifa = 0 Then

            'Es una lista nueva, generar codigo y guardarla.
            idTarifa = SiguienteCodigo()

            registro = "IDLista='" & idTarifa & "'"
            registro = registro & ",Nombre='" & Replace(lblNomTarifa.Text, "'", "''") & "'"
            ' Fecha is today's date in the current culture's short format. The desde and hasta
            ' values are whatever text the labels hold.
            registro = registro & ",Fecha='" & DateTime.Now.ToShortDateString & "'"
            registro = registro & ",desde='" & lblDesde.Text & "'"
            registro = registro & ",hasta='" & lblHasta.Text & "'"
            bd.Insert_BD_Local("ListaPrecios", registro, GestionRestaurante, EstadoRegistro, "")

        Else

            ' When editing, the old header is deleted and inserted again with the same fields. The
            ' old detail rows are then deleted, and the loop below inserts the current ones in
            ' both branches.
            bd.Delete_BD_Local("ListaPrecios", GestionRestaurante, EstadoRegistro, "IDLista='" & idTarifa & "'")

            registro = "IDLista='" & idTarifa & "'"
            registro = registro & ",Nombre='" & Replace(lblNomTarifa.Text, "'", "''") & "'"
            registro = registro & ",Fecha='" & DateTime.Now.ToShortDateString & "'"
            registro = registro & ",desde='" & lblDesde.Text & "'"
            registro = registro & ",hasta='" & lblHasta.Text & "'"
            bd.Insert_BD_Local("ListaPrecios", registro, GestionRestaurante, EstadoRegistro, "")

            'Si existe la tarifa, borramos el anterior detalles y creamos los nuevos detalles en ListaDetalle
            bd.Delete_BD_Local("ListaDetalle", GestionRestaurante, EstadoRegistro, "IDLista='" & idTarifa & "'")

        End If

        ' Each grid row becomes one ListaDetalle insert tagged with idTarifa. Referencia is
        ' written only for the same engines that CargarCookie reads it for.
        For Each fila As DataGridViewRow In gridSeleccionados.Rows

            registro = "IDLista='" & idTarifa & "'"
            registro = registro & ",TipoCategoria='" & fila.Cells(columna_c_producto).Value & "'"
            registro = registro & ",idCategoria='" & fila.Cells(columna_cod_producto).Value & "'"
            registro = registro & ",Precio='" & fila.Cells(columna_precio).Value & "'"

            If MotorBD.Contains("SqlServer") Or MotorBD.Contains("Access") Or MotorBD.Contains("MySql") Or MotorBD.Contains("SqLite") Then
                registro = registro & ",Referencia='" & Replace(Convert.ToString(fila.Cells(columna_descripcion).Value), "'", "''") & "'"
            End If

            bd.Insert_BD_Local("ListaDetalle", registro, GestionRestaurante, EstadoRegistro, "")

        Next

    End Sub

#End Region

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click

        ' The save runs first, so if it throws, DialogResult is not set and the form stays open.
        CrearTarifa()

        Me.DialogResult = DialogResult.OK

        Me.Close()

    End Sub

    ''' <summary>
    ''' Both cancel buttons share this handler, and nothing is written.
    ''' </summary>
    Private Sub cmdCancelarNombre_Click(sender As Object, e As EventArgs) Handles cmdCancelarNombre.Click, cmdCancelarDescuento.Click

        Me.DialogResult = DialogResult.Cancel

        Me.Close()

    End Sub

    ''' <summary>
    ''' Copies the inputs into the labels that CrearTarifa later reads, then hides the name step and
    ''' leaves the products step on screen.
    ''' </summary>
    Private Sub cmdAceptarNombre_Click(sender As Object, e As EventArgs) Handles cmdAceptarNombre.Click
        lblNomTarifa.Text = txtNomTarifa.Text
        lblDesde.Text = dtpDesde.Value.ToShortDateString
        lblHasta.Text = dtpHasta.Value.ToShortDateString

        frHijo.Visible = False
        frProductos.Visible = True

    End Sub

    ''' <summary>
    ''' The sender is used late-bound, so the same code serves all three text boxes.
    ''' </summary>
    Private Sub txtNomTarifa_Gotfocus(sender As Object, e As EventArgs) Handles txtNomTarifa.GotFocus, ct_buscar_n.GotFocus, ct_buscar_c.GotFocus
        sender.BackColor = ConfGeneral.ObtenerColor_Foco

        sender.SelectAll()
    End Sub
    Private Sub txtNomTarifa_LostFocus(sender As Object, e As EventArgs) Handles txtNomTarifa.LostFocus, ct_buscar_n.LostFocus, ct_buscar_c.LostFocus
        sender.BackColor = ConfGeneral.ObtenercolorTextBox
    End Sub

    ''' <summary>
    ''' Returns an empty string when no list matches, and closes the reader in either case.
    ''' </summary>
    Private Function ObtenerNombreTarifa(ByVal id As Long) As String
        ObtenerNombreTarifa = ""

        Dim datos As DataTableReader

        datos = bd.ConsultaBD_DataTableReader("Select Nombre from Listaprecios where IDLista = " & id & "")

        If datos.Read Then
            ObtenerNombreTarifa = datos("Nombre")
        End If
        datos.Close()
    End Function

    ''' <summary>
    ''' First looks for Imagen by both id and code. If that yields an empty string, it falls back to
    ''' the TipoCategoria of the first product matching the id alone. The result is an empty string
    ''' if neither query returns a row.
    ''' </summary>
    Private Function ObtenerImagen(ByVal idproducto As Long, ByVal Codigo As String) As String

        ObtenerImagen = ""

        Dim datos As DataTableReader

        datos = bd.ConsultaBD_DataTableReader("Select Imagen from productos where idProducto = '" & idproducto & "' AND Codigo = '" & Replace(Codigo, "'", "''") & "'")

        If datos.Read Then
            ObtenerImagen = datos("Imagen")
        End If

        datos.Close()

        If ObtenerImagen.Length = 0 Then
            datos = bd.ConsultaBD_DataTableReader("Select * from productos where idProducto = " & idproducto)

            If datos.Read Then
                ObtenerImagen = datos("TipoCategoria")
            End If

            datos.Close()
        End If

    End Function

End Class
