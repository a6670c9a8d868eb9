' The program's constants and settings: database paths, table and column names, grid column
' names, messages and the current user's level and authorisations.
Public Module constantes
    Public Const VersionProveedorHC As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source="
    Public Const RutaBaseDatos As String = "\ListasPrecios.mdb"
    Public Const ConsultaNegocio As String = "SELECT Idioma FROM Negocio"
    Public Const campoIdioma As String = "Idioma"
    Public Const ExtensionArchivoC As String = ".chm"
    Public Const MotorBD As String = "Access"
    Public Const Producto As String = "ListasPrecios"
    Public Const GestionRestaurante As String = ""
    Public Const EstadoRegistro As String = ""
    Public Mensajes As New Dictionary(Of Integer, String) From {{150, "."}}
    Public PrecioDefecto As Double

    ' Levels and authorisation codes of the user; this program has no sign-in, so the user holds none.
    Public Const nivelAdmin As String = "ADMIN"
    Public Const nivelGerente As String = "GERENTE"
    Public Const nivelEnc As String = "ENCARGADO"
    Public Const nivelUsu As String = "USUARIO"
    Public nivelUsuario As String = ""
    Public Autorizado As String = ""

    ' Products and suppliers.
    Public Const bd_fecha As String = ""
    Public Const bd_taux As String = "Productos"
    Public Const bd_tclVtasG As String = "Productos"
    Public Const bd_cLinVtasG As String = "c_codigo"
    Public Const bd_cLiNombreLinVtasG As String = "c_nombre"
    Public Const bd_tcbd As String = "ProductosProveedor"
    Public Const bd_cbdPK As String = "pp_codigo"
    Public Const bd_tcbs As String = "Proveedores"
    Public Const bd_tcbsCodProv As String = "c_proveedor"
    Public Const bd_cbsCodBD As String = "pv_codigo"
    Public Const bd_cProvNombre As String = "pv_nombre"
    Public Const bd_cProvNombreCorrecto As String = "pv_nombre_correcto"
    Public Const bd_cProvCodCorrecto As String = "pv_codigo"
    Public Const bd_cProvIVA As String = "pv_iva"
    Public Const bd_cProvCalle As String = "pv_calle"
    Public Const bd_cProvColor As String = "pv_color"
    Public Const bd_blancoConNro As String = "SELECT * FROM Proveedores ORDER BY pv_codigo"
    Public Const bd_blancoConNroCrist As String = ""
    Public Const bd_todoProv As String = "Todos"
    Public Const bd_cClaseComp As String = "c_codigo"
    Public ReadOnly objGeneral As New Object

    ' Filter fields of Filtrar_DataGridView, compared in upper case.
    Public Const NOMBRE_PRODUCTO As String = "C_NOMBRE"
    Public Const DESCRIPCION_PRODUCTO As String = "C_DESCRIPCION"
    Public Const COD_PRODUCTO As String = "C_CODIGO"

    ' Columns of the product grid and of the selected grid.
    Public Const DB_CODIGO As String = "c_codigo"
    Public Const DB_DESCRIPCION As String = "c_nombre"
    Public Const DB_NOMBRE As String = "c_nombre"
    Public Const DB_PRECIO_STANDAR As String = "Precio"
    Public Const DB_TALLA As String = "talla"
    Public Const DB_COLOR As String = "color"
    Public Const DB_CODCABECERA As String = "codhijo"
    Public Const COLUMNA_TALLA As String = "Talla"
    Public Const COLUMNA_TALLA_ABV As String = "Tal"
    Public Const COLUMNA_TALLA_STR As String = "TallaTexto"
    Public Const COLUMNA_TALLA_NUM As String = "TallaNumero"
    Public Const columna_cod_producto As String = "CodCliente"
    Public Const columna_descripcion As String = "Nombre"
    Public Const columna_precio As String = "Precio"
    Public Const columna_c_producto As String = "codInterno"

    Public Const VACIO As String = ""
    Public Const GRID_VACIO As Integer = 0
    Public Const FILA_AUX As Integer = 1
    Public Const SIN_CONTADOR As Integer = -1
    Public Const DECIMALES As Integer = 2

    ' Help files: the folder, the text taken out of the title and the extension.
    Public Const DIRECTORIO_AYUDA As String = "\Ayuda\"
    Public Const TEXTO_TARIFA As String = " "
    Public Const AYUDA_ALT_TARIFAS As String = ".htm"

    Public Function AbrirCarpetaSoftware() As String
        Return DIRECTORIO_AYUDA
    End Function

    Public Function ComentarioCarpeta() As String
        Return TEXTO_TARIFA
    End Function

    Public Function ExtensionArchivo() As String
        Return AYUDA_ALT_TARIFAS
    End Function

    ' The wait window of the dialog.
    Public Const MensajeEspera As String = "Cargando..."
    Public ReadOnly ImagenEspera As Image = Nothing
    Public ReadOnly ColorFondoEspera As Color = Color.Silver
    Public ReadOnly ColorLetraEspera As Color = Color.Black

    ''' <summary>
    ''' Supplier numbers are shown with four digits.
    ''' </summary>
    Public Function FormatearNombreProveedor(ByVal codigo As Long) As String
        Return Format(codigo, "0000")
    End Function
End Module
