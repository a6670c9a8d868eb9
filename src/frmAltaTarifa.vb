' Declares the state of a Windows Forms price-list window: the panels, labels, text boxes, date
' pickers, grids and buttons it is built from, plus a few working values. Every control field is
' Friend WithEvents, so handlers in other parts of this partial class can attach through Handles
' clauses, and assigning a new instance to a field moves those handlers to it. Besides the
' controls it keeps two integer codes, a 64-bit identifier, a private BindingSource and a thread
' reference, which every member of the class can reach across all its partial parts.
Imports utilidades.Idiomas

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmAltaTarifa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A class-level Dim is Private in Visual Basic; the value is a 32-bit Integer and reads zero
    ''' until some member assigns it.
    ''' </summary>
    Dim mLong_Cod_producto As Integer
    ''' <summary>
    ''' Same scope, range and zero default as the field above; the two are stored independently, so
    ''' setting one leaves the other unchanged.
    ''' </summary>
    Dim mLong_Cod_hijo As Integer

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtNuevoPrecio As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Both prices are entered as text, so any arithmetic on them needs a parse that copes with
    ''' empty input and with the current culture's decimal separator.
    ''' </summary>
    Friend WithEvents txtPrecioStandar As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblNomProducto As System.Windows.Forms.Label
    Friend WithEvents cmdAceptarFechas As System.Windows.Forms.Button
    ''' <summary>
    ''' A second, separate pair of pickers; their values do not follow dtpDesde and dtpHasta unless
    ''' code copies them across.
    ''' </summary>
    Friend WithEvents dtpHastaAux As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDesdeAux As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCodProducto As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents frTallas As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblTalla As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblColor As System.Windows.Forms.Label
    ''' <summary>
    ''' Seven typed column references whose names end in Seleccionado; code can read cells through
    ''' these column objects instead of by index or name string, so reordering the columns does not
    ''' change such lookups.
    ''' </summary>
    Friend WithEvents codCliSeleccionado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nombreSeleccionado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tallaSeleccionado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColorSeleccionado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents precioSeleccionado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codSeleccionado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codhijoSeleccionado As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A second set of ten column fields without that suffix, usable the same way.
    ''' </summary>
    Friend WithEvents CodigoCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Nombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents talla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents color As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Precio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codInterno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codhijo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Proveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codClienteHijo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents codClientePadre As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Both help buttons are typed from the BotonAyuda library, which defines their behaviour.
    ''' </summary>
    Friend WithEvents BotonAyuda1 As BotonAyuda.BotonAyuda
    Friend WithEvents BotonAyuda2 As BotonAyuda.BotonAyuda

    ''' <summary>
    ''' Long gives a 64-bit range; as a class-level Dim it is Private and starts at zero.
    ''' </summary>
    Dim mIdTarifa As Long
    Friend WithEvents objpanel_Prov As PanelTactil.ObjetoPanel

    ''' <summary>
    ''' Private, so only members of this class can reach it; a BindingSource sits between a data
    ''' list and the controls bound to it and shares one current position among them.
    ''' </summary>
    Private oBind As BindingSource

    ''' <summary>
    ''' Holding the thread in a field keeps it reachable beyond a single method; code running on it
    ''' must not touch these controls directly, since Windows Forms controls belong to the thread
    ''' that created them and other threads must go through Invoke or BeginInvoke.
    ''' </summary>
    Friend WithEvents mThreadCarga As Threading.Thread
End Class
