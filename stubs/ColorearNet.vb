' Stand-in for ColorearNet of the maker's library UtilidadesNet: the terminal's colour scheme, read
' by disco and procesador from the stand-in's own table colores_terminal (stubs/schema.sql). A
' terminal with no row keeps the system's colours.
Imports System.Data.OleDb

Namespace Global.UtilidadesNet
    Public Class ColorearNet
        Private ReadOnly _colores As New Dictionary(Of String, Color) From {
            {"barras", SystemColors.ActiveCaption}, {"hijo", SystemColors.Control},
            {"foco", SystemColors.Highlight}, {"cuadro_texto", SystemColors.Window},
            {"letra", SystemColors.ControlText}, {"fondo_boton", SystemColors.Control}}

        Public Sub New(cnn As OleDbConnection, disco As String, proc As String, metodo As String)
            Dim lector As DataTableReader = New ConexionNet(cnn).ConsultaBD_DataTableReader(
                "SELECT * FROM colores_terminal WHERE disco = ? AND procesador = ?", disco, proc)
            If lector.Read() Then
                For Each nombre As String In _colores.Keys.ToList()
                    _colores(nombre) = ColorTranslator.FromHtml(CStr(lector(nombre)))
                Next
            End If
            lector.Close()
        End Sub

        Public ReadOnly Property ObtenerColor_Barras As Color
            Get
                Return _colores("barras")
            End Get
        End Property

        Public ReadOnly Property ObtenercolorHijo As Color
            Get
                Return _colores("hijo")
            End Get
        End Property

        Public ReadOnly Property ObtenerColor_Foco As Color
            Get
                Return _colores("foco")
            End Get
        End Property

        Public ReadOnly Property ObtenercolorTextBox As Color
            Get
                Return _colores("cuadro_texto")
            End Get
        End Property

        Public ReadOnly Property Obtenercolorletra As Color
            Get
                Return _colores("letra")
            End Get
        End Property

        Public ReadOnly Property ObtenercolorFondoBoton As Color
            Get
                Return _colores("fondo_boton")
            End Get
        End Property

        ''' <summary>The form takes the child colour and the letter colour; its buttons and text boxes take theirs.</summary>
        Public Sub ColorearFormulario(formulario As Form)
            formulario.BackColor = ObtenercolorHijo
            formulario.ForeColor = Obtenercolorletra
            Colorear(formulario.Controls)
        End Sub

        Private Sub Colorear(controles As Control.ControlCollection)
            For Each control As Control In controles
                If TypeOf control Is Button Then control.BackColor = ObtenercolorFondoBoton
                If TypeOf control Is TextBox Then control.BackColor = ObtenercolorTextBox
                Colorear(control.Controls)
            Next
        End Sub
    End Class
End Namespace
