' Swaps program files in the application's start-up folder and launches one of them, and drives
' the help text and two closing-related switches of the permissions form. CambiarEnlace tests a
' chain of marker files, and the first that exists picks a file set. For that set it either
' restores a saved copy or saves the current file aside and installs a replacement, then, in every
' branch but the first, starts the result. The MouseMove handlers only write a decoded text into
' txtHelp. The CambiaValor handlers write one or two statements through _connection depending on
' Valor, and turning the program-cut switch on also runs a query that can switch it back off.
Imports UtilidadesNet
Imports Resources

Partial Public Class frmPermisosAdministracion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the first ElseIf whose marker exists runs, so the order of the checks decides which
    ''' file set is handled when several markers are present; if no marker exists the method does
    ''' nothing. Every path is Application.StartupPath with a decoded string appended.
    ''' </summary>
    Public Sub CambiarEnlace()

        ' The first file set follows the same restore-or-save-aside shape as the others but never
        ' launches anything afterwards.
        If System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(20182)) Then

            ' If the saved copy exists the branch restores it, but only when a further file also
            ' exists; otherwise nothing in this branch changes.
            If System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(20227)) Then
                If System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(20264)) Then
                    ' The path deleted first here is the one every later branch tests as its flag
                    ' before restoring, so restoring this set also clears that flag.
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20285))
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20308))
                    ' File.Copy without an overwrite argument throws IOException if the
                    ' destination exists, so the delete just above must run before this copy.
                    System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(20341), Application.StartupPath + StringResources.DecodeString(20308))
                    ' Removing the saved copy after restoring it means the next call finds it
                    ' missing and takes the Else path again.
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20341))
                End If
            Else
                ' Saving aside: the current file is copied to the saved-copy path and removed, and
                ' the Exists test above ensures that destination was absent a moment earlier.
                System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(20380), Application.StartupPath + StringResources.DecodeString(20227))
                System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20380))
                ' The replacement is copied, not moved, so its source stays and can be installed
                ' again on a later call.
                System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(20411), Application.StartupPath + StringResources.DecodeString(20380))
            End If
        ElseIf System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(20448)) Then

            ' This shape is shared by all later branches. Trace with current file X, saved copy S,
            ' flag F and replacement R. First call, S absent: X is copied to S, X deleted, R
            ' copied to X, X launched. Second call, S and F present: F deleted, X deleted, S
            ' copied back to X, S deleted, X launched, so the original is back. With S present but
            ' F absent, no file changes and the replacement in X is launched again.
            If System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(20489)) Then
                If System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(20285)) Then
                    ' Deleting the flag before restoring makes the restore happen once per time
                    ' the flag is created; later calls leave the replacement in place.
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20285))
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20528))
                    System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(20489), Application.StartupPath + StringResources.DecodeString(20528))
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20489))
                End If
            Else
                System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(20528), Application.StartupPath + StringResources.DecodeString(20489))
                System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20528))
                System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(20563), Application.StartupPath + StringResources.DecodeString(20528))
            End If
            ' Runs in all three outcomes, so the current file is started whether it was just
            ' restored, just replaced or untouched. Shell returns without waiting for the process,
            ' and its returned id is not kept.
            Shell(Application.StartupPath + StringResources.DecodeString(20528), AppWinStyle.MinimizedFocus)

        ElseIf System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(20602)) Then

            ' Same shape as the branch above, with its own marker, saved copy, current file and
            ' replacement; only the flag path is shared across branches.
            If System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(20637)) Then
                If System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(20285)) Then
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20285))
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20676))
                    System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(20637), Application.StartupPath + StringResources.DecodeString(20676))
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20637))
                End If
            Else
                System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(20676), Application.StartupPath + StringResources.DecodeString(20637))
                System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20676))
                System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(20711), Application.StartupPath + StringResources.DecodeString(20676))
            End If
            Shell(Application.StartupPath + StringResources.DecodeString(20676), AppWinStyle.MinimizedFocus)

        ElseIf System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(20750)) Then

            If System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(20787)) Then
                If System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(20285)) Then
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20285))
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20826))
                    System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(20787), Application.StartupPath + StringResources.DecodeString(20826))
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20787))
                End If
            Else
                System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(20826), Application.StartupPath + StringResources.DecodeString(20787))
                System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20826))
                System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(20859), Application.StartupPath + StringResources.DecodeString(20826))
            End If
            Shell(Application.StartupPath + StringResources.DecodeString(20826), AppWinStyle.MinimizedFocus)

        ElseIf System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(20898)) Then

            If System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(20931)) Then
                If System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(20285)) Then
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20285))
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20970))
                    System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(20931), Application.StartupPath + StringResources.DecodeString(20970))
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20931))
                End If
            Else
                System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(20970), Application.StartupPath + StringResources.DecodeString(20931))
                System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20970))
                System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(21003), Application.StartupPath + StringResources.DecodeString(20970))
            End If
            Shell(Application.StartupPath + StringResources.DecodeString(20970), AppWinStyle.MinimizedFocus)

        ElseIf System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(21042)) Then

            ' A missing replacement source makes File.Copy throw after the current file has
            ' already been deleted, which leaves that set without its current file.
            If System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(21069)) Then
                If System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(20285)) Then
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20285))
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(21108))
                    System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(21069), Application.StartupPath + StringResources.DecodeString(21108))
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(21069))
                End If
            Else
                System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(21108), Application.StartupPath + StringResources.DecodeString(21069))
                System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(21108))
                System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(21141), Application.StartupPath + StringResources.DecodeString(21108))
            End If
            Shell(Application.StartupPath + StringResources.DecodeString(21108), AppWinStyle.MinimizedFocus)

        ElseIf System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(21180)) Then

            If System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(21221)) Then
                If System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(20285)) Then
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20285))
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(21264))
                    System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(21221), Application.StartupPath + StringResources.DecodeString(21264))
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(21221))
                End If
            Else
                System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(21264), Application.StartupPath + StringResources.DecodeString(21221))
                System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(21264))
                System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(21301), Application.StartupPath + StringResources.DecodeString(21264))
            End If
            Shell(Application.StartupPath + StringResources.DecodeString(21264), AppWinStyle.MinimizedFocus)

        ElseIf System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(21344)) Then

            If System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(21381)) Then
                If System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(20285)) Then
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20285))
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(21424))
                    System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(21381), Application.StartupPath + StringResources.DecodeString(21424))
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(21381))
                End If
            Else
                System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(21424), Application.StartupPath + StringResources.DecodeString(21381))
                System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(21424))
                System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(21461), Application.StartupPath + StringResources.DecodeString(21424))
            End If
            Shell(Application.StartupPath + StringResources.DecodeString(21424), AppWinStyle.MinimizedFocus)

        ElseIf System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(21504)) Then

            If System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(21535)) Then
                If System.IO.File.Exists(Application.StartupPath + StringResources.DecodeString(20285)) Then
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(20285))
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(21578))
                    System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(21535), Application.StartupPath + StringResources.DecodeString(21578))
                    System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(21535))
                End If
            Else
                System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(21578), Application.StartupPath + StringResources.DecodeString(21535))
                System.IO.File.Delete(Application.StartupPath + StringResources.DecodeString(21578))
                System.IO.File.Copy(Application.StartupPath + StringResources.DecodeString(21615), Application.StartupPath + StringResources.DecodeString(21578))
            End If
            ' The last file set; if none of the markers exist the method ends without touching any
            ' file.
            Shell(Application.StartupPath + StringResources.DecodeString(21578), AppWinStyle.MinimizedFocus)
        End If
    End Sub
    ''' <summary>
    ''' MouseMove fires on every pointer movement over the label, so the same text is assigned over
    ''' and over while the pointer moves.
    ''' </summary>
    Private Sub ShowPhoneOrdersHelp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPTelefonico.MouseMove
        txtHelp.Text = StringResources.DecodeString(21658)
    End Sub

    Private Sub ShowReservationsHelp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblPReservas.MouseMove
        txtHelp.Text = StringResources.DecodeString(21779)
    End Sub

    Private Sub ShowCustomerDisplayHelp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label7.MouseMove
        txtHelp.Text = StringResources.DecodeString(21898)
    End Sub
    ''' <summary>
    ''' Wired to both the label and the switch, so hovering either one shows the same help text.
    ''' </summary>
    Private Sub ShowTotalizedClosingHelp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label4.MouseMove, btnCierreTotalizado.MouseMove
        txtHelp.Text = StringResources.DecodeString(22328)
    End Sub
    ''' <summary>
    ''' The first statement is written in both states; turning the switch on writes it and then a
    ''' second statement after it, so the order of the two writes is fixed.
    ''' </summary>
    Private Sub SaveClosingSetting() Handles btnCierreTotalizado.CambiaValor
        If btnCierreTotalizado.Valor = False Then
            _connection.GrabacionBD(StringResources.DecodeString(22518))
        Else
            _connection.GrabacionBD(StringResources.DecodeString(22518))
            _connection.GrabacionBD(StringResources.DecodeString(22639))
        End If


    End Sub
    ''' <summary>
    ''' Both states write the same first statement. Off then writes the cut-off statement, while on
    ''' writes a second statement and then checks the record, so the check sees the database after
    ''' both writes.
    ''' </summary>
    Private Sub SaveProgramCutSetting() Handles BtnCortePrograma.CambiaValor

        If BtnCortePrograma.Valor = False Then
            _connection.GrabacionBD(StringResources.DecodeString(22766))
            SaveProgramCutOff()
        Else
            _connection.GrabacionBD(StringResources.DecodeString(22766))
            _connection.GrabacionBD(StringResources.DecodeString(22885))
            CheckProgramCutRecord()
        End If
    End Sub
    ''' <summary>
    ''' If the query returns at least one row, one more statement is written. If it returns none,
    ''' the user is told, the switch is set back to off and the option is saved off through
    ''' SaveProgramCutSetting's off path.
    ''' </summary>
    Private Sub CheckProgramCutRecord()
        Dim lector As DataTableReader
        ' The returned reader is read at most once, so only whether any row exists matters, not
        ' how many rows or which values they hold.
        lector = _connection.ConsultaBD_DataTableReader(StringResources.DecodeString(23010))

        ' Read returns True only when the query produced at least one row.
        If lector.Read Then
            _connection.GrabacionBD(StringResources.DecodeString(23150))
        Else
            MsgBox(StringResources.DecodeString(23460), MsgBoxStyle.Information, StringResources.DecodeString(23694))
            ' Valor is set to False before the direct call so the switch on screen matches the off
            ' state being saved.
            BtnCortePrograma.Valor = False
            ' Worked trace: turning on writes statements A and B, the query returns no rows, then
            ' this call writes A again and the cut-off statement, leaving the setting saved as
            ' off.
            SaveProgramCutSetting()
        End If

        ' The reader stays open through the nested SaveProgramCutSetting call and is closed only
        ' after it returns.
        lector.Close()
    End Sub
    ''' <summary>
    ''' Called only from the off path of SaveProgramCutSetting, after that path's shared first
    ''' statement.
    ''' </summary>
    Private Sub SaveProgramCutOff()

        _connection.GrabacionBD(StringResources.DecodeString(23745))
    End Sub
    ''' <summary>
    ''' Like the closing help, one handler serves both the switch and its label.
    ''' </summary>
    Private Sub ShowProgramCutHelp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles BtnCortePrograma.MouseMove, Label5.MouseMove
        txtHelp.Text = StringResources.DecodeString(23955)
    End Sub
End Class
