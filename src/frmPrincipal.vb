' Lists the price lists held in the Tarifas table in a grid, opens a dialog to add or edit one,
' and deletes a list along with its LineasTarifas and ArticulosTarifas rows after the user
' confirms. Both constructors first store the connection, disk and processor identifiers, resizer
' and language in the shared cConexion fields. They then call lanzarPrincipal, which builds the
' controls and applies colours, size scaling and translation. Index carries the selected grid row
' from cell clicks to the modify and delete buttons. The resize handlers keep ancho and alto as
' the last known form size, so each scaling call receives both the old and the new dimensions.
Imports System.Data.OleDb
Imports System.IO
Imports System.Drawing.Color
Imports System.Reflection

Public Class frmPrincipal
    ''' <summary>
    ''' Grid row that modify and delete act on; it starts at 1, so before any click those buttons
    ''' target the second row.
    ''' </summary>
    Dim Index As Integer = 1
    Private con As OleDb.OleDbConnection
    ''' <summary>
    ''' Shared single form returned by Instance; cmd_Salir clears it so the next Instance call
    ''' builds a fresh form.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As frmPrincipal
    ''' <summary>
    ''' At construction these first receive the dimensions from ObtenerDimensiones; afterwards they
    ''' hold the form's last recorded width and height, used as the baseline for rescaling.
    ''' </summary>
    Dim ancho As Double
    Dim alto As Double

    ''' <summary>
    ''' Only the first call uses the arguments to construct the form; later calls ignore them and
    ''' just activate the existing form.
    ''' </summary>
    Public Shared ReadOnly Property Instance(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Utilidades.Redimensionar, ByVal idiomaTrad As String) As frmPrincipal
        Get
            If m_vb6FormDefInstance Is Nothing Then
                m_vb6FormDefInstance = New frmPrincipal(conexion, disco, proc, tamaño, idiomaTrad)
            Else
                m_vb6FormDefInstance.Activate()
            End If
            Instance = m_vb6FormDefInstance
        End Get
    End Property

    ''' <summary>
    ''' A click on the column header (RowIndex -1) selects no row, so it hides the modify and
    ''' delete buttons until a row is clicked.
    ''' </summary>
    Private Sub gridPromosDescuentos_CellClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridPromosDescuentos.CellClick
        ' Both buttons stay hidden unless a row is clicked.
        Me.cmdModificar.Visible = False
        Me.cmdEliminar.Visible = False
        Index = 0

        If eventArgs.RowIndex > -1 Then
            Index = eventArgs.RowIndex
            Me.cmdModificar.Visible = True
            Me.cmdEliminar.Visible = True
        End If

    End Sub

    Private Sub cmdEliminar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEliminar.Click
        Dim Resp As MsgBoxResult
        ' Deletion runs only on Yes. The header row is removed first, then its lines and product
        ' assignments, and the grid is then reloaded.
        Resp = MsgBox("Se va a proceder a eliminar la opción: " & gridPromosDescuentos.Rows(Index).Cells("Identificador").Value & ". ¿Desea borrarlo?", MsgBoxStyle.YesNo, "Borrar opción")
        If Resp = MsgBoxResult.Yes Then
            ' The filter is built by concatenating the cell value; for example, id 7 yields
            ' "Identificador = 7".
            cConexion.con.Delete_BD_Local("Tarifas", cConexion.cTablaDestino, cConexion.campoclave, "Identificador = " & gridPromosDescuentos.Rows(Index).Cells("identificador").Value)
            cConexion.con.Delete_BD_Local("LineasTarifas", cConexion.cTablaDestino, cConexion.campoclave, "Identificador = " & gridPromosDescuentos.Rows(Index).Cells("identificador").Value)
            cConexion.con.Delete_BD_Local("ArticulosTarifas", cConexion.cTablaDestino, cConexion.campoclave, "Identificador = " & gridPromosDescuentos.Rows(Index).Cells("identificador").Value)
            CargarTarifas()
            ' The reloaded grid has no row selected, and Index may lie past its end, so both
            ' buttons wait for a row to be clicked.
            Me.cmdModificar.Visible = False
            Me.cmdEliminar.Visible = False
        End If
    End Sub

    Private Sub cmdModificar_Click(sender As Object, e As EventArgs) Handles cmdModificar.Click
        ' Passes the selected id to the dialog; cmdNueva passes 0 instead. Only DialogResult.OK
        ' reloads the grid.
        Dim frmTarifas As New frmAltaTarifa(CLng(gridPromosDescuentos.Rows(Index).Cells("identificador").Value))
        If frmTarifas.ShowDialog = DialogResult.OK Then CargarTarifas()
    End Sub

    Public Sub PantallaInicial()
        CargarTarifas()
        cConexion.ActivarFormulario(Frame4)
    End Sub

    ''' <summary>
    ''' Each call creates a new adapter and DataSet, fills table "tarifas" with every column of
    ''' Tarifas and rebinds the grid. The designer columns then pick out Nombre, FechaDesde,
    ''' FechaHasta, NumProductos and identificador by DataPropertyName.
    ''' </summary>
    Private Sub CargarTarifas()
        Dim Sql As String = ""
        Sql = "SELECT * FROM Tarifas"
        Dim daPrincipal As OleDb.OleDbDataAdapter
        Dim dsPrincipal As New DataSet

        '-------------------- Alta de tarifas --------------------
        daPrincipal = New OleDb.OleDbDataAdapter(Sql, cConexion.Conexion)
        dsPrincipal.Reset()
        daPrincipal.Fill(dsPrincipal, "tarifas")
        gridPromosDescuentos.DataSource = dsPrincipal.Tables("tarifas")
    End Sub

    Private Sub cmdNueva_Click(sender As Object, e As EventArgs) Handles cmdNueva.Click
        Dim frmTarifas As New frmAltaTarifa(0)
        If frmTarifas.ShowDialog = DialogResult.OK Then CargarTarifas()
    End Sub

    Private Sub frmPrincipal_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Replaces the shared ConexionBD wrapper with a new one over the same cConexion.Conexion
        ' before the first grid load.
        cConexion.con = New Utilidades.ConexionBD(cConexion.Conexion)
        PantallaInicial()
    End Sub

    Private Sub cmd_Salir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_Salir.Click
        ' Clearing the shared instance before closing makes Instance construct a new form next
        ' time.
        m_vb6FormDefInstance = Nothing
        Me.Close()
    End Sub

    Private Sub ImagenTitulo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ImagenTitulo.Click
        If System.IO.File.Exists(Application.StartupPath & AbrirCarpetaSoftware() & LCase(Replace(lblTitulo.Text, ComentarioCarpeta(), "")) & ExtensionArchivo()) Then Process.Start(Application.StartupPath & AbrirCarpetaSoftware() & LCase(Replace(lblTitulo.Text, ComentarioCarpeta(), "")) & ExtensionArchivo())
    End Sub

    ''' <summary>
    ''' Opens the regional settings form without blocking, handing it the same shared connection,
    ''' identifiers, resizer and language.
    ''' </summary>
    Private Sub Bandera_Click(sender As Object, e As EventArgs) Handles Bandera.Click
        Dim frm_Idiomas As New ConfRegional.frm_Principal(cConexion.Conexion, cConexion.discoHD, cConexion.procesador, cConexion.clsR, cConexion.cIdioma)
        frm_Idiomas.Show()
    End Sub

    Private Sub frHijo_Paint(sender As Object, e As PaintEventArgs) Handles frHijo.Paint

    End Sub

    ''' <summary>
    ''' Handles the Paint event of both Label12 and Label1, forcing a transparent background on
    ''' every repaint through late binding on sender.
    ''' </summary>
    Private Sub Label12_Paint(sender As Object, e As PaintEventArgs) Handles Label12.Paint, Label1.Paint
        With sender
            .BackColor = Color.Transparent
        End With
    End Sub

    ''' <summary>
    ''' A click on ImagenTitulo also reveals lblDll with the executing assembly's short name.
    ''' </summary>
    Private Sub MostrarNombreDll(sender As Object, e As EventArgs) Handles ImagenTitulo.Click
        lblDll.Text = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name
        lblDll.Visible = True
    End Sub
#Region "Zoom al fomulario y control de idiomas en el formulario"

#Region "Constructores del formulario"
    ''' <summary>
    ''' All values go into the shared cConexion fields before lanzarPrincipal runs, because
    ''' colouring, resizing and translation read them from there.
    ''' </summary>
    Public Sub New(ByVal conexion As OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Utilidades.Redimensionar, ByVal idiomaTrad As String)
        cConexion.Conexion = conexion
        cConexion.con = New Utilidades.ConexionBD(cConexion.Conexion)
        cConexion.discoHD = disco
        cConexion.procesador = proc
        cConexion.clsR = tamaño
        cConexion.cIdioma = idiomaTrad
        cConexion.discoProcesador = cConexion.discoHD + cConexion.procesador

        AbroConexionInformes()
        cConexion.nombreBD = obtenerNombreBD()
        lanzarPrincipal()
    End Sub

    ''' <summary>
    ''' Disk and processor come from Configuracion.mdb, and the resizer is created locally. The
    ''' language starts as the ConsultaNegocio value and is replaced by the first row's campoIdioma
    ''' column when that column is not null.
    ''' </summary>
    Public Sub New()
        ObtenerDisco_Procesador(cConexion.discoHD, cConexion.procesador)

        Call CadenaConexion()

        cConexion.con = New Utilidades.ConexionBD(cConexion.Conexion)
        cConexion.clsR = New Utilidades.Redimensionar(cConexion.Conexion, cConexion.discoHD, cConexion.procesador)
        cConexion.discoProcesador = cConexion.discoHD & cConexion.procesador

        AbroConexionInformes()
        cConexion.nombreBD = obtenerNombreBD()
        cConexion.cIdioma = ConsultaNegocio
        Dim dtr As DataTableReader = cConexion.con.ConsultaBD_DataTableReader(ConsultaNegocio)
        If dtr.Read Then
            cConexion.cIdioma = IIf(IsDBNull(dtr(campoIdioma)), ConsultaNegocio, dtr(campoIdioma))
        End If
        lanzarPrincipal()

    End Sub
