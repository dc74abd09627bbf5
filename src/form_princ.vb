' Shows one of five pictures in a picture box, chosen by the buttons, from a table of file names
' filled at load. Each signal button passes an index from 1 to 5 to carregar_imagem, which keeps
' the index and picks row 2 of the table when cb_inverter is checked, otherwise row 1. Max reads
' that kept index to show the row 2 picture enlarged on form_img_inv. posiciona_objectos centres
' the form on the screen and GBMenu inside the form.
Option Explicit On
Public Class form_princ
    ''' <summary>
    ''' Bounds run from 0, but only rows 1 and 2 and columns 1 to 5 are filled, so index 0 gives
    ''' Nothing.
    ''' </summary>
    Public path_imagens(2, 5) As String
    ''' <summary>
    ''' Stays 0 until a signal button is clicked.
    ''' </summary>
    Public imagem_carregada As Integer
    Public resposta_sair As Integer
    Private Sub form_princ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        path_imagens(1, 1) = "\sin_parar.jpg"
        path_imagens(1, 2) = "\sin_seguir_frente.jpg"
        path_imagens(1, 3) = "\sin_seguir_esquerda.jpg"
        path_imagens(1, 4) = "\sin_fim.jpg"
        path_imagens(1, 5) = "\sin_seguir_parque.jpg"

        ' Column k here holds the file for the same index k as row 1.
        path_imagens(2, 1) = "\sin_parar.jpg"
        path_imagens(2, 2) = "\sin_seguir_frente_inv.bmp"
        path_imagens(2, 3) = "\sin_seguir_esquerda_inv.jpg"
        path_imagens(2, 4) = "\sin_fim_inv.jpg"
        path_imagens(2, 5) = "\sin_seguir_parque_inv.jpg"

        pbox_imagem.Width = 300
        pbox_imagem.Height = 300

    End Sub

    Public Sub posiciona_objectos()
        Dim var_map_des(,) As Long
        Dim s_width, s_height As Object

        ' Kept as Object, so the arithmetic below is late bound.
        s_width = My.Computer.Screen.Bounds.Width
        s_height = My.Computer.Screen.Bounds.Height
        ' Rows are form, GBMenu and buttons; columns are width, height, x and y.
        ReDim var_map_des(3, 4)
        '-----------------------------------------------
        ' form principal

        var_map_des(1, 1) = 800
        var_map_des(1, 2) = 400
        ' On a 1920-wide screen this is 1920 - 800 - 560 = 560, which centres the 800-wide form;
        ' odd halves are rounded when stored in a Long.
        var_map_des(1, 3) = s_width - var_map_des(1, 1) - ((s_width - var_map_des(1, 1)) / 2)
        var_map_des(1, 4) = s_height - var_map_des(1, 2) - ((s_height - var_map_des(1, 2)) / 2)

        ' menu principal
        var_map_des(2, 1) = 400
        var_map_des(2, 2) = 200
        ' 800/2 - 400/2 = 200 and 400/2 - 200/2 = 100, measured inside the form rather than on the
        ' screen.
        var_map_des(2, 3) = var_map_des(1, 1) / 2 - var_map_des(2, 1) / 2
        var_map_des(2, 4) = var_map_des(1, 2) / 2 - var_map_des(2, 2) / 2

        ' menu botoes

        var_map_des(3, 1) = 50
        var_map_des(3, 2) = 50
        var_map_des(3, 3) = var_map_des(1, 1) - 2 * var_map_des(3, 2)
        var_map_des(3, 4) = var_map_des(1, 2) / 2 - var_map_des(3, 2) / 2

        '-----------------------------------------------

        Me.Size = New Size(var_map_des(1, 1), var_map_des(1, 2))
        Me.Location = New Point(var_map_des(1, 3), var_map_des(1, 4))

        GBMenu.Size = New Size(var_map_des(2, 1), var_map_des(2, 2))
        GBMenu.Location = New Point(var_map_des(2, 3), var_map_des(2, 4))
    End Sub
    Public Sub carregar_imagem(ByVal num_imagem As Integer)
        ' The index must be 1 to 5: 6 or more throws, and 0 leaves only the startup path.
        imagem_carregada = num_imagem

        If cb_inverter.Checked Then
            ' Every stored name starts with a backslash, so this joins as folder\file.
            pbox_imagem.ImageLocation = Application.StartupPath + path_imagens(2, num_imagem)
        Else
            pbox_imagem.ImageLocation = Application.StartupPath + path_imagens(1, num_imagem)
        End If

        pbox_imagem.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub
    Private Sub bot_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bot_sair.Click
        resposta_sair = MsgBox("Tem a certeza que deseja sair ?", MsgBoxStyle.OkCancel, "ATLAS IV")

        If resposta_sair = MsgBoxResult.Ok Then
            Me.Close()
        End If
    End Sub
    Private Sub Maximizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Maximizar.Click
        Max()
    End Sub
    Private Sub Max()
        form_img_inv.Show()
        form_img_inv.WindowState = FormWindowState.Maximized
        ' This always uses the inverted row, whatever cb_inverter says. Until a signal button is
        ' clicked, imagem_carregada is 0, an entry that is never set, so no picture is loaded.
        If imagem_carregada > 0 Then form_img_inv.pb_img_inv.ImageLocation = Application.StartupPath + path_imagens(2, imagem_carregada)
        form_img_inv.pb_img_inv.Width = 600
        form_img_inv.pb_img_inv.Height = 600
        ' The form is maximized above, so its full outer size is used; a 1920x1080 form gives
        ' (660, 240).
        form_img_inv.pb_img_inv.Location = New Point((form_img_inv.Width / 2) - 300, (form_img_inv.Height / 2) - 300)
        form_img_inv.pb_img_inv.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub

    ''' <summary>
    ''' Each signal button passes the column of its own picture.
    ''' </summary>
    Private Sub bot_sin_parar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bot_sin_parar.Click
        carregar_imagem(1)
    End Sub
    Private Sub bot_sin_frente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bot_sin_frente.Click
        carregar_imagem(2)
    End Sub
    Private Sub bot_sin_esquerda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bot_sin_esquerda.Click
        carregar_imagem(3)
    End Sub
    Private Sub bot_sin_fim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bot_sin_fim.Click
        carregar_imagem(4)
    End Sub
    Private Sub bot_sin_parque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bot_sin_parque.Click
        carregar_imagem(5)
    End Sub


End Class
