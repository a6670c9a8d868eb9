' The program's own controls and small windows: the help button, the touch panel of buttons, the
' regional settings window with its colours, the wait window and the supplier record.
Namespace Global.BotonAyuda
    ''' <summary>
    ''' A button that opens the help page in WebAyuda.
    ''' </summary>
    Public Class BotonAyuda
        Inherits Button

        ''' <summary>
        ''' Process.Start receives this text exactly as it is when the button is clicked. An empty
        ''' value, or one never set, opens nothing.
        ''' </summary>
        Public Property WebAyuda As String

        Public Sub New()
            Text = "?"
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            ' The base OnClick runs first, so any Click handlers attached by the window run before
            ' the help page is started.
            MyBase.OnClick(e)
            ' In Visual Basic a Nothing string compares equal to "", so an unset WebAyuda also
            ' skips Process.Start.
            If WebAyuda <> "" Then Process.Start(WebAyuda)
        End Sub
    End Class
End Namespace

Namespace Global.PanelTactil
    ''' <summary>
    ''' Describes one button of a PanelTactil; ClickBoton hands on the touched object itself.
    ''' </summary>
    Public Class ObjetoPanel
        Public VisibleLabel As Boolean
        Public ColorBoton As Color
        Public AlineacionTextoLabel As ContentAlignment
        Public ColorLetraLabel As Color
        Public ModoTamañoImagenPictureBox As PictureBoxSizeMode
        Public FuenteTextoBoton As Font
        Public TextoBoton As String
        Public Anchor As AnchorStyles
        ''' <summary>
        ''' MostrarLista does not read Valor. ClickBoton handlers receive the whole ObjetoPanel as e
        ''' and can read it there to tell which item was touched.
        ''' </summary>
        Public Valor As Object
        ''' <summary>
        ''' sender is the Button that was clicked and e is this ObjetoPanel, so one handler can
        ''' serve every button in the panel.
        ''' </summary>
        Public Event ClickBoton(ByVal sender As Object, ByVal e As ObjetoPanel)

        ''' <summary>
        ''' MostrarLista wires this to its button's Click. It drops the EventArgs and raises
        ''' ClickBoton with the button as sender.
        ''' </summary>
        Friend Sub Pulsar(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent ClickBoton(sender, Me)
        End Sub
    End Class

    ''' <summary>
    ''' A scrolling panel of touch buttons, NumFilasPanelInterno rows by NumColumnasPanelInterno
    ''' columns to a page.
    ''' </summary>
    Public Class PanelTactil
        Inherits FlowLayoutPanel

        Public Property ColorActivado As Boolean
        Public Property ColorVisible As Boolean
        Public Property FlechaDerVisible As Boolean
        Public Property FlechaIzqVisible As Boolean
        Public Property MovimientoVisible As Boolean
        ''' <summary>
        ''' This and NumFilasPanelInterno divide the panel's client size in MostrarLista, so both
        ''' must stay above zero.
        ''' </summary>
        Public Property NumColumnasPanelInterno As Integer = 1
        Public Property NumFilasPanelInterno As Integer = 1

        ''' <summary>
        ''' This is BackColor under another name, so setting either one changes the other.
        ''' </summary>
        Public Property ColorFondoPanel As Color
            Get
                Return BackColor
            End Get
            Set(ByVal valor As Color)
                BackColor = valor
            End Set
        End Property

        ''' <summary>
        ''' This maps to AutoScroll. Turning it on lets the FlowLayoutPanel scroll to buttons that
        ''' do not fit.
        ''' </summary>
        Public Property MovimientoActivado As Boolean
            Get
                Return AutoScroll
            End Get
            Set(ByVal valor As Boolean)
                AutoScroll = valor
            End Set
        End Property

        ''' <summary>
        ''' Every existing button is replaced with one button per item. The For Each casts each
        ''' Object to ObjetoPanel, so an item of any other type throws. An empty list leaves the
        ''' panel empty.
        ''' </summary>
        Public Sub MostrarLista(ByVal objetos As List(Of Object))
            Controls.Clear()
            For Each objeto As ObjetoPanel In objetos
                ' Only the text, colours, font, alignment and anchor are copied onto the button.
                Dim boton As New Button With {.Text = objeto.TextoBoton, .BackColor = objeto.ColorBoton, .Font = objeto.FuenteTextoBoton, .ForeColor = objeto.ColorLetraLabel, .TextAlign = objeto.AlineacionTextoLabel, .Anchor = objeto.Anchor}
                ' The size is one page cell with a 60 by 40 minimum. For example, a 300 by 200
                ' panel with 4 columns and 3 rows gives 75 by 66; a 100-wide panel with 3 columns
                ' gives 33, which is raised to 60.
                boton.Size = New Size(Math.Max(ClientSize.Width \ NumColumnasPanelInterno, 60), Math.Max(ClientSize.Height \ NumFilasPanelInterno, 40))
                ' Because the handler is the item's own Pulsar, each button raises only its own
                ' item's ClickBoton.
                AddHandler boton.Click, AddressOf objeto.Pulsar
                Controls.Add(boton)
            Next
        End Sub
    End Class
End Namespace

Namespace Global.ConfRegional
    ''' <summary>
    ''' Colours that the windows give their text boxes and rows.
    ''' </summary>
    Public Module ConfGeneral
        ''' <summary>
        ''' These return fixed colours on every call; nothing is read from the database.
        ''' </summary>
        Public Function ObtenerColor_Foco() As Color
            Return Color.LightYellow
        End Function

        Public Function ObtenercolorTextBox() As Color
            Return Color.White
        End Function

        Public Function ObtenerColor_Resalto() As Color
            Return Color.LightGreen
        End Function
    End Module

    ''' <summary>
    ''' Regional settings: the chosen language is kept in Negocio, where the program reads it at start.
    ''' </summary>
    Public Class frm_Principal
        Inherits Form

        Friend ReadOnly lstIdiomas As New ListBox With {.Dock = DockStyle.Fill}
        Friend WithEvents cmdAceptar As New Button With {.Text = "Aceptar", .Dock = DockStyle.Bottom}
        Private ReadOnly _conexion As OleDb.OleDbConnection

        Public Sub New(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Utilidades.Redimensionar, ByVal idioma As String)
            _conexion = conexion
            Text = "Idioma"
            lstIdiomas.Items.AddRange(New Object() {"Español", "Русский", "Esti emri", "Ime", "Jméno", "Nom", "Navn"})
            ' The saved language is highlighted only when it matches one of the fixed entries
            ' exactly.
            lstIdiomas.SelectedItem = idioma
            ' Docking lays out the control added last first, so the Bottom button keeps its strip
            ' and the Fill list takes the rest.
            Controls.Add(lstIdiomas)
            Controls.Add(cmdAceptar)
        End Sub

        Private Sub cmdAceptar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdAceptar.Click
            ' There is no WHERE clause, so every Negocio row gets the chosen language.
            ' Idiomas.TraducirFormulario reads it back through a subquery on the same table.
            Dim comando As New OleDb.OleDbCommand("UPDATE Negocio SET Idioma = ?", _conexion)
            comando.Parameters.AddWithValue("?", lstIdiomas.SelectedItem)
            ' OleDbCommand opens the constructor's connection for this call if it is closed.
            comando.ExecuteNonQuery()
            Close()
        End Sub
    End Class
End Namespace

Namespace Global.ListasPrecios
    ''' <summary>
    ''' A window shown while the dialog loads; Finalizar closes it.
    ''' </summary>
    Public Class frmEspera
        Inherits Form

        ''' <summary>
        ''' With no border and a manual start position, Location places the window exactly at
        ''' posicion. The docked label centres mensaje over the background image.
        ''' </summary>
        Public Sub New(ByVal mensaje As String, ByVal posicion As Point, ByVal tamaño As Size, ByVal imagen As Image, ByVal colorFondo As Color, ByVal colorLetra As Color)
            FormBorderStyle = FormBorderStyle.None
            StartPosition = FormStartPosition.Manual
            Location = posicion
            Size = tamaño
            BackColor = colorFondo
            BackgroundImage = imagen
            Controls.Add(New Label With {.Text = mensaje, .ForeColor = colorLetra, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
        End Sub

        Public Sub Finalizar()
            Close()
        End Sub
    End Class

    Public Class Proveedor
        ''' <summary>
        ''' These are plain strings, stored as the constructor receives them.
        ''' </summary>
        Public nombre, codigo, iva, calle, nombreCorrecto As String

        Public Sub New(ByVal nombre As String, ByVal codigo As String, ByVal iva As String, ByVal calle As String, ByVal nombreCorrecto As String)
            Me.nombre = nombre
            Me.codigo = codigo
            Me.iva = iva
            Me.calle = calle
            Me.nombreCorrecto = nombreCorrecto
        End Sub
    End Class
End Namespace
