Imports System.Reflection
Imports UtilidadesNet

''' <summary>
''' What the tests share: the test terminal's rows in the database (started by scripts/test.sh), and
''' clicks and mouse moves delivered to a control as the window system delivers them.
''' </summary>
Public Module Ayudas
    Public Const Disco As String = "DISCO-PRUEBA"
    Public Const Proc As String = "CPU-PRUEBA"
    Public ReadOnly Foco As Color = ColorTranslator.FromHtml("#FFC000")

    Private _conexion As ConexionNet

    ''' <summary>The main connection, opened once as the program opens it, and shared by the tests.</summary>
    Public Function Conexion() As ConexionNet
        If _conexion Is Nothing Then _conexion = ConexionNet.AbrirConexion()
        Return _conexion
    End Function

    ''' <summary>Empties every table and lays the test terminal's rows anew.</summary>
    Public Sub Reiniciar()
        Dim bd As ConexionNet = Conexion()
        For Each tabla As String In {"DIFERENCIAS.caracteristicas", "empresa", "USUARIOS", "permisos", "permisos_cajas",
                                     "Cortes_Programados", "colores_terminal", "dimensiones_terminal", "traducciones"}
            bd.GrabacionBD("DELETE FROM " & tabla)
        Next
        bd.GrabacionBD("INSERT INTO permisos () VALUES ()")
        bd.GrabacionBD("INSERT INTO empresa (idioma) VALUES ('')")
        bd.GrabacionBD("INSERT INTO DIFERENCIAS.caracteristicas VALUES (?, ?)", Disco, Proc)
        bd.GrabacionBD("INSERT INTO permisos_cajas (salon, terminal, disco, procesador) VALUES ('02', '07', ?, ?)", Disco, Proc)
        bd.GrabacionBD("INSERT INTO colores_terminal VALUES (?, ?, '#102030', '#E0F0FF', '#FFC000', '#FFFFFF', '#000000', '#C0C0C0')", Disco, Proc)
        bd.GrabacionBD("INSERT INTO dimensiones_terminal VALUES (?, ?, 800, 600)", Disco, Proc)
    End Sub

    Public Function Leer(sql As String, ParamArray valores() As Object) As Object
        Dim lector As DataTableReader = Conexion().ConsultaBD_DataTableReader(sql, valores)
        lector.Read()
        Return lector(0)
    End Function

    ''' <summary>
    ''' Runs the action and gives the exceptions that a form's Load raised meanwhile. Mono hands them
    ''' to Application.ThreadException, and with no handler there it ends the application.
    ''' </summary>
    Public Function ErroresDeCarga(accion As Action) As List(Of Exception)
        Dim errores As New List(Of Exception)
        Dim manejador As Threading.ThreadExceptionEventHandler = Sub(s, e) errores.Add(e.Exception)
        AddHandler Application.ThreadException, manejador
        Try
            accion()
        Finally
            RemoveHandler Application.ThreadException, manejador
        End Try
        Return errores
    End Function

    Public Function Buscar(Of T As Control)(formulario As Form, nombre As String) As T
        Return CType(formulario.Controls.Find(nombre, True).Single(), T)
    End Function

    ''' <summary>
    ''' Moves the mouse over each control of each group ("label control ..."): the controls of a
    ''' group show one help text, not empty, and each group its own.
    ''' </summary>
    Public Sub ComprobarAyudas(formulario As Form, ayuda As TextBox, ParamArray grupos() As String)
        Dim textos As New List(Of String)
        For Each grupo In grupos
            Dim vistos = grupo.Split(" "c).Select(Function(nombre)
                                                      ayuda.Text = ""
                                                      MoverRaton(Buscar(Of Control)(formulario, nombre))
                                                      Return ayuda.Text
                                                  End Function).Distinct().ToList()
            Assert.NotEqual("", Assert.Single(vistos))
            textos.Add(vistos(0))
        Next
        Assert.Equal(textos.Count, textos.Distinct().Count())
    End Sub

    Public Sub Clic(control As Control)
        Invocar(control, "OnClick", EventArgs.Empty)
    End Sub

    Public Sub MoverRaton(control As Control)
        Invocar(control, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0))
    End Sub

    Private Sub Invocar(control As Control, metodo As String, argumento As EventArgs)
        Try
            GetType(Control).GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {argumento})
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    ''' <summary>Clicks the control and answers the message box that the click opens, as ConMensaje.</summary>
    Public Function ClicConMensaje(control As Control) As String
        Return ConMensaje(Sub() Clic(control))
    End Function

    ''' <summary>
    ''' Runs the action and answers the message box that it opens; gives the box's caption, or
    ''' Nothing when none opened.
    ''' </summary>
    Public Function ConMensaje(accion As Action) As String
        Dim texto As String = Nothing
        Dim reloj As New Timer With {.Interval = 200}
        AddHandler reloj.Tick, Sub()
                                   For Each abierto As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If abierto.GetType().Name.Contains("MessageBox") Then
                                           texto = abierto.Text
                                           abierto.Close()
                                       End If
                                   Next
                               End Sub
        reloj.Start()
        Try
            accion()
        Finally
            reloj.Dispose()
        End Try
        Return texto
    End Function
End Module
