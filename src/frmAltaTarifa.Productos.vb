' Loads product lines into gridProductos and builds the touch panel of supplier buttons that
' filter it. Fill_GridProductos loads every line and Fill_GridBusqueda loads the lines matching the
' search box. Both fill one DataSet table in two passes and bind both the grid and the
' BindingSource bs to it.
' Users holding one of four levels get an extra joined query and name-correction passes, while
' others get only the plain line query. Crear_Proveedores_Lista builds a leading catch-all button
' plus one button per supplier, and each button's ClickBoton event goes to
' mostrar_productos_X_Proveedor, which reads the button's Valor to choose the filter code.
Imports System.Data.OleDb

Partial Public Class frmAltaTarifa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' After each fill this points at the same DataTable as the grid, so both share one data
    ''' source.
    ''' </summary>
    Private bs As BindingSource

    Private Sub Fill_GridProductos()
        ' Or does not short-circuit, so all four Contains checks run; a user matching none of
        ' these levels takes the Else branch.
        If nivelUsuario.Contains(nivelAdmin) Or nivelUsuario.Contains(nivelGerente) Or nivelUsuario.Contains(nivelEnc) Or nivelUsuario.Contains(nivelUsu) Then 'agregado
            'CONSULTA
            Dim consulta As String = bd_fecha & "select " & bd_cLinVtasG & ", " & bd_cLiNombreLinVtasG & " from " & bd_tclVtasG & " join " & bd_tcbs & " on " & bd_tcbsCodProv & " = " & bd_cLinVtasG & " join " & bd_tcbd & " on " & bd_cbdPK & " = " & bd_cbsCodBD & " order by " & bd_cLiNombreLinVtasG

            Dim dt As New DataSet
            Dim da As New OleDbDataAdapter(consulta, ConexionBD)
            dt.Reset()
            ' In the first pass, the joined query's rows go into the table named by bd_taux.
            da.Fill(dt, bd_taux)
            For Each dr As DataRow In dt.Tables(bd_taux).Rows
                ' CLng needs the column value to convert to Long; a DBNull or non-numeric value
                ' throws here.
                Dim descripcion As String = FormatearNombreProveedor(CLng(dr(bd_cProvNombre)))
                ' IIf evaluates both arguments; when the formatted text is exactly 4 characters
                ' long the row keeps its current value, and any other length overwrites it.
                dr(bd_cProvNombreCorrecto) = IIf(descripcion.Length = 4, dr(bd_cProvNombreCorrecto), descripcion)
            Next
            Dim consulta2 As String = bd_fecha & "select distinct " & bd_cLinVtasG & ", " & bd_cLiNombreLinVtasG & " from " & bd_tclVtasG & " join " & bd_tcbd & " on " & bd_cbdPK & " = " & bd_cLinVtasG & " order by " & bd_cLiNombreLinVtasG
            Dim da2 As New OleDbDataAdapter(consulta2, ConexionBD)
            ' Filling the same DataSet under the same table name adds these rows to the table from
            ' the first pass instead of creating a second table.
            da2.Fill(dt, bd_taux)
            For Each dr As DataRow In dt.Tables(bd_taux).Rows
                ' This loop runs over every row from both passes, but only names longer than 50
                ' characters are changed: such a row takes "PROVEEDOR DE LINEA", or the
                ' bd_cLinVtasG value when that is null or empty.
                If dr(bd_cLiNombreLinVtasG).ToString.Length > 50 Then
                    Dim provnombre As String = ""
                    provnombre = IIf(IsDBNull(dr("PROVEEDOR DE LINEA")), "", dr("PROVEEDOR DE LINEA"))
                    If provnombre.Length = 0 Then provnombre = dr(bd_cLinVtasG)
                    dr(bd_cProvNombreCorrecto) = provnombre
                End If
            Next
            Me.gridProductos.DataSource = dt.Tables(bd_taux)
            Me.bs.DataSource = dt.Tables(bd_taux)
        Else
            ' Users without the listed levels get this single query and none of the correction
            ' loops.
            Dim consulta2 As String = bd_fecha & "select distinct " & bd_cLinVtasG & ", " & bd_cLiNombreLinVtasG & " from " & bd_tclVtasG & " join " & bd_tcbd & " on " & bd_cbdPK & " = " & bd_cLinVtasG & " order by " & bd_cLiNombreLinVtasG
            Dim dt As New DataSet
            Dim da2 As New OleDbDataAdapter(consulta2, ConexionBD)
            dt.Reset()
            da2.Fill(dt, bd_taux)
            Me.gridProductos.DataSource = dt.Tables(bd_taux)
            Me.bs.DataSource = dt.Tables(bd_taux)
        End If
    End Sub

    ''' <summary>
    ''' Same two-pass load as Fill_GridProductos, restricted by the text in ct_buscar_c.
    ''' </summary>
    Private Sub Fill_GridBusqueda()
        If nivelUsuario.Contains(nivelAdmin) Or nivelUsuario.Contains(nivelGerente) Or nivelUsuario.Contains(nivelEnc) Or nivelUsuario.Contains(nivelUsu) Then 'agregado
            'CONSULTA
            Dim consulta As String = bd_fecha & "select " & bd_cLinVtasG & ", " & bd_cLiNombreLinVtasG & " from " & bd_tclVtasG & " join " & bd_tcbs & " on " & bd_tcbsCodProv & " = " & bd_cLinVtasG & " join " & bd_tcbd & " on " & bd_cbdPK & " = " & bd_cbsCodBD & " where " & bd_cLiNombreLinVtasG & " LIKE ? OR " & bd_tcbsCodProv & " like ? OR " & bd_cProvNombre & " like ? order by " & bd_cLiNombreLinVtasG

            Dim dt As New DataSet
            Dim da As New OleDbDataAdapter(consulta, ConexionBD)
            ' OleDb binds ? placeholders by position, so three parameters are added in the order
            ' of the three LIKE conditions. Each one wraps the search text in %, so an empty box
            ' matches any non-null value, and % or _ typed by the user act as wildcards.
            For n As Integer = 1 To 3
                da.SelectCommand.Parameters.AddWithValue("?", "%" & Me.ct_buscar_c.Text & "%")
            Next
            dt.Reset()
            da.Fill(dt, bd_taux)
            For Each dr As DataRow In dt.Tables(bd_taux).Rows
                Dim descripcion As String = FormatearNombreProveedor(CLng(dr(bd_cProvNombre)))
                dr(bd_cProvNombreCorrecto) = IIf(descripcion.Length = 4, dr(bd_cProvNombreCorrecto), descripcion)
            Next
            Dim consulta2 As String = bd_fecha & "select distinct " & bd_cLinVtasG & ", " & bd_cLiNombreLinVtasG & " from " & bd_tclVtasG & " join " & bd_tcbd & " on " & bd_cbdPK & " = " & bd_cLinVtasG & " where " & bd_cLiNombreLinVtasG & " LIKE ? OR " & bd_tcbsCodProv & " like ? OR " & bd_cProvNombre & " like ? order by " & bd_cLiNombreLinVtasG
            Dim da2 As New OleDbDataAdapter(consulta2, ConexionBD)
            For n As Integer = 1 To 3
                ' The second query runs on a separate adapter, so it needs its own three
                ' parameters.
                da2.SelectCommand.Parameters.AddWithValue("?", "%" & Me.ct_buscar_c.Text & "%")
            Next
            da2.Fill(dt, bd_taux)
            For Each dr As DataRow In dt.Tables(bd_taux).Rows
                If dr(bd_cLiNombreLinVtasG).ToString.Length > 50 Then
                    Dim provnombre As String = ""
                    provnombre = IIf(IsDBNull(dr("PROVEEDOR DE LINEA")), "", dr("PROVEEDOR DE LINEA"))
                    If provnombre.Length = 0 Then provnombre = dr(bd_cLinVtasG)
                    dr(bd_cProvNombreCorrecto) = provnombre
                End If
            Next
            Me.gridProductos.DataSource = dt.Tables(bd_taux)
            Me.bs.DataSource = dt.Tables(bd_taux)
        Else
            Dim consulta2 As String = bd_fecha & "select distinct " & bd_cLinVtasG & ", " & bd_cLiNombreLinVtasG & " from " & bd_tclVtasG & " join " & bd_tcbd & " on " & bd_cbdPK & " = " & bd_cLinVtasG & " where " & bd_cLiNombreLinVtasG & " LIKE ? OR " & bd_tcbsCodProv & " like ? OR " & bd_cProvNombre & " like ? order by " & bd_cLiNombreLinVtasG
            Dim dt As New DataSet
            Dim da2 As New OleDbDataAdapter(consulta2, ConexionBD)
            For n As Integer = 1 To 3
                da2.SelectCommand.Parameters.AddWithValue("?", "%" & Me.ct_buscar_c.Text & "%")
            Next
            dt.Reset()
            da2.Fill(dt, bd_taux)
            Me.gridProductos.DataSource = dt.Tables(bd_taux)
            Me.bs.DataSource = dt.Tables(bd_taux)
        End If
    End Sub

    ''' <summary>
    ''' Builds the full button list first and hands it to panelProveedores in one call, so the
    ''' catch-all button comes first.
    ''' </summary>
    Private Sub Crear_Proveedores_Lista()
        ' variables
        Dim colorProv As Color
        Dim _indice As Integer = 1000
        Dim mis_botones As New List(Of Object)
        Dim dr As DataTableReader
        Dim codigos As Integer
        dr = utilidadesBD.ConsultaBD_DataTableReader(bd_blancoConNro)
        ' crear lista proveedores
        codigos = _indice Mod 5
        ' 1000 Mod 5 is 0, which matches no case in cambiar_color_grid, so the catch-all button
        ' gets the default Color.
        colorProv = cambiar_color_grid(codigos)
        objpanel_Prov = CrearObjetoPanel(Nothing, colorProv, bd_todoProv)
        ' The shared constantes.objGeneral object marks this button, and
        ' mostrar_productos_X_Proveedor recognizes it by reference.
        objpanel_Prov.Valor = constantes.objGeneral
        AddHandler objpanel_Prov.ClickBoton, AddressOf mostrar_productos_X_Proveedor
        mis_botones.Add(objpanel_Prov)
        _indice += 2
        ' Each reader row becomes one button, in reader order.
        While dr.Read()
            If dr(bd_cProvColor).ToString.Length > 0 Then
                ' The stored integer is read as an ARGB value and its alpha is forced to 255, so
                ' the color is opaque.
                colorProv = Drawing.Color.FromArgb(255, Drawing.Color.FromArgb(CInt(dr(bd_cProvColor))))
            Else
                ' _indice grows by 2 for every row, colored or not, so the result depends on row
                ' position: 1002 gives 2 (Khaki), 1004 gives 3, 1006 gives 4 and 1008 gives 1, so
                ' the buttons take the four default colors in turn.
                codigos = (_indice \ 2) Mod 4 + 1
                colorProv = cambiar_color_grid(codigos)
            End If

            Dim prov As New Proveedor(dr(bd_cProvNombre).ToString, dr(bd_cProvCodCorrecto).ToString, dr(bd_cProvIVA).ToString, dr(bd_cProvCalle).ToString, dr(bd_cProvNombreCorrecto).ToString)

            'creo el objeto y lo pongo de tipo OBJETO
            objpanel_Prov = CrearObjetoPanel(prov, colorProv, dr(bd_cProvCodCorrecto))

            'coloco qué valor tendrá ese objeto
            objpanel_Prov.Valor = prov

            AddHandler objpanel_Prov.ClickBoton, AddressOf mostrar_productos_X_Proveedor

            'añado este objeto a la lista
            mis_botones.Add(objpanel_Prov)

            'aumento en 2 el índice ya que el indice que me sobre será el color del proveedor personalizado (si es que tiene), de lo contrario usara uno de los 4 existentes por defecto
            _indice += 2
        End While

        'ahora tengo la lista de objetos, los coloco en el control
        panelProveedores.MostrarLista(mis_botones)
    End Sub

    ''' <summary>
    ''' Applies the same font, label placement and colors to every button. The result is typed
    ''' Object and is converted when assigned to an ObjetoPanel variable.
    ''' </summary>
    Private Function CrearObjetoPanel(ByVal obj As Object, ByVal colorBtn As Color, ByVal texto As String) As Object
        Dim objp As New PanelTactil.ObjetoPanel
        objp.VisibleLabel = True
        objp.ColorBoton = colorBtn
        objp.AlineacionTextoLabel = ContentAlignment.BottomCenter  'Abajo al Centro
        objp.ColorLetraLabel = lblTitulo.ForeColor
        objp.ModoTamañoImagenPictureBox = PictureBoxSizeMode.StretchImage 'stretch image
        objp.FuenteTextoBoton = New Font("Tahoma", 14, FontStyle.Bold)
        objp.TextoBoton = texto
        objp.Anchor = AnchorStyles.None
        objp.Valor = obj
        Return objp
    End Function

    ''' <summary>
    ''' valor is untyped; any value other than 1 to 4, such as 0, leaves colorGrid at its default
    ''' empty Color.
    ''' </summary>
    Private Function cambiar_color_grid(ByVal valor) As Color
        Dim colorGrid As Color
        Select Case valor
            Case 1
                colorGrid = Drawing.Color.Aquamarine
            Case 2
                colorGrid = Drawing.Color.Khaki
            Case 3
                colorGrid = Drawing.Color.Coral
            Case 4
                colorGrid = Drawing.Color.Beige
        End Select
        Return colorGrid
    End Function

    ''' <summary>
    ''' Handles every button's ClickBoton; e is used as the ObjetoPanel that was touched.
    ''' </summary>
    Private Sub mostrar_productos_X_Proveedor(ByVal sender, ByVal e)
        Dim obj As PanelTactil.ObjetoPanel = e

        'obtengo el codigo comun del proveedor tocado
        Dim valorCodigo As String
        ' Is compares references, so only the catch-all button's marker object takes this branch.
        If obj.Valor Is constantes.objGeneral Then
            valorCodigo = bd_blancoConNroCrist
        Else
            ' Any other button carries a Proveedor in Valor, and its codigo becomes the value
            ' passed with bd_cClaseComp to Filtrar_DataGridView.
            Dim prov As Proveedor = obj.Valor
            valorCodigo = prov.codigo
        End If

        'ahora que se el codigo comun del proveedor, filtro la grilla para que solo muestre este proveedor
        Filtrar_DataGridView(bd_cClaseComp, valorCodigo)
    End Sub

End Class
