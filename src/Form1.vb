' Runs once, five seconds after the borderless "Cargando..." window appears, and replaces a
' program executable in the loader's folder with an update file before starting it. The single
' Tick handler tests a fixed list of update file names in order and acts only on the first one
' present. Each branch names three files: the update, the program it replaces and a backup of that
' program. With no backup present it installs by copying the current program to the backup,
' deleting it and copying the update in its place. With a backup present it changes nothing unless
' the rollback marker TmpRfApCmbjEj.exe also exists; in that case the backup is copied back over
' the program and deleted. Whatever the branch did, the program is then started minimized, and the
' loader ends its own process whether or not any update file was found.
Imports System.IO
''' <summary>
''' Keeps no state beyond the designer's Timer1 and Label1. All update work happens in the Timer1
''' tick, and the window exists only to show the label while the timer waits.
''' </summary>
Public Class Form1
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Timer1 is enabled in the designer with a 5000 ms interval, so this runs five seconds after
    ''' the form loads. The End after the If chain stops the process during the first tick, so the
    ''' handler never runs twice. The branches form an ElseIf chain, so only the first update file
    ''' found is handled: with both main.exe and Setup1.exe present, only main.exe is acted on. If
    ''' none of the tested files exists, control falls straight to End and nothing is launched.
    ''' Every path is built from Application.StartupPath, so the managed programs must sit in the
    ''' loader's own folder.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' main.exe is the update for Ventas-Abril.exe, and TmpApCmbjEj.exe holds the
        ' Ventas-Abril.exe it replaced. Every later branch follows this same three-file pattern
        ' with its own names.
        If File.Exists(Application.StartupPath & "\main.exe") Then
            ' An existing backup is read as "this update is already installed". Without a rollback
            ' marker the branch changes no files and just launches the program. main.exe is never
            ' deleted, so this backup test is the only thing that stops the same update from being
            ' installed again on every start.
            If File.Exists(Application.StartupPath & "\TmpApCmbjEj.exe") Then
                ' TmpRfApCmbjEj.exe is the rollback request and differs from the backup name
                ' TmpApCmbjEj.exe only by "Rf". Every branch tests this one shared marker name, so
                ' a marker left in the folder applies to whichever branch matches first.
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    ' The marker is deleted first, so the request is used up even if a later step
                    ' fails. An interrupted rollback is therefore not retried: the next start sees
                    ' the backup without a marker and simply launches whatever Ventas-Abril.exe is
                    ' left.
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    ' File.Copy without the overwrite flag throws when the destination exists, so
                    ' the installed program must be removed before the backup can be copied back.
                    ' File.Delete does not throw when the file is already missing.
                    File.Delete(Application.StartupPath & "\Ventas-Abril.exe")
                    ' Puts the pre-update program back from the backup. The backup is known to
                    ' exist here because the enclosing test just found it.
                    File.Copy(Application.StartupPath & "\TmpApCmbjEj.exe", Application.StartupPath & "\Ventas-Abril.exe")
                    ' Deleting the backup returns the folder to its pre-update state. Because
                    ' main.exe is still present, the next start finds no backup and takes the
                    ' install path again unless main.exe has been removed first.
                    File.Delete(Application.StartupPath & "\TmpApCmbjEj.exe")
                End If
            Else
                ' On the install path the current program is copied aside before anything is
                ' deleted. If Ventas-Abril.exe is missing, File.Copy throws here, the folder is
                ' left unchanged, and the rest of the handler, including the launch, does not run.
                File.Copy(Application.StartupPath & "\Ventas-Abril.exe", Application.StartupPath & "\TmpApCmbjEj.exe")
                ' The program is deleted rather than overwritten, because the next File.Copy is
                ' called without the overwrite flag.
                File.Delete(Application.StartupPath & "\Ventas-Abril.exe")
                ' The update is copied, not moved, so main.exe stays in the folder, and from now
                ' on the backup written above is what marks this update as installed. For example,
                ' a folder holding main.exe and the old Ventas-Abril.exe ends up with main.exe, a
                ' new Ventas-Abril.exe identical to main.exe, and TmpApCmbjEj.exe holding the old
                ' program.
                File.Copy(Application.StartupPath & "\main.exe", Application.StartupPath & "\Ventas-Abril.exe")
            End If
            ' Interaction.Shell starts the program minimized with focus and returns without
            ' waiting for it, so the loader reaches End right away. This launch happens after an
            ' install, after a rollback, and when nothing was changed.
            Shell(Application.StartupPath & "\Ventas-Abril.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\Actualizacion.exe") Then
            If File.Exists(Application.StartupPath & "\AppCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\MP-Sistema.exe")
                    File.Copy(Application.StartupPath & "\AppCmbjEj.exe", Application.StartupPath & "\MP-Sistema.exe")
                    ' Deleting AppCmbjEj.exe also clears the installed state that the App1.exe
                    ' branch would see.
                    File.Delete(Application.StartupPath & "\AppCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\MP-Sistema.exe", Application.StartupPath & "\AppCmbjEj.exe")
                File.Delete(Application.StartupPath & "\MP-Sistema.exe")
                ' MP-Sistema.exe is also the target of the Setup1.exe and App1.exe branches. Which
                ' update ends up in it depends only on which update file comes first in this
                ' chain.
                File.Copy(Application.StartupPath & "\Actualizacion.exe", Application.StartupPath & "\MP-Sistema.exe")
            End If
            Shell(Application.StartupPath & "\MP-Sistema.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\Alquileres.exe") Then
            If File.Exists(Application.StartupPath & "\AlqCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                    ' Restoring and then deleting AlqCmbjEj.exe clears the installed state for
                    ' every branch that shares that backup name, not just this one.
                    File.Copy(Application.StartupPath & "\AlqCmbjEj.exe", Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Delete(Application.StartupPath & "\AlqCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Loc-Alcalá.exe", Application.StartupPath & "\AlqCmbjEj.exe")
                File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                File.Copy(Application.StartupPath & "\Alquileres.exe", Application.StartupPath & "\Loc-Alcalá.exe")
            End If
            ' Loc-Alcalá.exe is launched even when this start left the folder unchanged.
            Shell(Application.StartupPath & "\Loc-Alcalá.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\Cambios.exe") Then
            If File.Exists(Application.StartupPath & "\CamCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\MP-Cambios-Alcalá-Estadística.exe")
                    File.Copy(Application.StartupPath & "\CamCmbjEj.exe", Application.StartupPath & "\MP-Cambios-Alcalá-Estadística.exe")
                    File.Delete(Application.StartupPath & "\CamCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\MP-Cambios-Alcalá-Estadística.exe", Application.StartupPath & "\CamCmbjEj.exe")
                File.Delete(Application.StartupPath & "\MP-Cambios-Alcalá-Estadística.exe")
                File.Copy(Application.StartupPath & "\Cambios.exe", Application.StartupPath & "\MP-Cambios-Alcalá-Estadística.exe")
            End If
            Shell(Application.StartupPath & "\MP-Cambios-Alcalá-Estadística.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\Incidentes.exe") Then
            If File.Exists(Application.StartupPath & "\IdDalrovanCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Belvaren-Incidentes-Estadística.exe")
                    File.Copy(Application.StartupPath & "\IdDalrovanCmbjEj.exe", Application.StartupPath & "\Belvaren-Incidentes-Estadística.exe")
                    File.Delete(Application.StartupPath & "\IdDalrovanCmbjEj.exe")
                End If
            Else
                ' As in every install path, the target must exist here, or File.Copy throws before
                ' any file is touched.
                File.Copy(Application.StartupPath & "\Belvaren-Incidentes-Estadística.exe", Application.StartupPath & "\IdDalrovanCmbjEj.exe")
                File.Delete(Application.StartupPath & "\Belvaren-Incidentes-Estadística.exe")
                File.Copy(Application.StartupPath & "\Incidentes.exe", Application.StartupPath & "\Belvaren-Incidentes-Estadística.exe")
            End If
            Shell(Application.StartupPath & "\Belvaren-Incidentes-Estadística.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\Setup1.exe") Then
            If File.Exists(Application.StartupPath & "\SetupCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\MP-Sistema.exe")
                    File.Copy(Application.StartupPath & "\SetupCmbjEj.exe", Application.StartupPath & "\MP-Sistema.exe")
                    File.Delete(Application.StartupPath & "\SetupCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\MP-Sistema.exe", Application.StartupPath & "\SetupCmbjEj.exe")
                File.Delete(Application.StartupPath & "\MP-Sistema.exe")
                File.Copy(Application.StartupPath & "\Setup1.exe", Application.StartupPath & "\MP-Sistema.exe")
            End If
            Shell(Application.StartupPath & "\MP-Sistema.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\App1.exe") Then
            ' If Actualizacion.exe was installed and then removed, its AppCmbjEj.exe is still
            ' here. App1.exe is then treated as already installed and is not copied in until that
            ' backup is gone.
            If File.Exists(Application.StartupPath & "\AppCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\MP-Sistema.exe")
                    File.Copy(Application.StartupPath & "\AppCmbjEj.exe", Application.StartupPath & "\MP-Sistema.exe")
                    File.Delete(Application.StartupPath & "\AppCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\MP-Sistema.exe", Application.StartupPath & "\AppCmbjEj.exe")
                File.Delete(Application.StartupPath & "\MP-Sistema.exe")
                File.Copy(Application.StartupPath & "\App1.exe", Application.StartupPath & "\MP-Sistema.exe")
            End If
            Shell(Application.StartupPath & "\MP-Sistema.exe", AppWinStyle.MinimizedFocus)

        ElseIf File.Exists(Application.StartupPath & "\Dorroro.exe") Then
            If File.Exists(Application.StartupPath & "\AbdCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\MP-Ventas-Alcalá.exe")
                    File.Copy(Application.StartupPath & "\AbdCmbjEj.exe", Application.StartupPath & "\MP-Ventas-Alcalá.exe")
                    File.Delete(Application.StartupPath & "\AbdCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\MP-Ventas-Alcalá.exe", Application.StartupPath & "\AbdCmbjEj.exe")
                File.Delete(Application.StartupPath & "\MP-Ventas-Alcalá.exe")
                ' Dorroro.exe stays in the folder after this copy, so it keeps this branch chosen
                ' ahead of the Ventas-Alcalá.exe branch on every later start.
                File.Copy(Application.StartupPath & "\Dorroro.exe", Application.StartupPath & "\MP-Ventas-Alcalá.exe")
            End If
            Shell(Application.StartupPath & "\MP-Ventas-Alcalá.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\Ventas-Alcalá.exe") Then
            If File.Exists(Application.StartupPath & "\AbdCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\MP-Ventas-Alcalá.exe")
                    File.Copy(Application.StartupPath & "\AbdCmbjEj.exe", Application.StartupPath & "\MP-Ventas-Alcalá.exe")
                    File.Delete(Application.StartupPath & "\AbdCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\MP-Ventas-Alcalá.exe", Application.StartupPath & "\AbdCmbjEj.exe")
                File.Delete(Application.StartupPath & "\MP-Ventas-Alcalá.exe")
                ' After the install, Ventas-Alcalá.exe is still present, so later starts keep
                ' choosing this branch until that file is removed.
                File.Copy(Application.StartupPath & "\Ventas-Alcalá.exe", Application.StartupPath & "\MP-Ventas-Alcalá.exe")
            End If
            Shell(Application.StartupPath & "\MP-Ventas-Alcalá.exe", AppWinStyle.MinimizedFocus)

        ElseIf File.Exists(Application.StartupPath & "\VentasCysator.exe") Then
            If File.Exists(Application.StartupPath & "\AlqCmbjEj.exe") Then
                ' A rollback here restores Loc-Alcalá.exe from AlqCmbjEj.exe, whichever of these
                ' branches created that backup.
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Copy(Application.StartupPath & "\AlqCmbjEj.exe", Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Delete(Application.StartupPath & "\AlqCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Loc-Alcalá.exe", Application.StartupPath & "\AlqCmbjEj.exe")
                File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                File.Copy(Application.StartupPath & "\VentasCysator.exe", Application.StartupPath & "\Loc-Alcalá.exe")
            End If
            Shell(Application.StartupPath & "\Loc-Alcalá.exe", AppWinStyle.MinimizedFocus)

        ElseIf File.Exists(Application.StartupPath & "\Poo.exe") Then
            If File.Exists(Application.StartupPath & "\AlqCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Copy(Application.StartupPath & "\AlqCmbjEj.exe", Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Delete(Application.StartupPath & "\AlqCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Loc-Alcalá.exe", Application.StartupPath & "\AlqCmbjEj.exe")
                File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                File.Copy(Application.StartupPath & "\Poo.exe", Application.StartupPath & "\Loc-Alcalá.exe")
            End If
            Shell(Application.StartupPath & "\Loc-Alcalá.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\PlatOrd.exe") Then
            If File.Exists(Application.StartupPath & "\AlqCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Copy(Application.StartupPath & "\AlqCmbjEj.exe", Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Delete(Application.StartupPath & "\AlqCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Loc-Alcalá.exe", Application.StartupPath & "\AlqCmbjEj.exe")
                File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                File.Copy(Application.StartupPath & "\PlatOrd.exe", Application.StartupPath & "\Loc-Alcalá.exe")
            End If
            Shell(Application.StartupPath & "\Loc-Alcalá.exe", AppWinStyle.MinimizedFocus)

        ElseIf File.Exists(Application.StartupPath & "\Albaceta.exe") Then
            If File.Exists(Application.StartupPath & "\AlbctCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                    File.Copy(Application.StartupPath & "\AlbctCmbjEj.exe", Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                    File.Delete(Application.StartupPath & "\AlbctCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe", Application.StartupPath & "\AlbctCmbjEj.exe")
                File.Delete(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                ' The target name here is also what the related branches below launch; those
                ' branches differ only in their trigger and backup names.
                File.Copy(Application.StartupPath & "\Albaceta.exe", Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
            End If
            Shell(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\Albaceteapi.exe") Then
            If File.Exists(Application.StartupPath & "\AlqCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Copy(Application.StartupPath & "\AlqCmbjEj.exe", Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Delete(Application.StartupPath & "\AlqCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Loc-Alcalá.exe", Application.StartupPath & "\AlqCmbjEj.exe")
                File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                File.Copy(Application.StartupPath & "\Albaceteapi.exe", Application.StartupPath & "\Loc-Alcalá.exe")
            End If
            Shell(Application.StartupPath & "\Loc-Alcalá.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\Cysator.exe") Then
            If File.Exists(Application.StartupPath & "\CvrrbsCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    ' A rollback from this branch restores only what CvrrbsCmbjEj.exe holds, which
                    ' is the program as it was when this branch installed, not necessarily the
                    ' original.
                    File.Delete(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                    File.Copy(Application.StartupPath & "\CvrrbsCmbjEj.exe", Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                    File.Delete(Application.StartupPath & "\CvrrbsCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe", Application.StartupPath & "\CvrrbsCmbjEj.exe")
                File.Delete(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                File.Copy(Application.StartupPath & "\Cysator.exe", Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
            End If
            Shell(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\Cysatorapi.exe") Then
            If File.Exists(Application.StartupPath & "\AlqCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Copy(Application.StartupPath & "\AlqCmbjEj.exe", Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Delete(Application.StartupPath & "\AlqCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Loc-Alcalá.exe", Application.StartupPath & "\AlqCmbjEj.exe")
                File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                File.Copy(Application.StartupPath & "\Cysatorapi.exe", Application.StartupPath & "\Loc-Alcalá.exe")
            End If
            Shell(Application.StartupPath & "\Loc-Alcalá.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\talvavik.exe") Then
            If File.Exists(Application.StartupPath & "\AlqCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Copy(Application.StartupPath & "\AlqCmbjEj.exe", Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Delete(Application.StartupPath & "\AlqCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Loc-Alcalá.exe", Application.StartupPath & "\AlqCmbjEj.exe")
                File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                File.Copy(Application.StartupPath & "\talvavik.exe", Application.StartupPath & "\Loc-Alcalá.exe")
            End If
            Shell(Application.StartupPath & "\Loc-Alcalá.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\jzmilalor.exe") Then
            If File.Exists(Application.StartupPath & "\AlqCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Copy(Application.StartupPath & "\AlqCmbjEj.exe", Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Delete(Application.StartupPath & "\AlqCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Loc-Alcalá.exe", Application.StartupPath & "\AlqCmbjEj.exe")
                File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                File.Copy(Application.StartupPath & "\jzmilalor.exe", Application.StartupPath & "\Loc-Alcalá.exe")
            End If
            Shell(Application.StartupPath & "\Loc-Alcalá.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\drabeto.exe") Then
            If File.Exists(Application.StartupPath & "\AlqCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Copy(Application.StartupPath & "\AlqCmbjEj.exe", Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Delete(Application.StartupPath & "\AlqCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Loc-Alcalá.exe", Application.StartupPath & "\AlqCmbjEj.exe")
                File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                File.Copy(Application.StartupPath & "\drabeto.exe", Application.StartupPath & "\Loc-Alcalá.exe")
            End If
            Shell(Application.StartupPath & "\Loc-Alcalá.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\Madre.exe") Then
            If File.Exists(Application.StartupPath & "\AlqCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Copy(Application.StartupPath & "\AlqCmbjEj.exe", Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Delete(Application.StartupPath & "\AlqCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Loc-Alcalá.exe", Application.StartupPath & "\AlqCmbjEj.exe")
                File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                File.Copy(Application.StartupPath & "\Madre.exe", Application.StartupPath & "\Loc-Alcalá.exe")
            End If
            Shell(Application.StartupPath & "\Loc-Alcalá.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\Madreapi.exe") Then
            If File.Exists(Application.StartupPath & "\AlqCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Copy(Application.StartupPath & "\AlqCmbjEj.exe", Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Delete(Application.StartupPath & "\AlqCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Loc-Alcalá.exe", Application.StartupPath & "\AlqCmbjEj.exe")
                File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                File.Copy(Application.StartupPath & "\Madreapi.exe", Application.StartupPath & "\Loc-Alcalá.exe")
            End If
            Shell(Application.StartupPath & "\Loc-Alcalá.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\Belvaren.exe") Then
            If File.Exists(Application.StartupPath & "\AlqCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Copy(Application.StartupPath & "\AlqCmbjEj.exe", Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Delete(Application.StartupPath & "\AlqCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Loc-Alcalá.exe", Application.StartupPath & "\AlqCmbjEj.exe")
                File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                File.Copy(Application.StartupPath & "\Belvaren.exe", Application.StartupPath & "\Loc-Alcalá.exe")
            End If
            Shell(Application.StartupPath & "\Loc-Alcalá.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\Belvarenapi.exe") Then
            If File.Exists(Application.StartupPath & "\AlqCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Copy(Application.StartupPath & "\AlqCmbjEj.exe", Application.StartupPath & "\Loc-Alcalá.exe")
                    File.Delete(Application.StartupPath & "\AlqCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Loc-Alcalá.exe", Application.StartupPath & "\AlqCmbjEj.exe")
                File.Delete(Application.StartupPath & "\Loc-Alcalá.exe")
                File.Copy(Application.StartupPath & "\Belvarenapi.exe", Application.StartupPath & "\Loc-Alcalá.exe")
            End If
            Shell(Application.StartupPath & "\Loc-Alcalá.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\BelvarenMilalor.exe") Then
            If File.Exists(Application.StartupPath & "\ZhnsZenverexCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                    File.Copy(Application.StartupPath & "\ZhnsZenverexCmbjEj.exe", Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                    File.Delete(Application.StartupPath & "\ZhnsZenverexCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe", Application.StartupPath & "\ZhnsZenverexCmbjEj.exe")
                File.Delete(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                File.Copy(Application.StartupPath & "\BelvarenMilalor.exe", Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
            End If
            Shell(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\Fenvorio.exe") Then
            If File.Exists(Application.StartupPath & "\AlvevioCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                    File.Copy(Application.StartupPath & "\AlvevioCmbjEj.exe", Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                    File.Delete(Application.StartupPath & "\AlvevioCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe", Application.StartupPath & "\AlvevioCmbjEj.exe")
                File.Delete(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                File.Copy(Application.StartupPath & "\Fenvorio.exe", Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
            End If
            Shell(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe", AppWinStyle.MinimizedFocus)

        ElseIf File.Exists(Application.StartupPath & "\Fenvorioapi.exe") Then
            If File.Exists(Application.StartupPath & "\VllapiCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                    File.Copy(Application.StartupPath & "\VllapiCmbjEj.exe", Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                    File.Delete(Application.StartupPath & "\VllapiCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe", Application.StartupPath & "\VllapiCmbjEj.exe")
                File.Delete(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                File.Copy(Application.StartupPath & "\Fenvorioapi.exe", Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
            End If
            Shell(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\Ixtarel.exe") Then
            If File.Exists(Application.StartupPath & "\MilaraCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                    File.Copy(Application.StartupPath & "\MilaraCmbjEj.exe", Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                    File.Delete(Application.StartupPath & "\MilaraCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe", Application.StartupPath & "\MilaraCmbjEj.exe")
                File.Delete(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                File.Copy(Application.StartupPath & "\Ixtarel.exe", Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
            End If
            Shell(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\vtscysator.exe") Then
            If File.Exists(Application.StartupPath & "\VtsMeltevioCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Ventas-Libro.exe")
                    File.Copy(Application.StartupPath & "\VtsMeltevioCmbjEj.exe", Application.StartupPath & "\Ventas-Libro.exe")
                    File.Delete(Application.StartupPath & "\VtsMeltevioCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Ventas-Libro.exe", Application.StartupPath & "\VtsMeltevioCmbjEj.exe")
                File.Delete(Application.StartupPath & "\Ventas-Libro.exe")
                File.Copy(Application.StartupPath & "\vtscysator.exe", Application.StartupPath & "\Ventas-Libro.exe")
            End If
            Shell(Application.StartupPath & "\Ventas-Libro.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\VentasDebeHaber.exe") Then
            If File.Exists(Application.StartupPath & "\VtsDbHbrCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Ventas-Libro.exe")
                    File.Copy(Application.StartupPath & "\VtsDbHbrCmbjEj.exe", Application.StartupPath & "\Ventas-Libro.exe")
                    File.Delete(Application.StartupPath & "\VtsDbHbrCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Ventas-Libro.exe", Application.StartupPath & "\VtsDbHbrCmbjEj.exe")
                File.Delete(Application.StartupPath & "\Ventas-Libro.exe")
                File.Copy(Application.StartupPath & "\VentasDebeHaber.exe", Application.StartupPath & "\Ventas-Libro.exe")
            End If
            Shell(Application.StartupPath & "\Ventas-Libro.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\alcplast.exe") Then
            If File.Exists(Application.StartupPath & "\MilaraCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                    File.Copy(Application.StartupPath & "\MilaraCmbjEj.exe", Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                    File.Delete(Application.StartupPath & "\MilaraCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe", Application.StartupPath & "\MilaraCmbjEj.exe")
                File.Delete(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                File.Copy(Application.StartupPath & "\alcplast.exe", Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
            End If
            Shell(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe", AppWinStyle.MinimizedFocus)

        ElseIf File.Exists(Application.StartupPath & "\alcplast.exe") Then
            If File.Exists(Application.StartupPath & "\MP-Ventas-Alcalá.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Ventas-Alcalá.exe")
                    File.Copy(Application.StartupPath & "\MP-Ventas-Alcalá.exe", Application.StartupPath & "\Ventas-Alcalá.exe")
                    File.Delete(Application.StartupPath & "\MP-Ventas-Alcalá.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Ventas-Alcalá.exe", Application.StartupPath & "\MP-Ventas-Alcalá.exe")
                File.Delete(Application.StartupPath & "\Ventas-Alcalá.exe")
                File.Copy(Application.StartupPath & "\alcplast.exe", Application.StartupPath & "\Ventas-Alcalá.exe")
            End If
            Shell(Application.StartupPath & "\Ventas-Alcalá.exe", AppWinStyle.MinimizedFocus)


        ElseIf File.Exists(Application.StartupPath & "\jzmilalor.exe") Then
            If File.Exists(Application.StartupPath & "\jz-milalor.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Ventas-Madre.exe")
                    File.Copy(Application.StartupPath & "\jz-milalor.exe", Application.StartupPath & "\Ventas-Madre.exe")
                    File.Delete(Application.StartupPath & "\jz-milalor.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Ventas-Madre.exe", Application.StartupPath & "\jz-milalor.exe")
                File.Delete(Application.StartupPath & "\Ventas-Madre.exe")
                File.Copy(Application.StartupPath & "\jzmilalor.exe", Application.StartupPath & "\Ventas-Madre.exe")
            End If
            Shell(Application.StartupPath & "\Ventas-Madre.exe", AppWinStyle.MinimizedFocus)

        ElseIf File.Exists(Application.StartupPath & "\fenvelia.exe") Then
            If File.Exists(Application.StartupPath & "\VtsMdrCmbjEj.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Ventas-Madre.exe")
                    File.Copy(Application.StartupPath & "\VtsMdrCmbjEj.exe", Application.StartupPath & "\Ventas-Madre.exe")
                    File.Delete(Application.StartupPath & "\VtsMdrCmbjEj.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Ventas-Madre.exe", Application.StartupPath & "\VtsMdrCmbjEj.exe")
                File.Delete(Application.StartupPath & "\Ventas-Madre.exe")
                File.Copy(Application.StartupPath & "\fenvelia.exe", Application.StartupPath & "\Ventas-Madre.exe")
            End If
            ' Starts whichever Ventas-Madre.exe is now in the folder: just installed, restored, or
            ' left as it was.
            Shell(Application.StartupPath & "\Ventas-Madre.exe", AppWinStyle.MinimizedFocus)

        ElseIf File.Exists(Application.StartupPath & "\Madre.exe") Then
            If File.Exists(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Ventas-Madre.exe")
                    File.Copy(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe", Application.StartupPath & "\Ventas-Madre.exe")
                    File.Delete(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Ventas-Madre.exe", Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                File.Delete(Application.StartupPath & "\Ventas-Madre.exe")
                File.Copy(Application.StartupPath & "\Madre.exe", Application.StartupPath & "\Ventas-Madre.exe")
            End If
            Shell(Application.StartupPath & "\Ventas-Madre.exe", AppWinStyle.MinimizedFocus)

        ElseIf File.Exists(Application.StartupPath & "\cysator.exe") Then
            If File.Exists(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Ventas-Madre.exe")
                    File.Copy(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe", Application.StartupPath & "\Ventas-Madre.exe")
                    File.Delete(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Ventas-Madre.exe", Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                File.Delete(Application.StartupPath & "\Ventas-Madre.exe")
                File.Copy(Application.StartupPath & "\cysator.exe", Application.StartupPath & "\Ventas-Madre.exe")
            End If
            Shell(Application.StartupPath & "\Ventas-Madre.exe", AppWinStyle.MinimizedFocus)

        ElseIf File.Exists(Application.StartupPath & "\jzmilalor.exe") Then
            If File.Exists(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Ventas-Madre.exe")
                    File.Copy(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe", Application.StartupPath & "\Ventas-Madre.exe")
                    File.Delete(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Ventas-Madre.exe", Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                File.Delete(Application.StartupPath & "\Ventas-Madre.exe")
                File.Copy(Application.StartupPath & "\jzmilalor.exe", Application.StartupPath & "\Ventas-Madre.exe")
            End If
            Shell(Application.StartupPath & "\Ventas-Madre.exe", AppWinStyle.MinimizedFocus)

        ElseIf File.Exists(Application.StartupPath & "\Madreapi.exe") Then
            If File.Exists(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe") Then
                If File.Exists(Application.StartupPath & "\TmpRfApCmbjEj.exe") Then
                    File.Delete(Application.StartupPath & "\TmpRfApCmbjEj.exe")
                    File.Delete(Application.StartupPath & "\Ventas-Madre.exe")
                    File.Copy(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe", Application.StartupPath & "\Ventas-Madre.exe")
                    File.Delete(Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                End If
            Else
                File.Copy(Application.StartupPath & "\Ventas-Madre.exe", Application.StartupPath & "\MP-Ventas-Madre-Caltavel-Belvaren.exe")
                File.Delete(Application.StartupPath & "\Ventas-Madre.exe")
                File.Copy(Application.StartupPath & "\Madreapi.exe", Application.StartupPath & "\Ventas-Madre.exe")
            End If
            Shell(Application.StartupPath & "\Ventas-Madre.exe", AppWinStyle.MinimizedFocus)


        End If
        End
    End Sub
End Class
