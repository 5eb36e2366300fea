' A backup browser window that shows the folder tree under sistema.d_BACKUPS in three linked
' lists. L1 lists the top-level folders, L2 the subfolders of the one picked in L1, and L3 every
' file under the picked L2 folder. Each path is rebuilt from the L1 and L2 selections, so these
' selections are the shared state all actions depend on. Picking in L1 refills L2 and clears L3,
' and picking in L2 refills L3. Buttons reload, delete the selected folder or the whole backup
' root, or open the selected folder.
Imports System.IO

Public Class backups

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' This runs before Load calls seleccionarIdioma, so the title uses whichever language
        ' table idioma holds at construction time.
        Me.Text = sistema.titulo_ventana & " - " & idioma.getVALOR(69)

    End Sub

    Public Sub seleccionarIdioma()
        Dim idioma_seleccionado As String = cfgParameters.IDIOMA_SELECTED
        Try


            ' An empty configured language falls back to "Castellano".
            If idioma_seleccionado = "" Then
                idioma_seleccionado = "Castellano"
            End If

            idioma.I_ACTUAL = idioma.cargarIdiomaConcreto(idioma_seleccionado)
            ' If the loaded table has no entries, it falls back to the built-in Spanish or English
            ' defaults, chosen by idioma_general.
            If idioma.I_ACTUAL.Count = 0 Then
                If idioma.idioma_general = "ES" Then
                    idioma.I_ACTUAL = idioma.I_DEFECTO_ES
                Else
                    idioma.I_ACTUAL = idioma.I_DEFECTO_EN
                End If
            End If

            titulo_seccion.Text = idioma.getVALOR(88)
            cbDel1.GlowText = idioma.getVALOR(89)
            cbDel2.GlowText = idioma.getVALOR(90)
            cbDelAll.GlowText = idioma.getVALOR(91)
            cbUpdate.GlowText = idioma.getVALOR(92)
            cbLoadFolder.GlowText = idioma.getVALOR(93)
            ' Refresh forces a redraw so the new GlowText shows at once.
            cbDel1.Refresh()
            cbDel2.Refresh()
            cbDelAll.Refresh()
            cbUpdate.Refresh()
            cbLoadFolder.Refresh()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here: the directories are created first, then the labels are set, then the
    ''' lists are filled.
    ''' </summary>
    Private Sub backups_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        sistema.crearDirs()
        seleccionarIdioma()
        reload()

    End Sub

    Private Sub cbUpdate_Click(sender As Object, e As EventArgs) Handles cbUpdate.Click
        reload()
    End Sub

    Private Sub cbDel_Click(sender As Object, e As EventArgs) Handles cbDel1.Click
        deleteSel1()
    End Sub

    Private Sub cbDel2_Click(sender As Object, e As EventArgs) Handles cbDel2.Click
        deleteSel2()
    End Sub

    Private Sub cbDelAll_Click(sender As Object, e As EventArgs) Handles cbDelAll.Click
        deleteAll()
    End Sub
    Private Sub cbLoadFolder_Click(sender As Object, e As EventArgs) Handles cbLoadFolder.Click
        loadFolder()

    End Sub

    ''' <summary>
    ''' Clears all three lists and refills only L1, so any earlier L2 and L3 content is dropped.
    ''' Sorted is off, so items keep the order GetDirectories returns them in. Any exception is
    ''' swallowed and leaves the lists empty.
    ''' </summary>
    Private Sub reload()

        L1.Items.Clear()
        L2.Items.Clear()
        L3.Items.Clear()
        L1.Sorted = False
        L2.Sorted = False
        L3.Sorted = False

        Try
            sistema.crearDirs()
            Dim di As New DirectoryInfo(sistema.d_BACKUPS)
            Dim diar1 As DirectoryInfo() = di.GetDirectories("**", SearchOption.TopDirectoryOnly)
            Dim dra1 As DirectoryInfo
            For Each dra1 In diar1
                ' GetFileName on a folder's full path gives its last segment, so L1 shows bare
                ' folder names.
                Dim filename As String = System.IO.Path.GetFileName(dra1.FullName)
                L1.Items.Add(filename)
            Next

        Catch ex As Exception
        End Try


    End Sub

    Private Sub L1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L1.SelectedIndexChanged

        ' Clearing a list sets SelectedIndex to -1 and raises this event, so that case is ignored.
        If L1.SelectedIndex = -1 Then Exit Sub
        L2.Items.Clear()
        L3.Items.Clear()
        Try
            ' No separator is added before the name, so d_BACKUPS must already end in one for this
            ' path to point inside it.
            Dim l1_path As String = sistema.d_BACKUPS & L1.Text & "\"
            sistema.crearDirs()
            Dim di2 As New DirectoryInfo(l1_path)
            Dim diar2 As DirectoryInfo() = di2.GetDirectories("**", SearchOption.TopDirectoryOnly)
            Dim dra2 As DirectoryInfo
            For Each dra2 In diar2
                Dim filename As String = System.IO.Path.GetFileName(dra2.FullName)
                L2.Items.Add(filename)
            Next

        Catch ex As Exception
        End Try


    End Sub

    Private Sub L2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles L2.SelectedIndexChanged
        If L2.SelectedIndex = -1 Then Exit Sub
        L3.Items.Clear()
        Try
            Dim l1_path As String = sistema.d_BACKUPS & L1.Text & "\" & L2.Text & "\"
            sistema.crearDirs()
            Dim di3 As New DirectoryInfo(l1_path)
            ' The search is recursive, so L3 holds files from every nested level below the
            ' selected L2 folder.
            Dim diar3 As FileInfo() = di3.GetFiles("*.*", SearchOption.AllDirectories)
            Dim dra3 As FileInfo
            For Each dra3 In diar3
                ' Removing the folder's own full path leaves each file's path relative to it, so a
                ' file in a subfolder shows with that subfolder's name in front.
                Dim filename As String = dra3.FullName.Replace(di3.FullName, "")
                L3.Items.Add(filename)
            Next

        Catch ex As Exception
        End Try
    End Sub

    Public Sub deleteSel1()
        If L1.SelectedIndex = -1 Then
            MsgBox(idioma.getVALOR(94), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            Exit Sub
        End If

        Dim sel_1 As String = L1.Text
        Dim bkp_path As String = sistema.d_BACKUPS & sel_1 & "\"
        If My.Computer.FileSystem.DirectoryExists(bkp_path) Then
            ' Deletion happens only after a Yes answer. An existing path that fails to delete
            ' shows message 96 instead.
            If MsgBox(idioma.getVALOR(95), MsgBoxStyle.YesNo, idioma.getVALOR(105)) = vbYes Then
                Try
                    My.Computer.FileSystem.DeleteDirectory(bkp_path, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    reload()
                    Try
                        ' reload empties L2 and L3. Setting the text selects a matching L1 item if
                        ' one still exists, and that selection refills L2 through its change
                        ' event. The inner Try keeps a failed reselection from being reported as a
                        ' failed deletion.
                        L1.Text = sel_1
                    Catch ex As Exception

                    End Try


                Catch ex As Exception
                    MsgBox(idioma.getVALOR(96), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, idioma.getVALOR(105))

                End Try
            End If

        Else
            MsgBox(idioma.getVALOR(97), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, idioma.getVALOR(105))

        End If

    End Sub

    Public Sub deleteSel2()
        If L2.SelectedIndex = -1 Then
            MsgBox(idioma.getVALOR(98), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            Exit Sub
        End If

        Dim sel_1 As String = L1.Text
        Dim sel_2 As String = L2.Text
        ' The L2 folder sits under the L1 folder, so both names are needed. Restoring L1
        ' afterwards repopulates L2 without the deleted entry.
        Dim bkp_path As String = sistema.d_BACKUPS & sel_1 & "\" & sel_2 & "\"
        If My.Computer.FileSystem.DirectoryExists(bkp_path) Then
            If MsgBox(idioma.getVALOR(99), MsgBoxStyle.YesNo, idioma.getVALOR(105)) = vbYes Then
                Try
                    My.Computer.FileSystem.DeleteDirectory(bkp_path, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    reload()
                    Try
                        L1.Text = sel_1
                    Catch ex As Exception

                    End Try

                Catch ex As Exception
                    MsgBox(idioma.getVALOR(100), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, idioma.getVALOR(105))

                End Try
            End If

        Else
            MsgBox(idioma.getVALOR(97), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, idioma.getVALOR(105))

        End If

    End Sub

    Public Sub deleteAll()
        ' This needs an L1 selection before it asks anything, yet it then deletes the entire
        ' d_BACKUPS root with all its contents, not just the selected folder.
        If L1.SelectedIndex = -1 Then
            MsgBox(idioma.getVALOR(98), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            Exit Sub
        End If

        If My.Computer.FileSystem.DirectoryExists(sistema.d_BACKUPS) Then
            If MsgBox(idioma.getVALOR(101), MsgBoxStyle.YesNo, idioma.getVALOR(105)) = vbYes Then
                Try
                    My.Computer.FileSystem.DeleteDirectory(sistema.d_BACKUPS, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    reload()
                Catch ex As Exception
                    MsgBox(idioma.getVALOR(102), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, idioma.getVALOR(105))

                End Try
            End If

        Else
            MsgBox(idioma.getVALOR(103), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, idioma.getVALOR(105))

        End If

    End Sub

    Public Sub loadFolder()
        If L1.SelectedIndex = -1 Then
            MsgBox(idioma.getVALOR(98), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            Exit Sub
        End If

        Dim bkp_path As String = ""
        sistema.crearDirs()
        ' An L2 selection opens the deeper folder. Otherwise the L1 folder is opened.
        If L2.SelectedIndex <> -1 Then
            bkp_path = sistema.d_BACKUPS & L1.Text & "\" & L2.Text & "\"
        Else
            bkp_path = sistema.d_BACKUPS & L1.Text & "\"
        End If

        If My.Computer.FileSystem.DirectoryExists(bkp_path) Then
            ' Starting a process on a directory path opens it in the Windows shell's folder view.
            System.Diagnostics.Process.Start(bkp_path)
        Else
            MsgBox(idioma.getVALOR(97), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, idioma.getVALOR(105))
        End If

    End Sub

End Class
