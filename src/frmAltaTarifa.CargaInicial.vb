' Sets up the window for creating a customer price tariff. The Load handler runs
' CargarDatosIniciales, which fills the date range, reads the default price and loads the product
' and selection grids. CargarConEspera has a worker thread hand that same routine back to the UI
' thread through Invoke while showing a wait form, and keeps the UI responsive until the thread
' ends. The KeyDown handler moves focus to a search box for F3 and F4 and lets every other key
' through.
Imports Utilidades.ObtenerSimbolo
Imports System.Drawing.Drawing2D
Imports Utilidades
Imports PanelTactil

Partial Public Class frmAltaTarifa
    Inherits System.Windows.Forms.Form

#Region "Carga Inicial"
    Private Sub CargaInicial_AltaTarifa(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.KeyPreview = True
        ' The handler is attached here at load time rather than through a Handles clause on
        ' frmAltaTarifa_KeyDown.
        AddHandler Me.KeyDown, AddressOf frmAltaTarifa_KeyDown

        CargarDatosIniciales()
    End Sub

    Private Sub CargarConEspera()
        Dim _Posicion As Point
        Dim _Tamaño As Size

        ' The wait form's top is placed at one 7.5th of the products panel height, so a height of
        ' 300 gives a top of 40; CInt rounds any fraction to the nearest integer.
        _Posicion = New Point(0, CInt(frProductos.Height / 7.5))
        _Tamaño = New Size(frProductos.Width, 185)

        CargarDatosIniciales()

        ' The routine sets controls, so the thread runs it on the UI thread, which owns them.
        mThreadCarga = New Threading.Thread(Sub() Me.Invoke(New MethodInvoker(AddressOf CargarDatosIniciales)))
        mThreadCarga.Start()

        Dim frmCarga As New frmEspera(MensajeEspera, _Posicion, _Tamaño, ImagenEspera, ColorFondoEspera, ColorLetraEspera)
        frmCarga.Show()

        Dim bEjecutando As Boolean = False
        ' Application.DoEvents keeps the form painting while the worker runs. Finalizar is called
        ' on the pass where IsAlive is first False, and the loop then exits.
        Do
            bEjecutando = mThreadCarga.IsAlive
            Application.DoEvents()
            If bEjecutando = False Then frmCarga.Finalizar()
        Loop While bEjecutando
    End Sub

    Private Sub CargarDatosIniciales()
        dtpDesde.Value = Date.Now
        dtpHasta.Value = Date.Now.AddDays(60)

        ' The auxiliary pickers start with the same range as the main pickers: today through today
        ' plus 60 days.
        dtpDesdeAux.Value = dtpDesde.Value
        dtpHastaAux.Value = dtpHasta.Value

        ' The new-product panel is placed over the area that starts at Label14's top, aligned with
        ' the left edge of the selected-items grid.
        Me.frNuevoProducto.Top = Label14.Top
        Me.frNuevoProducto.Left = gridSeleccionados.Left

        'Recuperamos de BBDD el precio por defecto
        Dim dtrDatos As DataTableReader
        Dim strSql As String

        strSql = "Select precio from parametros"
        dtrDatos = bd.ConsultaBD_DataTableReader(strSql)

        ' Only the first row of parametros is read, and a NULL price becomes 0. If the query
        ' returns no row, PrecioDefecto keeps whatever value it already had.
        If dtrDatos.Read Then PrecioDefecto = IIf(IsDBNull(dtrDatos.Item("precio")), 0, dtrDatos.Item("precio"))

        ' The product panels are loaded and shown only when the default price is positive. With 0
        ' they keep their designer visibility, and CargaInicial(1) does not run.
        If PrecioDefecto > 0 Then
            CargaInicial(1)

            Me.frHijo.Visible = True
            Me.frProductos.Visible = True
        End If

        ' Or is not short-circuiting, so all four codes are checked. A match on any one of them
        ' hides the price column in both grids.
        If Autorizado.Contains("200") Or Autorizado.Contains("170") Or Autorizado.Contains("230") Or Autorizado.Contains("380") Then
            Me.gridProductos.Columns("Precio").Visible = False
            gridSeleccionados.Columns("Precio").Visible = False
        End If

        CargarUnProductoBoton()
        CargarConsultaSeleccionados()

        VerificarPanel(Me.Frame4)

    End Sub
#End Region

    Private Sub frmAltaTarifa_KeyDown(sender As Object, e As KeyEventArgs)
        ' The key press is suppressed by default and released again in Case Else, so only F3 and
        ' F4 are swallowed. KeyValue is compared directly against the Keys values.
        e.SuppressKeyPress = True

        Select Case e.KeyValue
            Case Keys.F3
                Me.ct_buscar_n.Focus()
            Case Keys.F4
                Me.ct_buscar_c.Focus()
            Case Else
                e.SuppressKeyPress = False

        End Select

    End Sub
End Class
