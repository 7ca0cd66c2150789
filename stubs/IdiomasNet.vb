' Stand-in for IdiomasNet of the maker's library UtilidadesNet: puts in place of each control's text
' its translation for the company's language (empresa.idioma), where the stand-in's own table
' traducciones (stubs/schema.sql) has one for that form and control.
Imports System.Data.OleDb

Namespace Global.UtilidadesNet
    Public Class IdiomasNet
        Public Sub TraducirFormulario(cnn As OleDbConnection, formulario As Form)
            Dim textos As New Dictionary(Of String, String)
            Dim lector As DataTableReader = New ConexionNet(cnn).ConsultaBD_DataTableReader(
                "SELECT t.control, t.texto FROM traducciones t JOIN empresa e ON e.idioma = t.idioma WHERE t.formulario = ?", formulario.Name)
            While lector.Read()
                textos(CStr(lector("control"))) = CStr(lector("texto"))
            End While
            lector.Close()
            Traducir(formulario, textos)
        End Sub

        Private Sub Traducir(control As Control, textos As Dictionary(Of String, String))
            If textos.ContainsKey(control.Name) Then control.Text = textos(control.Name)
            For Each hijo As Control In control.Controls
                Traducir(hijo, textos)
            Next
        End Sub
    End Class
End Namespace
