' Stand-in for RedimensionarNet of the maker's library UtilidadesNet: the terminal's reference size,
' read by disco and procesador from the stand-in's own table dimensiones_terminal
' (stubs/schema.sql), and the scaling of a form from one size to another.
Imports System.Data.OleDb

Namespace Global.UtilidadesNet
    Public Class RedimensionarNet
        Private ReadOnly _cnn As OleDbConnection
        Private ReadOnly _disco As String
        Private ReadOnly _proc As String

        Public Sub New(cnn As OleDbConnection, disco As String, proc As String)
            _cnn = cnn
            _disco = disco
            _proc = proc
        End Sub

        ''' <summary>A terminal with no stored size takes the size of the screen.</summary>
        Public Sub ObtenerDimensiones(ByRef ancho As Double, ByRef alto As Double)
            Dim lector As DataTableReader = New ConexionNet(_cnn).ConsultaBD_DataTableReader(
                "SELECT ancho, alto FROM dimensiones_terminal WHERE disco = ? AND procesador = ?", _disco, _proc)
            If lector.Read() Then
                ancho = CDbl(lector("ancho"))
                alto = CDbl(lector("alto"))
            Else
                ancho = Screen.PrimaryScreen.Bounds.Width
                alto = Screen.PrimaryScreen.Bounds.Height
            End If
            lector.Close()
        End Sub

        ''' <summary>Scales the form and its controls from ancho x alto to nuevoAncho x nuevoAlto.</summary>
        Public Sub CambiarTamaño(formulario As Form, ancho As Double, alto As Double, nuevoAncho As Double, nuevoAlto As Double, bandera As Boolean)
            formulario.Scale(New SizeF(CSng(nuevoAncho / ancho), CSng(nuevoAlto / alto)))
        End Sub
    End Class
End Namespace
