' The program's own utilities: database access, resizing, colouring, translation and input checks.
Namespace Global.Utilidades

    Public Class ConexionBD
        Public _conexion As OleDb.OleDbConnection

        Public Sub New(ByVal conexion As OleDb.OleDbConnection)
            _conexion = conexion
        End Sub

        ''' <summary>
        ''' Opens the main database beside the program.
        ''' </summary>
        Public Shared Function AbrirConexion() As ConexionBD
            Dim conexion As New OleDb.OleDbConnection(ListasPrecios.VersionProveedorHC & Application.StartupPath & ListasPrecios.RutaBaseDatos)
            conexion.Open()
            Return New ConexionBD(conexion)
        End Function

        Public Function ConsultaBD_DataTableReader(ByVal sql As String) As DataTableReader
            Dim tabla As New DataTable
            Call New OleDb.OleDbDataAdapter(sql, _conexion).Fill(tabla)
            Return tabla.CreateDataReader
        End Function

        ''' <summary>
        ''' registro holds col='value' pairs separated by commas, with quotes inside a value doubled;
        ''' each value goes to the INSERT as a parameter. tablaDestino and campoClave name a
        ''' replication target, which this program does not have.
        ''' </summary>
        Public Sub Insert_BD_Local(ByVal tabla As String, ByVal registro As String, ByVal tablaDestino As String, ByVal campoClave As String, ByVal filtro As String)
            Dim columnas As New List(Of String)
            Dim valores As New List(Of String)
            Dim i As Integer = 0
            While i < registro.Length
                Dim igual As Integer = registro.IndexOf("='", i)
                columnas.Add(registro.Substring(i, igual - i).Trim)
                Dim valor As New Text.StringBuilder
                i = igual + 2
                While i < registro.Length And Not (registro(i) = "'"c And (i + 1 = registro.Length OrElse registro(i + 1) <> "'"c))
                    valor.Append(registro(i))
                    i += IIf(registro(i) = "'"c, 2, 1)
                End While
                valores.Add(valor.ToString)
                i += 2
            End While
            Dim comando As New OleDb.OleDbCommand("INSERT INTO " & tabla & " (" & String.Join(",", columnas) & ") VALUES (" & String.Join(",", valores.ConvertAll(Function(v) "?")) & ")", _conexion)
            ' As Jet does, a date column takes its text as a date, in the short date of this machine.
            Dim tipos As New DataTable
            Call New OleDb.OleDbDataAdapter("PRAGMA table_info(" & tabla & ")", _conexion).Fill(tipos)
            For n As Integer = 0 To valores.Count - 1
                Dim fecha As Boolean = tipos.Select("name = '" & columnas(n) & "' AND type = 'DATETIME'").Length > 0
                comando.Parameters.AddWithValue("?", If(fecha, CObj(Date.ParseExact(valores(n), Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern, Nothing)), valores(n)))
            Next
            comando.ExecuteNonQuery()
        End Sub

        Public Sub Delete_BD_Local(ByVal tabla As String, ByVal tablaDestino As String, ByVal campoClave As String, ByVal filtro As String)
            Call New OleDb.OleDbCommand("DELETE FROM " & tabla & " WHERE " & filtro, _conexion).ExecuteNonQuery()
        End Sub
    End Class

    ''' <summary>
    ''' Scales windows to the size kept for this machine in table Dimensiones, or to the screen.
    ''' </summary>
    Public Class Redimensionar
        Private ReadOnly _conexion As OleDb.OleDbConnection
        Private ReadOnly _equipo As String

        Public Sub New(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String)
            _conexion = conexion
            _equipo = disco & proc
        End Sub

        Public Sub ObtenerDimensiones(ByRef ancho As Double, ByRef alto As Double)
            Dim adaptador As New OleDb.OleDbDataAdapter("SELECT Ancho, Alto FROM Dimensiones WHERE Equipo = ?", _conexion)
            adaptador.SelectCommand.Parameters.AddWithValue("?", _equipo)
            Dim tabla As New DataTable
            adaptador.Fill(tabla)
            ancho = Screen.PrimaryScreen.WorkingArea.Width
            alto = Screen.PrimaryScreen.WorkingArea.Height
            If tabla.Rows.Count > 0 Then
                ancho = tabla.Rows(0)("Ancho")
                alto = tabla.Rows(0)("Alto")
            End If
        End Sub

        ''' <summary>
        ''' Scales the window and its controls from the old size to the new one; centrar puts it
        ''' in the middle of the screen afterwards.
        ''' </summary>
        Public Sub CambiarTamaño(ByVal formulario As Form, ByVal anchoViejo As Double, ByVal altoViejo As Double, ByVal anchoNuevo As Double, ByVal altoNuevo As Double, Optional ByVal centrar As Boolean = False)
            formulario.MinimumSize = Size.Empty
            formulario.Scale(New SizeF(anchoNuevo / anchoViejo, altoNuevo / altoViejo))
            If centrar Then formulario.Location = New Point((Screen.PrimaryScreen.WorkingArea.Width - formulario.Width) \ 2, (Screen.PrimaryScreen.WorkingArea.Height - formulario.Height) \ 2)
        End Sub

        ''' <summary>
        ''' Keeps a size one tenth smaller for this machine and shrinks the window to it.
        ''' </summary>
        Public Sub ReducirResolucion(ByVal formulario As Form)
            Dim ancho, alto As Double
            ObtenerDimensiones(ancho, alto)
            Dim borrar As New OleDb.OleDbCommand("DELETE FROM Dimensiones WHERE Equipo = ?", _conexion)
            borrar.Parameters.AddWithValue("?", _equipo)
            borrar.ExecuteNonQuery()
            Dim guardar As New OleDb.OleDbCommand("INSERT INTO Dimensiones (Equipo, Ancho, Alto) VALUES (?, ?, ?)", _conexion)
            guardar.Parameters.AddWithValue("?", _equipo)
            guardar.Parameters.AddWithValue("?", ancho * 0.9)
            guardar.Parameters.AddWithValue("?", alto * 0.9)
            guardar.ExecuteNonQuery()
            CambiarTamaño(formulario, ancho, alto, ancho * 0.9, alto * 0.9)
        End Sub
    End Class

    ''' <summary>
    ''' Colours a window's panels with one of a set of schemes; the scheme index is kept in table
    ''' Colores for each window key and machine. Index 0 keeps the designer's colours.
    ''' </summary>
    Public Class Colorear
        Private Shared ReadOnly Esquemas As Color() = {Color.Empty, Color.SteelBlue, Color.DarkOliveGreen, Color.Maroon}
        Private ReadOnly _conexion As OleDb.OleDbConnection
        Private ReadOnly _equipo As String
        Private ReadOnly _clave As String
        Private _indice As Integer

        Public Sub New(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal clave As String)
            _conexion = conexion
            _equipo = disco & proc
            _clave = clave
            Dim adaptador As New OleDb.OleDbDataAdapter("SELECT Indice FROM Colores WHERE Clave = ? AND Equipo = ?", _conexion)
            adaptador.SelectCommand.Parameters.AddWithValue("?", _clave)
            adaptador.SelectCommand.Parameters.AddWithValue("?", _equipo)
            Dim tabla As New DataTable
            adaptador.Fill(tabla)
            If tabla.Rows.Count > 0 Then _indice = tabla.Rows(0)("Indice")
        End Sub

        Public Sub ColorearFormulario(ByVal formulario As Form)
            If _indice = 0 Then Return
            For Each control As Control In formulario.Controls
                If TypeOf control Is Panel Then control.BackColor = Esquemas(_indice)
            Next
        End Sub

        Public Sub AumentarIndicecol()
            _indice = (_indice + 1) Mod Esquemas.Length
            Dim borrar As New OleDb.OleDbCommand("DELETE FROM Colores WHERE Clave = ? AND Equipo = ?", _conexion)
            borrar.Parameters.AddWithValue("?", _clave)
            borrar.Parameters.AddWithValue("?", _equipo)
            borrar.ExecuteNonQuery()
            Dim guardar As New OleDb.OleDbCommand("INSERT INTO Colores (Clave, Equipo, Indice) VALUES (?, ?, ?)", _conexion)
            guardar.Parameters.AddWithValue("?", _clave)
            guardar.Parameters.AddWithValue("?", _equipo)
            guardar.Parameters.AddWithValue("?", _indice)
            guardar.ExecuteNonQuery()
        End Sub
    End Class

    ''' <summary>
    ''' Replaces the texts of a window's controls with their translations, from table Traducciones,
    ''' into the language kept in Negocio.
    ''' </summary>
    Public Class Idiomas
        Public Sub TraducirFormulario(ByVal conexion As OleDb.OleDbConnection, ByVal formulario As Control)
            Dim tabla As New DataTable
            Call New OleDb.OleDbDataAdapter("SELECT Texto, Traduccion FROM Traducciones WHERE Idioma = (SELECT Idioma FROM Negocio)", conexion).Fill(tabla)
            Dim textos As New Dictionary(Of String, String)
            For Each fila As DataRow In tabla.Rows
                textos(fila("Texto")) = fila("Traduccion")
            Next
            Traducir(formulario, textos)
        End Sub

        Private Sub Traducir(ByVal control As Control, ByVal textos As Dictionary(Of String, String))
            If textos.ContainsKey(control.Text) Then control.Text = textos(control.Text)
            For Each hijo As Control In control.Controls
                Traducir(hijo, textos)
            Next
        End Sub
    End Class

    Public Class Comprobaciones
        ''' <summary>
        ''' Lets through digits, control keys and one decimal separator (a point or comma becomes the
        ''' culture's), with at most decimales digits after it; any other key gives Chr(0).
        ''' </summary>
        Public Function textoNumerico(ByVal tecla As Char, ByVal caja As TextBox, ByVal decimales As Integer) As Char
            Dim separador As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            Dim posicion As Integer = caja.Text.IndexOf(separador)
            If Char.IsControl(tecla) Then Return tecla
            If tecla = "."c Or tecla = ","c Then Return IIf(posicion < 0 And decimales > 0, separador(0), Chr(0))
            If Not Char.IsDigit(tecla) Then Return Chr(0)
            If posicion >= 0 And caja.SelectionStart > posicion And caja.Text.Length - posicion > decimales Then Return Chr(0)
            Return tecla
        End Function
    End Class

End Namespace
