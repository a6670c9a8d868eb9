' The constructor runs the whole setup in lanzarPrincipal before storing the rate id, so each
' setup step still sees idTarifa as zero.
Imports Utilidades.Configuracion
Imports Utilidades
Imports ConfRegional
Partial Public Class frmAltaTarifa
    Inherits System.Windows.Forms.Form

    Private ancho As Integer
    Private alto As Integer
    Private bsFamilias As New BindingSource
	Private idTarifa As Long

	Sub New(codTarifa As long)

        lanzarPrincipal()
        'codTarifa=0 -> Alta, <> 0 -> Modificación
        idTarifa = codTarifa
    End Sub

	Sub lanzarPrincipal()
		InicializarVariables()

        Colorear = New Utilidades.Colorear(conConfiguracion, usuario, terminal, Reflection.Assembly.GetExecutingAssembly.GetName.Name & Mensajes(150) & Me.GetType.ToString)
        colorear.ColorearFormulario(me)

        CambioTamaño.ObtenerDimensiones(ancho, alto)
        CambioTamaño.CambiarTamaño(Me, Me.Width, Me.Height, ancho, alto, True)
        ' After rescaling, ancho and alto are overwritten with the form's new size.
        ancho = Me.Width
		alto = Me.Height

		traducirFormulario()
		' Places frProductos at frHijo's location so both panels occupy the same spot.
		frProductos.Location = frHijo.Location

    End Sub

    Private Sub traducirFormulario()
        ' When Producto is empty, translation is skipped and the labels keep their designed text.
        If Producto <> "" Then
            Traductor = New Utilidades.Idiomas
            Traductor.TraducirFormulario(conConfiguracion, me)
        End If

    End Sub

End Class
