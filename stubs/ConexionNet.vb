' Stand-in for ConexionNet of the maker's library UtilidadesNet: it runs SQL on the connection it is
' given (see OleDbConnection.vb) and lets errors propagate. Values for new SQL go as positional ?
' parameters. AbrirConexion opens the main connection from the setting PERMISOS_CONEXION.
Imports System.Data.OleDb
Imports MySqlConnector

Namespace Global.UtilidadesNet
    Public Class ConexionNet
        Public _conexion As OleDbConnection

        Public Sub New(conexion As OleDbConnection)
            _conexion = conexion
        End Sub

        Public Shared Function AbrirConexion() As ConexionNet
            Dim conexion As New OleDbConnection(OleDbConnection.Ajuste("PERMISOS_CONEXION", "Provider=MariaDB;Data Source=gestion"))
            conexion.Open()
            Return New ConexionNet(conexion)
        End Function

        Public Function ConsultaBD_DataTableReader(sql As String, ParamArray valores() As Object) As DataTableReader
            Dim tabla As New DataTable()
            Using orden As MySqlCommand = Preparar(sql, valores), adaptador As New MySqlDataAdapter(orden)
                adaptador.Fill(tabla)
            End Using
            Return tabla.CreateDataReader()
        End Function

        ''' <summary>Runs a statement and gives the number of rows it changed.</summary>
        Public Function GrabacionBD(sql As String, ParamArray valores() As Object) As Integer
            Using orden As MySqlCommand = Preparar(sql, valores)
                Return orden.ExecuteNonQuery()
            End Using
        End Function

        Private Function Preparar(sql As String, valores() As Object) As MySqlCommand
            If _conexion.MySql.State <> ConnectionState.Open Then _conexion.Open()
            Dim orden As New MySqlCommand(sql, _conexion.MySql)
            For Each valor As Object In valores
                orden.Parameters.Add(New MySqlParameter With {.Value = valor})
            Next
            Return orden
        End Function
    End Class
End Namespace