#End Region

    ''' <summary>
    ''' InitializeComponent must come first, since colouring, resizing and translation all operate
    ''' on the created controls.
    ''' </summary>
    Public Sub lanzarPrincipal()

        InitializeComponent()

        ' The colour helper is keyed by the assembly name, a dot, and this form's
        ' namespace-qualified type name.
        cConexion.CR = New Utilidades.Colorear(cConexion.Conexion, cConexion.discoHD, cConexion.procesador, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "." & Me.GetType.ToString)

        cConexion.CR.ColorearFormulario(Me)

        ' ObtenerDimensiones fills ancho and alto by reference. CambiarTamaño then gets the
        ' designer size and those dimensions, and the actual resulting size is recorded
        ' afterwards.
        cConexion.clsR.ObtenerDimensiones(ancho, alto)
        cConexion.clsR.CambiarTamaño(Me, Me.Width, Me.Height, ancho, alto)

        'guardar tamaño en una variable
        ancho = Me.Width
        alto = Me.Height

        idiomas()

    End Sub

    Private Sub idiomas()


        ' The ConsultaNegocio value acts as the marker for no translation, so a form whose
        ' language equals it keeps its designer texts.
        If cConexion.cIdioma <> ConsultaNegocio Then
            cConexion.traduccion = New Utilidades.Idiomas()
            cConexion.traduccion.TraducirFormulario(cConexion.Conexion, Me)
        End If

    End Sub

    '---------------------- Obtener conexión a base de datos ----------------------
    Public Sub AbroConexionInformes()

        ' Builds the report connection string from the provider prefix, the startup path and
        ' RutaBaseDatos; the connection is created here but not opened.
        Dim cadenaConexionInformes As String = VersionProveedorHC & Application.StartupPath & RutaBaseDatos
        con = New OleDbConnection(cadenaConexionInformes)

    End Sub

    Private Sub CadenaConexion()
        Dim conexionBD As Utilidades.ConexionBD = Utilidades.ConexionBD.AbrirConexion()
        cConexion.Conexion = conexionBD._conexion
    End Sub

    ''' <summary>
    ''' Takes the data source file name and keeps the text before ".mdb", so "Tienda.mdb" gives
    ''' "TIENDA". The split is case-sensitive, so "Tienda.MDB" gives "TIENDA.MDB". When the
    ''' lower-cased connection string contains ExtensionArchivo or ExtensionArchivoC, the
    ''' connection's Database is used instead.
    ''' </summary>
    Public Function obtenerNombreBD() As String

        Dim nombre As String = ""
        nombre = Split(Path.GetFileName(cConexion.Conexion.DataSource), ".mdb")(0)
        If LCase(cConexion.con._conexion.ConnectionString).Contains(ExtensionArchivo) Or LCase(cConexion.con._conexion.ConnectionString).Contains(ExtensionArchivoC) Then nombre = cConexion.Conexion.Database
        Return UCase(nombre)

    End Function

    ''' <summary>
    ''' Both outputs are cleared first so they stay empty when Equipo has no rows; only the first
    ''' row is read.
    ''' </summary>
    Public Sub ObtenerDisco_Procesador(ByRef disco As String, ByRef procesador As String)
        disco = ""
        procesador = ""
        Dim cadenaConfiguracion As String = VersionProveedorHC & Application.StartupPath & "\Configuracion.mdb"
        Dim conexionConfiguracion As New OleDbConnection(cadenaConfiguracion)
        conexionConfiguracion.Open()
        Dim conexionBD As New Utilidades.ConexionBD(conexionConfiguracion)
        Dim dtr As DataTableReader = conexionBD.ConsultaBD_DataTableReader("SELECT Disco, Procesador FROM Equipo")
        If dtr.Read Then
            disco = CStr(dtr("Disco"))
            procesador = CStr(dtr("Procesador"))
        End If
        conexionConfiguracion.Close()
    End Sub

    ''' <summary>
    ''' Records the size before a drag so ResizeEnd knows where the user started.
    ''' </summary>
    Private Sub frmPrincipal_ResizeBegin(sender As Object, e As EventArgs) Handles MyBase.ResizeBegin
        ancho = Me.Width
        alto = Me.Height
    End Sub

    ''' <summary>
    ''' The form is put back to its old size and CambiarTamaño receives the old and dragged sizes.
    ''' For example, 800x600 dragged to 1000x750 is reset to 800x600 and passed 1000 and 750.
    ''' </summary>
    Private Sub frmPrincipal_ResizeEnd(sender As Object, e As EventArgs) Handles MyBase.ResizeEnd
        Dim anchoActual As Double = Me.Width
        Dim altoActual As Double = Me.Height
        Me.Width = CInt(ancho)
        Me.Height = CInt(alto)
        cConexion.clsR.CambiarTamaño(Me, ancho, alto, anchoActual, altoActual)
        ancho = Me.Width
        alto = Me.Height
    End Sub

    Private Sub frmPrincipal_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Only maximizing is handled here, using the last recorded size as the reference in the
        ' same way as ResizeEnd.
        If Me.WindowState = FormWindowState.Maximized Then
            Dim anchoActual As Double = Me.Width
            Dim altoActual As Double = Me.Height
            Me.Width = CInt(ancho)
            Me.Height = CInt(alto)
            cConexion.clsR.CambiarTamaño(Me, ancho, alto, anchoActual, altoActual)
            ancho = Me.Width
            alto = Me.Height
        End If
    End Sub

#Region "Idiomas"
    ''' <summary>
    ''' Runs once, since it disables itself first, then shrinks Frame4 to end 40 pixels above the
    ''' language list.
    ''' </summary>
    Private Sub tmrIdiomas_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrIdiomas.Tick
        tmrIdiomas.Enabled = False
        Frame4.Height = lbIdiomas.Top - 40
    End Sub

    ''' <summary>
    ''' Each zoom button and the flag show their info label while hovered and hide it on leave.
    ''' </summary>
    Private Sub fr_Zoom4_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom4.MouseMove
        LblInfo_Zoom4.Visible = True
    End Sub


    Private Sub fr_Zoom4_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom4.MouseLeave
        LblInfo_Zoom4.Visible = False
    End Sub

    Private Sub fr_Zoom3_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom3.MouseMove
        LblInfo_Zoom3.Visible = True
    End Sub


    Private Sub fr_Zoom3_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom3.MouseLeave
        LblInfo_Zoom3.Visible = False
    End Sub

    Private Sub fr_Zoom3_Click(sender As Object, e As EventArgs) Handles fr_Zoom3.Click

    End Sub

    Private Sub fr_Zoom2_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom2.MouseMove
        LblInfo_Zoom2.Visible = True
    End Sub

    Private Sub fr_Zoom2_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom2.MouseLeave
        LblInfo_Zoom2.Visible = False
    End Sub

    ''' <summary>
    ''' Advances the colour scheme index and recolours the whole form with it.
    ''' </summary>
    Private Sub fr_Zoom2_Click(sender As Object, e As EventArgs) Handles fr_Zoom2.Click
        cConexion.CR.AumentarIndicecol()
        cConexion.CR.ColorearFormulario(Me)

    End Sub

    Private Sub fr_Zoom1_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom1.MouseMove
        LblInfo_Zoom1.Visible = True
    End Sub
    Private Sub fr_Zoom1_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom1.MouseLeave
        LblInfo_Zoom1.Visible = False
    End Sub

    ''' <summary>
    ''' Delegates to the shared resizer's ReducirResolucion for this form.
    ''' </summary>
    Private Sub fr_Zoom1_Click(sender As Object, e As EventArgs) Handles fr_Zoom1.Click
        'codigo del zoom
        cConexion.clsR.ReducirResolucion(Me)
    End Sub
#End Region

    Private Sub Bandera_MouseMove(sender As Object, e As MouseEventArgs) Handles Bandera.MouseMove
        lblInfo_bandera.Visible = True
    End Sub

    Private Sub Bandera_MouseLeave(sender As Object, e As EventArgs) Handles Bandera.MouseLeave
        lblInfo_bandera.Visible = False
    End Sub

#End Region


End Class
