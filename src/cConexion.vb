' The values the windows share: the main database connection and its ConexionBD, the machine's
' identifiers, the resizer, the colouring, the translator and the language. The dialog reads some
' of them under other names; those names are properties over the same fields.
Public Module cConexion
    Public Conexion As OleDb.OleDbConnection
    Public con As Utilidades.ConexionBD
    Public discoHD As String
    Public procesador As String
    Public discoProcesador As String
    Public clsR As Utilidades.Redimensionar
    Public CR As Utilidades.Colorear
    Public traduccion As Utilidades.Idiomas
    Public cIdioma As String
    Public nombreBD As String
    ' Replication target and key handed to Delete_BD_Local; this program keeps one local database.
    Public cTablaDestino As String = ""
    Public campoclave As String = ""

    ''' <summary>
    ''' Keeps the zoom and language panel in front of the window's other panels.
    ''' </summary>
    Public Sub ActivarFormulario(ByVal panel As Panel)
        panel.BringToFront()
    End Sub

    Public Sub VerificarPanel(ByVal panel As Panel)
        ActivarFormulario(panel)
    End Sub

    Public ReadOnly Property bd As Utilidades.ConexionBD
        Get
            Return con
        End Get
    End Property

    Public ReadOnly Property utilidadesBD As Utilidades.ConexionBD
        Get
            Return con
        End Get
    End Property

    Public ReadOnly Property ConexionBD As OleDb.OleDbConnection
        Get
            Return Conexion
        End Get
    End Property

    Public ReadOnly Property conConfiguracion As OleDb.OleDbConnection
        Get
            Return Conexion
        End Get
    End Property

    Public ReadOnly Property usuario As String
        Get
            Return discoHD
        End Get
    End Property

    Public ReadOnly Property terminal As String
        Get
            Return procesador
        End Get
    End Property

    Public ReadOnly Property CambioTamaño As Utilidades.Redimensionar
        Get
            Return clsR
        End Get
    End Property

    Public Property Colorear As Utilidades.Colorear
        Get
            Return CR
        End Get
        Set(ByVal valor As Utilidades.Colorear)
            CR = valor
        End Set
    End Property

    Public Property Traductor As Utilidades.Idiomas
        Get
            Return traduccion
        End Get
        Set(ByVal valor As Utilidades.Idiomas)
            traduccion = valor
        End Set
    End Property
End Module
