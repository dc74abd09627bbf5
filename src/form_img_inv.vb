''' <summary>
''' Shows one picture in pb_img_inv that the keyboard switches through form_princ. The keys w, a, s,
''' d and f each pass a number to form_princ.carregar_imagem and then load column 2 of
''' form_princ.path_imagens for the current imagem_carregada. Both handlers share the form_princ
''' state, and the timer makes the picture blink while imagem_carregada is 4.
''' </summary>
Public Class form_img_inv


    '########################################
    '### Carrega evento de pressionar tecla
    '########################################
    Private Sub form_img_inv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        ' Beeps on every key, including unmapped ones, so "a" beeps twice.
        Beep()

        ' The comparisons are case-sensitive, so "W" selects nothing.
        If e.KeyChar = "w" Then

            ' Runs before the path lookup, so the lookup reads imagem_carregada as it stands after
            ' this call.
            form_princ.carregar_imagem(2)
            ' Column 2 is the path the timer alternates against.
            Me.pb_img_inv.ImageLocation = Application.StartupPath & form_princ.path_imagens(2, form_princ.imagem_carregada)

        End If

        If e.KeyChar = "a" Then
            Beep()
            form_princ.carregar_imagem(3)
            Me.pb_img_inv.ImageLocation = Application.StartupPath & form_princ.path_imagens(2, form_princ.imagem_carregada)
        End If


        If e.KeyChar = "d" Then

            form_princ.carregar_imagem(5)
            Me.pb_img_inv.ImageLocation = Application.StartupPath & form_princ.path_imagens(2, form_princ.imagem_carregada)
        End If

        If e.KeyChar = "s" Then

            form_princ.carregar_imagem(1)
            Me.pb_img_inv.ImageLocation = Application.StartupPath & form_princ.path_imagens(2, form_princ.imagem_carregada)
        End If

        If e.KeyChar = "f" Then

            form_princ.carregar_imagem(4)
            Me.pb_img_inv.ImageLocation = Application.StartupPath & form_princ.path_imagens(2, form_princ.imagem_carregada)
        End If

        If e.KeyChar = "e" Then
            ' The keys "e" and Tab both close the form.
            Me.Close()
        End If

        If e.KeyChar = vbTab Then
            Me.Close()
        End If

    End Sub

    '###########################################################################################
    '### Serve para a imagem piscar quando imagem_carregada eh igual a 4
    '### Esta pisca eh que indica a posicao atual da camera
    '###########################################################################################
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' For any other value the picture stays on whichever path was set last.
        If form_princ.imagem_carregada = 4 Then

            ' The check is an exact string match, so each tick swaps paths: a key sets column 2,
            ' then ticks show column 1, then 2, and so on.
            If Me.pb_img_inv.ImageLocation = Application.StartupPath & form_princ.path_imagens(1, form_princ.imagem_carregada) Then
                Me.pb_img_inv.ImageLocation = Application.StartupPath & form_princ.path_imagens(2, form_princ.imagem_carregada)
            Else
                Me.pb_img_inv.ImageLocation = Application.StartupPath & form_princ.path_imagens(1, form_princ.imagem_carregada)
            End If

        End If

    End Sub


End Class
