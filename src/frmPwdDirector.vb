Imports System.Data.OleDb
Public Class frmPwdDirector
    Private _conn As OleDbConnection
    Private _objBD As UtilidadesNet.ConexionNet
    Private _Disco As String
    Private _proc As String
    Private _Colorear As UtilidadesNet.ColorearNet
    Private _Redimensionar As UtilidadesNet.RedimensionarNet

    ''' <summary>
    ''' Order matters here: the connection and the coloring and resizing helpers are set up before
    ''' lanzarPrincipal runs, because it uses them right after InitializeComponent builds the
    ''' controls.
    ''' </summary>
    Public Sub New(conexion As OleDbConnection, disco As String, proc As String, idiomaTrad As String, posicion As Point, tamaño As Size)
        _conn = conexion
        _objBD = New UtilidadesNet.ConexionNet(_conn)
        _Disco = disco
        _proc = proc
        ' Built as the assembly name, a dot, then the full type name of this form, and passed to
        ' ColorearNet with the connection, disco and proc.
        Dim metodo As String = System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "." & Me.GetType().ToString()

        _Colorear = New UtilidadesNet.ColorearNet(_conn, _Disco, _proc, metodo)
        _Redimensionar = New UtilidadesNet.RedimensionarNet(_conn, _Disco, _proc)

        _Colorear = New UtilidadesNet.ColorearNet(_conn, _Disco, proc, System.Reflection.Assembly.GetExecutingAssembly().GetName().Name & "." & Me.GetType().ToString())

        lanzarPrincipal(tamaño, posicion)
    End Sub
    'Singleton de la clase para no poder abrirla 2 veces
    Private Shared _SingletonDirector As frmPwdDirector

    ''' <summary>
    ''' Every call returns a newly built form. If one was already stored, it is closed first, then
    ''' replaced and activated. The instance is only created, not shown, so the caller must display
    ''' it.
    ''' </summary>
    Public Shared ReadOnly Property Instance(conexion As OleDbConnection, disco As String, proc As String, idiomaTrad As String, posicion As Point, tamaño As Size) As frmPwdDirector
        Get
            'Abro una instance de la clase si no existe
            If _SingletonDirector Is Nothing Then
                _SingletonDirector = New frmPwdDirector(conexion, disco, proc, idiomaTrad, posicion, tamaño)

            Else
                _SingletonDirector.Close()
                _SingletonDirector = New frmPwdDirector(conexion, disco, proc, idiomaTrad, posicion, tamaño)
                _SingletonDirector.Activate()
            End If
            Return _SingletonDirector
        End Get
    End Property

    Public Sub lanzarPrincipal(tamaño As Size, posicion As Point)

        InitializeComponent()

        Me._Colorear.ColorearFormulario(Me)

        ' Read after InitializeComponent, so these are the designer's size, which CambiarTamaño
        ' scales to the requested width and height.
        Dim alto_original As Integer = Me.Height
        Dim ancho_original As Integer = Me.Width
        Me._Redimensionar.CambiarTamaño(Me, ancho_original, alto_original, tamaño.Width, tamaño.Height, False)

        Me.Top = posicion.Y
        Me.Left = posicion.X

    End Sub


    Private Sub frmPwdDirector_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Rebuilds the query helper over the same stored connection before CargarDatos uses it.
        _objBD = New UtilidadesNet.ConexionNet(_conn)

        Me.Panel1.BackColor = _Colorear.ObtenerColor_Barras

        CargarDatos()
    End Sub

    ''' <summary>
    ''' Keeps the expected password in txtPW.Tag rather than in a field. Only the first row returned
    ''' is read; no row or a null US_CLAVE leaves Tag as "".
    ''' </summary>
    Public Sub CargarDatos()
        Dim dr As DataTableReader = _objBD.ConsultaBD_DataTableReader("SELECT US_CLAVE FROM USUARIOS WHERE US_DIRECTOR=525") 'CODPERFIL
        If dr.Read Then
            txtPW.Tag = IIf(IsDBNull(dr("US_CLAVE")), "", dr("US_CLAVE"))
        Else
            txtPW.Tag = ""
        End If
        txtPW.Focus()
    End Sub

    Private Sub cmd_Aceptar_Click(sender As Object, e As EventArgs) Handles cmd_Aceptar.Click

        ' An empty Tag never matches, so with no stored password access is refused. For example,
        ' Tag "abc" with Text "abc" returns OK, while Text "ab" shows the message and leaves the
        ' form open.
        If txtPW.Tag <> "" AndAlso txtPW.Tag = txtPW.Text Then
            'Oculto y Cierro el formulario de password Director
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox("Lo siento, la contraseña es incorrecta.", MsgBoxStyle.Information, "Acceso Denegado")
        End If
    End Sub

    Private Sub cmd_Salir_Click(sender As Object, e As EventArgs) Handles cmd_Salir.Click
        ' Cancel lets the caller tell leaving apart from a correct password, which sets OK.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub txtPW_GotFocus(sender As Object, e As EventArgs) Handles txtPW.GotFocus
        ' The box gets the focus color while active and goes back to the text box color in
        ' LostFocus.
        sender.BackColor = _Colorear.ObtenerColor_Foco
    End Sub

    Private Sub txtPW_LostFocus(sender As Object, e As EventArgs) Handles txtPW.LostFocus
        sender.BackColor = _Colorear.ObtenercolorTextBox
    End Sub

End Class
