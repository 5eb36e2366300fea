' A dialog that lists a starting folder and its immediate subfolders so the user can pick a
' destination. The constructor stores the starting path, and Load then fills the list from it. A
' double-click records the choice and closes with Retry; the OK button records it and closes with
' OK. The caller reads DESTINO_SELECCIONADO afterwards.
Imports System.IO


Public Class destinos

#Region "VARIABLES"

    Public Sub New(ByVal ruta As String)
        InitializeComponent()
        DESTINO_DEFECTO = ruta
    End Sub

    ''' <summary>
    ''' The "..." marker is added first when the list is filled, so the starting folder always sits
    ''' at index 1.
    ''' </summary>
    Dim DESTINO_RAIZ As String = "..."
    Dim DESTINO_DEFECTO As String = ""
    ''' <summary>
    ''' Stays empty or unchanged when no valid entry is chosen.
    ''' </summary>
    Public DESTINO_SELECCIONADO As String = ""

#End Region

#Region "CARGA DEL FORMULARIO"


    Private Sub destinos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        seleccionarIdioma()
        Me.Text = sistema.titulo_ventana
        lista.Items.Clear()
        lista.Sorted = False
        Try
            If (sistema.existeRuta(DESTINO_DEFECTO)) Then
                If Not lista.Items.Contains(DESTINO_RAIZ) Then lista.Items.Add(DESTINO_RAIZ)
                lista.Items.Add(DESTINO_DEFECTO)

                Dim rutas As New DirectoryInfo(DESTINO_DEFECTO)
                Dim carpetas As DirectoryInfo()
                ' TopDirectoryOnly limits the list to direct children; nested folders are not
                ' added.
                carpetas = rutas.GetDirectories("**", SearchOption.TopDirectoryOnly)
                For Each carpeta As DirectoryInfo In carpetas
                    lista.Items.Add(carpeta.FullName)
                Next
            Else
                MsgBox(idioma.getVALOR(159), MsgBoxStyle.Exclamation, idioma.getVALOR(105))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, idioma.getVALOR(105))
        End Try
    End Sub

    Public Sub seleccionarIdioma()
        Dim idioma_conf As String = cfgParameters.IDIOMA_SELECTED
        Try
            ' An empty setting falls back to Castellano, and an empty load falls back to the
            ' built-in set chosen by idioma_general.
            If idioma_conf = "" Then idioma_conf = "Castellano"
            idioma.I_ACTUAL = idioma.cargarIdiomaConcreto(idioma_conf)
            If idioma.I_ACTUAL.Count = 0 Then
                If idioma.idioma_general = "ES" Then
                    idioma.I_ACTUAL = idioma.I_DEFECTO_ES
                Else
                    idioma.I_ACTUAL = idioma.I_DEFECTO_EN
                End If
            End If
            'Marshal o reasignacion de idioma
            titulo_seccion.Text = idioma.getVALOR(160)
            btnOK.GlowText = idioma.getVALOR(82)
            btnOK.Refresh()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "CONTROLES"

    Private Sub lista_DoubleClick(sender As Object, e As EventArgs) Handles lista.DoubleClick

        If lista.Text <> "" Then
            If (lista.Text = DESTINO_RAIZ) Then
                Try
                    ' Relies on Load having put the starting folder at index 1; if the list is
                    ' short, the exception is swallowed and Retry is still returned.
                    Dim ItemDefecto = lista.Items(1)
                    Dim ruta = ItemDefecto.ToString
                    ' C:\datos\fotos gives C:\datos; a drive root gives Nothing, which fails
                    ' DirectoryExists, so the root itself is kept.
                    Dim subruta = Path.GetDirectoryName(ruta)
                    If My.Computer.FileSystem.DirectoryExists(subruta) Then
                        DESTINO_SELECCIONADO = subruta
                    Else
                        DESTINO_SELECCIONADO = ruta
                    End If
                Catch ex As Exception

                End Try
            Else
                DESTINO_SELECCIONADO = lista.Text
            End If
            Me.DialogResult = Windows.Forms.DialogResult.Retry
        End If

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim datoExistente = (lista.Text <> "")
        Dim datoCorrecto = (lista.Text <> DESTINO_RAIZ)

        ' Choosing "..." or nothing keeps the previous selection, yet OK is still returned.
        If (datoExistente And datoCorrecto) Then
            DESTINO_SELECCIONADO = lista.Text
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

#End Region

End Class
