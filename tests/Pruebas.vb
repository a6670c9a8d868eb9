' Tests of what the two windows do, run by Main on the program's own databases beside it.
Imports System.Reflection
Imports ListasPrecios

''' <summary>
''' Main finds the tests by reflection, so adding a shared method whose name starts with Prueba_ is
''' enough to have it run.
''' </summary>
Module Pruebas
    ''' <summary>
    ''' AbrirPrincipal creates this once and it is then shared, so every test works on the same
    ''' databases and sees the rows the others wrote.
    ''' </summary>
    Private principal As frmPrincipal

    Function Main() As Integer
        Dim pasadas, fallidas As Integer
        ' Reflection returns the methods in no set order, so tests that need the main window open
        ' it themselves through AbrirPrincipal or NuevaTarifa.
        For Each prueba As MethodInfo In GetType(Pruebas).GetMethods(BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public)
            If Not prueba.Name.StartsWith("Prueba_") Then Continue For
            Try
                prueba.Invoke(Nothing, Nothing)
                pasadas += 1
            Catch ex As TargetInvocationException
                fallidas += 1
                Console.WriteLine("FAIL " & prueba.Name & ": " & ex.InnerException.Message)
            End Try
        Next
        Console.WriteLine(pasadas & " passed, " & fallidas & " failed")
        ' The exit code is 0 only when no test failed, and 1 otherwise.
        Return IIf(fallidas = 0, 0, 1)
    End Function

    Private Sub Comprobar(ByVal condicion As Boolean, ByVal mensaje As String)
        If Not condicion Then Throw New Exception(mensaje)
    End Sub

    Private Sub Pulsar(ByVal formulario As Object, ByVal manejador As String, Optional ByVal argumentos As EventArgs = Nothing)
        ' This calls a non-public handler by name with a Nothing sender and either the given
        ' arguments or EventArgs.Empty. A name the form does not declare makes GetMethod return
        ' Nothing and the call throw.
        formulario.GetType.GetMethod(manejador, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(formulario, New Object() {Nothing, If(argumentos, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row as Object. The tests compare it with = under late
    ''' binding, and an empty result throws, which fails the test.
    ''' </summary>
    Private Function Sql(ByVal consulta As String) As Object
        Dim lector As DataTableReader = cConexion.con.ConsultaBD_DataTableReader(consulta)
        lector.Read()
        Return lector(0)
    End Function

    ' Starts the main window as the program does, once for all tests.
    Private Function AbrirPrincipal() As frmPrincipal
        If principal Is Nothing Then
            principal = New frmPrincipal()
            principal.Show()
            ' The rows go in after the window is shown, so only dialogs opened later see them. The
            ' filter test's counts rest on exactly these two products and two suppliers.
            cConexion.con.Insert_BD_Local("Productos", "c_codigo='A-P1',c_nombre='Manzana',c_proveedor='P1'", "", "", "")
            cConexion.con.Insert_BD_Local("Productos", "c_codigo='B-P2',c_nombre='Pera',c_proveedor='P2'", "", "", "")
            cConexion.con.Insert_BD_Local("Proveedores", "pv_codigo='P1',pv_nombre='Uno'", "", "", "")
            cConexion.con.Insert_BD_Local("Proveedores", "pv_codigo='P2',pv_nombre='Dos'", "", "", "")
        End If
        Return principal
    End Function

    Private Function NuevaTarifa(ByVal nombre As String) As frmAltaTarifa
        AbrirPrincipal()
        ' Id 0 makes a new list, because CargarConsultaSeleccionados loads a saved one only for a
        ' non-zero id.
        Dim dialogo As New frmAltaTarifa(0)
        dialogo.Show()
        dialogo.txtNomTarifa.Text = nombre
        ' 5 January 2027 reads otherwise month first, so a date kept in one form only survives the edit.
        dialogo.dtpDesde.Value = New Date(2027, 1, 5)
        Pulsar(dialogo, "cmdAceptarNombre_Click")
        ' Row 0 is the first product shown. ModificarCargaYReemplazaDetalles expects it to be
        ' Manzana.
        Pulsar(dialogo, "gridProductos_CellClick", New DataGridViewCellEventArgs(0, 0))
        dialogo.txtNuevoPrecio.Text = "2,5"
        Pulsar(dialogo, "cmdAceptarProducto_Click")
        Return dialogo
    End Function

    Sub Prueba_GuardarListaLaMuestraEnPrincipal()
        Dim dialogo As frmAltaTarifa = NuevaTarifa("Verano")
        ' After the name step the products step is on screen: Aceptar is visible and front-most at its centre.
        Dim centro As Drawing.Point = dialogo.cmdAceptar.PointToScreen(New Drawing.Point(dialogo.cmdAceptar.Width \ 2, dialogo.cmdAceptar.Height \ 2))
        Dim delante As Control = dialogo
        ' Starting from the dialog, this keeps descending to the visible child that holds the
        ' button's centre. delante ends at the control actually on top there.
        While delante.GetChildAtPoint(delante.PointToClient(centro), GetChildAtPointSkip.Invisible) IsNot Nothing
            delante = delante.GetChildAtPoint(delante.PointToClient(centro), GetChildAtPointSkip.Invisible)
        End While
        Comprobar(dialogo.cmdAceptar.Visible AndAlso delante Is dialogo.cmdAceptar, "Aceptar on screen after the name step")
        ' A click on a column header of the product grid picks no product.
        Pulsar(dialogo, "gridProductos_CellClick", New DataGridViewCellEventArgs(0, -1))
        Pulsar(dialogo, "cmdAceptar_Click")
        Dim id As Long = Sql("SELECT IDLista FROM ListaPrecios WHERE Nombre = 'Verano'")
        ' Only one product was accepted and the header click added none, so the count must be 1.
        Comprobar(Sql("SELECT NumProductos FROM Tarifas WHERE identificador = " & id) = 1, "product count")
        Comprobar(Sql("SELECT Precio FROM ListaDetalle WHERE IDLista = " & id) = "2,5", "price")
        ' CargarTarifas is not public, so it is called through reflection to reload the main
        ' window's grid.
        principal.GetType.GetMethod("CargarTarifas", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(principal, Nothing)
        Dim nombres As New List(Of String)
        For Each fila As DataGridViewRow In principal.gridPromosDescuentos.Rows
            nombres.Add(fila.Cells("nombrePromo").Value)
        Next
        Comprobar(nombres.Contains("Verano"), "main grid lists the new list")
    End Sub

    Sub Prueba_ModificarCargaYReemplazaDetalles()
        Pulsar(NuevaTarifa("Otoño"), "cmdAceptar_Click")
        Dim id As Long = Sql("SELECT IDLista FROM ListaPrecios WHERE Nombre = 'Otoño'")
        Dim dialogo As New frmAltaTarifa(id)
        dialogo.Show()
        ' lblDesde must show the date set in NuevaTarifa, in this machine's short date format.
        Comprobar(dialogo.lblNomTarifa.Text = "Otoño" AndAlso dialogo.lblDesde.Text = New Date(2027, 1, 5).ToShortDateString, "name and date labels")
        Comprobar(dialogo.gridSeleccionados.RowCount = 1 AndAlso dialogo.gridSeleccionados.Rows(0).Cells("Precio").Value = "2,5", "selected grid")
        Pulsar(dialogo, "cmdAceptar_Click")
        ' A second save must replace the lines and the header; a count above 1 would mean they
        ' were added again.
        Comprobar(Sql("SELECT COUNT(*) FROM ListaDetalle WHERE IDLista = " & id) = 1, "details replaced")
        Comprobar(Sql("SELECT COUNT(*) FROM ListaPrecios WHERE IDLista = " & id) = 1, "header replaced")
        ' SQLite's date() gives year-month-day whatever the culture, so a day and month swapped on
        ' the way fails this check.
        Comprobar(Sql("SELECT date(desde) FROM ListaPrecios WHERE IDLista = " & id) = "2027-01-05", "dates kept")
        Comprobar(Sql("SELECT TipoCategoria FROM ListaDetalle WHERE IDLista = " & id) = "Manzana", "product name kept")
    End Sub

    Sub Prueba_QuitarProductoElegido()
        Dim dialogo As frmAltaTarifa = NuevaTarifa("Quitar")
        ' Clicking row 0 of the chosen grid removes the only product NuevaTarifa added.
        Pulsar(dialogo, "gridSeleccionados_CellClick", New DataGridViewCellEventArgs(0, 0))
        Comprobar(dialogo.gridSeleccionados.RowCount = 0, "first chosen product removed")
    End Sub

    Sub Prueba_F3YF4LlevanElFocoALasBusquedas()
        AbrirPrincipal()
        Dim dialogo As New frmAltaTarifa(0)
        dialogo.Show()
        Pulsar(dialogo, "cmdAceptarNombre_Click")
        dialogo.ct_buscar_c.Focus()
        ' A key goes through the focused box's own routing, as a pressed key does.
        Dim tecla As MethodInfo = GetType(Control).GetMethod("ProcessKeyMessage", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' ProcessKeyMessage is not public, so it is invoked by reflection. The message carries the
        ' key code in WParam for the box's handle.
        tecla.Invoke(dialogo.ct_buscar_c, New Object() {Message.Create(dialogo.ct_buscar_c.Handle, &H100, New IntPtr(Keys.F3), IntPtr.Zero)})
        Comprobar(dialogo.ct_buscar_n.Focused, "F3 moves the focus to the name search")
        tecla.Invoke(dialogo.ct_buscar_n, New Object() {Message.Create(dialogo.ct_buscar_n.Handle, &H100, New IntPtr(Keys.F4), IntPtr.Zero)})
        Comprobar(dialogo.ct_buscar_c.Focused, "F4 moves it back to the code search")
    End Sub

    Sub Prueba_EliminarBorraCabeceraYLineas()
        Pulsar(NuevaTarifa("Borrar"), "cmdAceptar_Click")
        Dim id As Long = Sql("SELECT IDLista FROM ListaPrecios WHERE Nombre = 'Borrar'")
        For Each tabla As String In {"Tarifas", "LineasTarifas", "ArticulosTarifas"}
            ' Delete_BD_Local appends the filter after WHERE as it stands, so the id goes straight
            ' into the SQL.
            cConexion.con.Delete_BD_Local(tabla, cConexion.cTablaDestino, cConexion.campoclave, "Identificador = " & id)
        Next
        Comprobar(Sql("SELECT COUNT(*) FROM ListaDetalle WHERE IDLista = " & id) = 0, "lines deleted")
        Comprobar(Sql("SELECT COUNT(*) FROM Tarifas WHERE identificador = " & id) = 0, "header deleted")
        ' A click on the grid's column header selects no list to delete or modify.
        Pulsar(principal, "gridPromosDescuentos_CellClick", New DataGridViewCellEventArgs(0, -1))
        ' Neither button may stay visible after a click on the header row.
        Comprobar(Not principal.cmdEliminar.Visible AndAlso Not principal.cmdModificar.Visible, "no list selected")
    End Sub

    Sub Prueba_FiltrosDeNombreYProveedor()
        AbrirPrincipal()
        Dim dialogo As New frmAltaTarifa(0)
        dialogo.Show()
        ' Only Pera matches the name; P1 owns only A-P1; the empty catch-all value matches both
        ' products.
        Comprobar(dialogo.Filtrar_DataGridView(NOMBRE_PRODUCTO, "Pera") = 1, "name filter")
        Comprobar(dialogo.Filtrar_DataGridView(bd_cClaseComp, "P1") = 1, "supplier filter")
        Comprobar(dialogo.Filtrar_DataGridView(bd_cClaseComp, bd_blancoConNroCrist) = 2, "catch-all shows every product")
        Comprobar(dialogo.panelProveedores.Controls.Count = 3, "catch-all and one button per supplier")
    End Sub

    Sub Prueba_RegistroConComillas()
        AbrirPrincipal()
        ' The parse stops only at a lone quote, so the comma and = inside the value do not split
        ' it. Each doubled quote adds one quote, giving O'Brien, y='x'.
        cConexion.con.Insert_BD_Local("ListaPrecios", "IDLista='900',Nombre='O''Brien, y=''x'''", "", "", "")
        Comprobar(Sql("SELECT Nombre FROM ListaPrecios WHERE IDLista = 900") = "O'Brien, y='x'", "quoted values")
    End Sub

    Sub Prueba_PrecioSoloNumerico()
        ' The separator sits at position 1 of a four-character text, so 4 - 1 = 3 exceeds 2
        ' decimals and a third decimal is refused while the caret is at the end.
        Dim caja As New TextBox With {.Text = "2" & Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator & "55"}
        caja.SelectionStart = caja.Text.Length
        Dim comprobaciones As New Utilidades.Comprobaciones
        Comprobar(comprobaciones.textoNumerico("a"c, caja, 2) = Chr(0), "letter refused")
        Comprobar(comprobaciones.textoNumerico("7"c, caja, 2) = Chr(0), "third decimal refused")
        ' With the caret before the separator, the decimal limit does not apply.
        caja.SelectionStart = 0
        Comprobar(comprobaciones.textoNumerico("7"c, caja, 2) = "7"c, "digit before separator")
    End Sub

    Sub Prueba_ColoresSeGuardanPorEquipo()
        Dim formulario As frmPrincipal = AbrirPrincipal()
        Pulsar(formulario, "fr_Zoom2_Click")
        ' With no Colores row for this machine the index starts at 0. One step makes it 1, which
        ' is SteelBlue in Esquemas, and that 1 is kept.
        Comprobar(formulario.fr_cabecera.BackColor = Drawing.Color.SteelBlue AndAlso Sql("SELECT Indice FROM Colores") = 1, "scheme changed and kept")
    End Sub
End Module
