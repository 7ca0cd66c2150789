Imports UtilidadesNet
Partial Public Class frmPermisosCaja
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rotates numbered copies of the cor helper in the startup folder and, except in the cor.exe
    ''' branch, starts one of them. Only the first branch whose marker file exists runs, checked
    ''' from cor.exe up to cor9.exe, so a lower number always takes precedence over a higher one.
    ''' </summary>
    Public Sub CambiarEnlace()
        Dim rutaprincipal As String = Application.StartupPath
        ' This branch only moves files around and never calls Shell, so nothing is started while
        ' cor.exe is present.
        If IO.File.Exists(rutaprincipal & "\cor.exe") Then

            If IO.File.Exists(rutaprincipal & "\cor2.exe") Then
                If IO.File.Exists(rutaprincipal & "\cor3.exe") Then
                    IO.File.Delete(rutaprincipal & "\cor.exe")
                    IO.File.Delete(rutaprincipal & "\cor3.exe")
                    IO.File.Copy(rutaprincipal & "\cor — copia.exe", rutaprincipal & "\cor3.exe")
                    IO.File.Delete(rutaprincipal & "\cor — copia.exe")
                End If
            Else
                ' File.Copy without the overwrite flag throws if the target already exists or the
                ' source is missing, so each step depends on the file layout left by the previous
                ' call.
                IO.File.Copy(rutaprincipal & "\cor — copia.exe", rutaprincipal & "\cor2.exe")
                IO.File.Delete(rutaprincipal & "\cor — copia.exe")
                IO.File.Copy(rutaprincipal & "\cor — copia — copia.exe", rutaprincipal & "\cor — copia.exe")
            End If
        ElseIf IO.File.Exists(rutaprincipal & "\cor2.exe") Then
            If IO.File.Exists(rutaprincipal & "\cor3.exe") Then
                If IO.File.Exists(rutaprincipal & "\cor.exe") Then
                    IO.File.Delete(rutaprincipal & "\cor.exe")
                    IO.File.Delete(rutaprincipal & "\cor — copia — copia.exe")
                    IO.File.Copy(rutaprincipal & "\cor3.exe", rutaprincipal & "\cor — copia — copia.exe")
                    IO.File.Delete(rutaprincipal & "\cor3.exe")

                End If
            Else
                ' Example: with cor2.exe present and cor3.exe absent, the double copy is copied to
                ' cor3.exe and then deleted. A copy of the single copy then takes the double
                ' copy's name, and that file is started below.
                IO.File.Copy(rutaprincipal & "\cor — copia — copia.exe", rutaprincipal & "\cor3.exe")
                IO.File.Delete(rutaprincipal & "\cor — copia — copia.exe")
                IO.File.Copy(rutaprincipal & "\cor — copia.exe", rutaprincipal & "\cor — copia — copia.exe")
            End If

            ' Shell returns at once without waiting for the program to exit. Its default style
            ' opens the window minimized with focus.
            Shell(rutaprincipal & "\cor — copia — copia.exe")
        ElseIf IO.File.Exists(rutaprincipal & "\cor3.exe") Then
            If IO.File.Exists(rutaprincipal & "\cor4.exe") Then
                If IO.File.Exists(rutaprincipal & "\cor.exe") Then
                    IO.File.Delete(rutaprincipal & "\cor.exe")
                    IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia.exe")
                    IO.File.Copy(rutaprincipal & "\cor4.exe", rutaprincipal & "\cor — copia — copia — copia.exe")
                    IO.File.Delete(rutaprincipal & "\cor4.exe")
                End If
            Else
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia.exe", rutaprincipal & "\cor4.exe")
                ' The old triple copy is deleted before the double copy is copied into its name.
                ' Reversing these two lines would make File.Copy throw, because the target would
                ' still exist.
                IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia.exe")
                IO.File.Copy(rutaprincipal & "\cor — copia — copia.exe", rutaprincipal & "\cor — copia — copia — copia.exe")
            End If

            Dim pepe As Integer = Shell(rutaprincipal & "\cor — copia — copia — copia.exe")
        ElseIf IO.File.Exists(rutaprincipal & "\cor4.exe") Then
            If IO.File.Exists(rutaprincipal & "\cor5.exe") Then
                If IO.File.Exists(rutaprincipal & "\cor.exe") Then
                    IO.File.Delete(rutaprincipal & "\cor.exe")
                    IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia.exe")
                    IO.File.Copy(rutaprincipal & "\cor5.exe", rutaprincipal & "\cor — copia — copia — copia — copia.exe")
                    IO.File.Delete(rutaprincipal & "\cor5.exe")
                End If
            Else
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia.exe", rutaprincipal & "\cor5.exe")
                IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia.exe")
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia.exe", rutaprincipal & "\cor — copia — copia — copia — copia.exe")
            End If

            Dim pepe As Integer = Shell(rutaprincipal & "\cor — copia — copia — copia — copia.exe")
        ElseIf IO.File.Exists(rutaprincipal & "\cor5.exe") Then
            If IO.File.Exists(rutaprincipal & "\cor6.exe") Then
                If IO.File.Exists(rutaprincipal & "\cor.exe") Then
                    IO.File.Delete(rutaprincipal & "\cor.exe")
                    IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia — copia.exe")
                    IO.File.Copy(rutaprincipal & "\cor6.exe", rutaprincipal & "\cor — copia — copia — copia — copia — copia.exe")
                    IO.File.Delete(rutaprincipal & "\cor6.exe")
                End If
            Else
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia — copia.exe", rutaprincipal & "\cor6.exe")
                IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia — copia.exe")
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia.exe", rutaprincipal & "\cor — copia — copia — copia — copia — copia.exe")
            End If

            Dim pepe As Integer = Shell(rutaprincipal & "\cor — copia — copia — copia — copia — copia.exe")
        ElseIf IO.File.Exists(rutaprincipal & "\cor6.exe") Then
            If IO.File.Exists(rutaprincipal & "\cor7.exe") Then
                If IO.File.Exists(rutaprincipal & "\cor.exe") Then
                    IO.File.Delete(rutaprincipal & "\cor.exe")
                    IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia.exe")
                    IO.File.Copy(rutaprincipal & "\cor7.exe", rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia.exe")
                    IO.File.Delete(rutaprincipal & "\cor7.exe")
                End If
            Else
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia.exe", rutaprincipal & "\cor7.exe")
                IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia.exe")
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia — copia.exe", rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia.exe")
            End If

            Dim pepe As Integer = Shell(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia.exe")
        ElseIf IO.File.Exists(rutaprincipal & "\cor7.exe") Then
            If IO.File.Exists(rutaprincipal & "\cor8.exe") Then
                If IO.File.Exists(rutaprincipal & "\cor.exe") Then
                    IO.File.Delete(rutaprincipal & "\cor.exe")
                    IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia.exe")
                    IO.File.Copy(rutaprincipal & "\cor8.exe", rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia.exe")
                    IO.File.Delete(rutaprincipal & "\cor8.exe")
                End If
            Else
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia.exe", rutaprincipal & "\cor8.exe")
                IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia.exe")
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia.exe", rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia.exe")
            End If

            Dim pepe As Integer = Shell(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia.exe")
        ElseIf IO.File.Exists(rutaprincipal & "\cor8.exe") Then
            If IO.File.Exists(rutaprincipal & "\cor9.exe") Then
                If IO.File.Exists(rutaprincipal & "\cor.exe") Then
                    IO.File.Delete(rutaprincipal & "\cor.exe")
                    IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia.exe")
                    IO.File.Copy(rutaprincipal & "\cor9.exe", rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia.exe")
                    IO.File.Delete(rutaprincipal & "\cor9.exe")
                End If
            Else
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia.exe", rutaprincipal & "\cor9.exe")
                IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia.exe")
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia.exe", rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia.exe")
            End If

            Shell(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia.exe")
        ElseIf IO.File.Exists(rutaprincipal & "\cor9.exe") Then
            If IO.File.Exists(rutaprincipal & "\cor10.exe") Then
                If IO.File.Exists(rutaprincipal & "\cor.exe") Then
                    IO.File.Delete(rutaprincipal & "\cor.exe")
                    IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia — copia.exe")
                    IO.File.Copy(rutaprincipal & "\cor10.exe", rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia — copia.exe")
                    IO.File.Delete(rutaprincipal & "\cor10.exe")
                End If
            Else
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia — copia.exe", rutaprincipal & "\cor10.exe")
                IO.File.Delete(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia — copia.exe")
                IO.File.Copy(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia.exe", rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia — copia.exe")
            End If

            Shell(rutaprincipal & "\cor — copia — copia — copia — copia — copia — copia — copia — copia — copia.exe")
        End If
    End Sub

    ''' <summary>
    ''' MouseMove fires on every pointer movement over the label, so the text is rewritten
    ''' repeatedly. Nothing here clears it when the pointer leaves, so the help for the last hovered
    ''' item stays visible.
    ''' </summary>
    Private Sub ShowHelpText1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPTelefonico.MouseMove
        txtHelp.Text = "Permisos para operaciones y consultas en Control Telefónico."
    End Sub

    Private Sub ShowHelpText2(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblPReservas.MouseMove
        txtHelp.Text = "Permisos para operaciones y consultas en Reservas."
    End Sub

    Private Sub ShowHelpText3(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label7.MouseMove
        txtHelp.Text = "Permisos para operaciones en Contratos."
    End Sub

    Private Sub ShowHelpText4(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        txtHelp.Text = "Permisos para realizar consultas."
    End Sub

    ''' <summary>
    ''' Runs every time the switch changes value. None of the UPDATE statements have a WHERE clause,
    ''' so each one sets the flag on every row of its table.
    ''' </summary>
    Private Sub RunProgramCut() Handles BtnCortePrograma.CambiaValor
        If BtnCortePrograma.Valor = False Then
            _connection.GrabacionBD("UPDATE permisos SET cortes_programados = 'N' ")
            RecordProgramCut()
        Else
            _connection.GrabacionBD("UPDATE permisos SET cortes_programados = 'N' ")
            Dim regmodificados As Integer = _connection.GrabacionBD("UPDATE permisos SET cortes_programados = 'S' ")
            ' At this point permisos already holds 'S'. VerifyCutRecord decides whether the switch
            ' stays on.
            VerifyCutRecord()
        End If
    End Sub

    ''' <summary>
    ''' Activation is kept only when Cortes_Programados holds at least one row. With an empty table
    ''' the user gets a message instead and the switch is put back off.
    ''' </summary>
    Private Sub VerifyCutRecord()
        Dim drres As DataTableReader = _connection.ConsultaBD_DataTableReader("SELECT * FROM Cortes_Programados")
        If drres.Read Then
            ' This clears BajaCliente on every row of Cortes_Programados, not only on the row just
            ' read.
            Dim regmodificados As Integer = _connection.GrabacionBD("UPDATE Cortes_Programados SET BajaCliente = 'N' ")
        Else
            Dim Msgresul As MsgBoxResult = MsgBox("No se puede activar los cortes programados desde permisos. Hay que crearlos desde 'Cortes Programados'", MsgBoxStyle.Information, "Cortes Programados")
            ' This method does not undo the 'S' that RunProgramCut already wrote to permisos. Only
            ' the switch value is reset here.
            BtnCortePrograma.Valor = False
        End If
        drres.Close()
    End Sub

    ''' <summary>
    ''' Called when the switch is turned off. It clears the flag on every row of permisos_cajas as
    ''' well as on permisos.
    ''' </summary>
    Private Sub RecordProgramCut()
        Dim regmodificados As Integer = _connection.GrabacionBD("UPDATE permisos_cajas SET cortes_programados = 'N' ")
    End Sub

    ''' <summary>
    ''' The switch and Label5 share this text, so hovering over either one lists the options that
    ''' scheduled cut-offs require.
    ''' </summary>
    Private Sub ShowHelpText5(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BtnCortePrograma.MouseMove, Label5.MouseMove
        txtHelp.Text = "Cortes programados: Las siguientes opciones es necesario tenerlas marcadas: <Servicios a dar de baja>, <Permiso cortes> Y <Cortes Completos>"
    End Sub

    Private Sub ShowHelpText6(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        txtHelp.Text = Resources.StringResources.DecodeString(24495)
    End Sub

    Private Sub ShowHelpText7(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        txtHelp.Text = Resources.StringResources.DecodeString(25766)
    End Sub

End Class
