' Options form that opens the administration and cash-desk permission windows, passing on its
' connection, disk, processor and language values. Both constructors set the connection, the disk
' and processor prefix, and the color and resize helpers before calling lanzarPrincipal, because
' that call builds the controls and styles them with those helpers. The parameterless constructor
' reads the disk and processor from a local settings database and the language from the empresa
' table. The other constructor takes all of these as arguments. The Instance property and
' FormClosing together keep one shared form while it stays open.
Imports System.IO
Public Class frmOpciones
    Dim cnn As OleDb.OleDbConnection
    Dim cnnInf As OleDb.OleDbConnection
    Dim disco As String
    Dim proc As String
    Dim baseProc As String
    Dim oRedim As UtilidadesNet.RedimensionarNet
    Dim oColor As UtilidadesNet.ColorearNet
    Dim Ancho_Original As Double
    Dim Alto_Original As Double

    Dim nombreBD As String
    Dim idiomaTrad As String
    Dim oIdiomasAux As UtilidadesNet.IdiomasNet

    Dim nuevoColor As System.Drawing.Color
    Dim nuevoColorLetra As System.Drawing.Color
    Dim CorreoNoDisponible As String

    Dim EsMySql As Boolean
    Dim conNet As UtilidadesNet.ConexionNet
    ''' <summary>
    ''' Shared form returned by Instance; it is cleared on closing so the next call builds a fresh
    ''' form.
    ''' </summary>
    Private Shared _Instance As frmOpciones

    Sub New(ByVal conexion As System.Data.OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal idiomaTrad As String)

        CorreoNoDisponible = "NO DISPONIBLE"
        EsMySql = False
        cnn = conexion
        conNet = New UtilidadesNet.ConexionNet(cnn)

        Me.disco = disco

        Me.proc = proc
        oColor = New UtilidadesNet.ColorearNet(cnn, disco, proc, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "," & Me.GetType().ToString)
        oRedim = New UtilidadesNet.RedimensionarNet(cnn, disco, proc)
        Me.idiomaTrad = idiomaTrad
        baseProc = disco & proc
        AbroConexionInformes()
        nombreBD = obtenerNombreBD()
        lanzarPrincipal()
        ' The check is case-insensitive, so a connection string containing "MySQL" or "MariaDB"
        ' switches the flag and the label text.
        If LCase(conNet._conexion.ConnectionString).Contains("mysql") Or LCase(conNet._conexion.ConnectionString).Contains("mariadb") Then
            EsMySql = True
            CorreoNoDisponible = "CORREO NO DISPONIBLE"
        End If

    End Sub

    Public Sub New()
        Dim dr As DataTableReader
        CorreoNoDisponible = "NO DISPONIBLE"
        EsMySql = False
        ' The fields are passed ByRef, so disco and proc are filled here before the helpers below
        ' are built from them.
        Me.ObtenerDisco_Procesador(disco, proc)

        conNet = UtilidadesNet.ConexionNet.AbrirConexion()
        cnn = conNet._conexion
        oRedim = New UtilidadesNet.RedimensionarNet(cnn, disco, proc)
        oColor = New UtilidadesNet.ColorearNet(cnn, disco, proc, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "," & Me.GetType().ToString)
        baseProc = disco & proc
        AbroConexionInformes()
        nombreBD = obtenerNombreBD()
        Me.idiomaTrad = ""
        dr = conNet.ConsultaBD_DataTableReader("Select idioma from empresa")
        If dr.Read Then
            ' A null language becomes an empty string, which makes traducirControles skip
            ' translation; with no empresa row the language also stays empty.
            idiomaTrad = IIf(IsDBNull(dr("idioma")), "", dr("idioma"))
        End If
        lanzarPrincipal()
        If LCase(conNet._conexion.ConnectionString).Contains("mysql") Or LCase(conNet._conexion.ConnectionString).Contains("mariadb") Then
            EsMySql = True
            CorreoNoDisponible = "CORREO NO DISPONIBLE"
        End If


    End Sub
    ''' <summary>
    ''' The arguments are only used when no form exists yet; otherwise the existing form is brought
    ''' to the front and the new arguments are ignored.
    ''' </summary>
    Public Shared ReadOnly Property Instance(ByVal conexion As System.Data.OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal idiomaTrad As String) As frmOpciones
        Get
            If _Instance Is Nothing Then
                _Instance = New frmOpciones(conexion, disco, proc, idiomaTrad)
            Else
                _Instance.Activate()
            End If
            Return _Instance
        End Get
    End Property
    Sub lanzarPrincipal()
        'redimensiono
        Me.InitializeComponent()

        oColor.ColorearFormulario(Me)
        ' After scaling, the stored original size is replaced with the form's resulting size.
        oRedim.ObtenerDimensiones(Ancho_Original, Alto_Original)
        oRedim.CambiarTamaño(Me, Me.Width, Me.Height, Ancho_Original, Alto_Original, True)
        Ancho_Original = Me.Width
        Alto_Original = Me.Height
        traducirControles()
        nuevoColorLetra = oColor.Obtenercolorletra
    End Sub

    Private Sub traducirControles()
        ' Translation is skipped when no language is set.
        If idiomaTrad <> "" Then
            oIdiomasAux = New UtilidadesNet.IdiomasNet
            oIdiomasAux.TraducirFormulario(cnn, Me)
        End If
    End Sub
    Sub AbroConexionInformes()
        Dim cad As String
        cad = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\DRABEVIK\Datos\Proveedores.mdb"
        cnnInf = New OleDb.OleDbConnection(cad)
    End Sub

    Private Sub CambiarBaseDeDatos()
        'Obtener base de datos
        Dim archivo As String = ""
        Dim openFileDialog1 As OpenFileDialog
        Dim cad As String

        openFileDialog1 = New System.Windows.Forms.OpenFileDialog
        openFileDialog1.Title = "SELECCIONE EL PATH Y LA BASE DE DATOS QUE DESEA USAR"
        openFileDialog1.InitialDirectory = "C:\"
        openFileDialog1.Filter = "ACCESO FILES (*.MDB)|*.mdb|All files (*.*)|*.*"
        ' The index is 1-based, so 2 preselects the "All files" filter rather than the .mdb one.
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Try
                archivo = openFileDialog1.FileName
                ' The form's connection is replaced only once the chosen file opens without error;
                ' on failure a message is shown and the previous connection is kept.
                If archivo.Length > 0 Then
                    cad = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & archivo
                    Dim cnnElegida As New OleDb.OleDbConnection(cad)
                    cnnElegida.Open()
                    cnn = cnnElegida
                End If
            Catch Ex As Exception
                MessageBox.Show("DEBES ELEGIR UNA BASE DE DATOS" & vbCr & "ENTRE LAS POSIBLES: " & vbCr & Ex.Message)
            End Try
        End If


    End Sub

    Public Function obtenerNombreBD() As String
        ' Keeps the file name up to its first dot, in upper case; for example a data source of
        ' Tienda.v2.mdb gives "TIENDA".
        Return UCase(Split(Path.GetFileName(cnn.DataSource), ".")(0))
    End Function
    Sub ObtenerDisco_Procesador(ByRef disco As String, ByRef procesador As String)
        Dim cad As String
        Dim cn As OleDb.OleDbConnection
        Dim cad_sql As String
        Dim dr As DataTableReader
        Dim oConexionII As UtilidadesNet.ConexionNet

        disco = ""
        procesador = ""

        cad = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & System.Windows.Forms.Application.StartupPath & _
            "\Datos\DIFERENCIAS.mdb"

        cn = New OleDb.OleDbConnection(cad)
        cn.Open()
        oConexionII = New UtilidadesNet.ConexionNet(cn)
        cad_sql = "Select disco,procesador from caracteristicas"

        dr = oConexionII.ConsultaBD_DataTableReader(cad_sql)
        ' Only the first row of caracteristicas is read; if the table is empty both values stay as
        ' empty strings.
        If dr.Read Then
            disco = dr("disco")
            procesador = dr("procesador")
        End If

        cn.Close()

    End Sub

    Private Sub frmOpciones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LineaHorizontal1.ColorLinea = oColor.ObtenerColor_Barras
    End Sub

    ''' <summary>
    ''' Each handler also serves a second button, so either control opens the same window.
    ''' </summary>
    Private Sub cmdPermisossEmpleados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPermisossEmpleados.Click, Button1.Click
        Dim frm As frmPermisosAdministracion = frmPermisosAdministracion.Instance(cnn, disco, proc, idiomaTrad)
        frm.Show()
    End Sub

    Private Sub cmdPermisosCaja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPermisosCaja.Click, Button2.Click
        Dim frm As frmPermisosCaja = frmPermisosCaja.Instance(cnn, disco, proc, idiomaTrad)
        frm.Show()
    End Sub

    Private Sub cmdPermisosDireccion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPermisosDireccion.Click, Button3.Click
        ' The direction button opens the same administration permissions window as the employee
        ' button.
        Dim frm As frmPermisosAdministracion = frmPermisosAdministracion.Instance(cnn, disco, proc, idiomaTrad)
        frm.Show()
    End Sub

    Private Sub bt_salir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salir.Click
        Close()
    End Sub

    Private Sub frmOpciones_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing the shared reference lets Instance create a new form after this one closes.
        _Instance = Nothing
    End Sub
End Class
