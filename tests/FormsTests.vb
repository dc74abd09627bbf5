Imports System.Diagnostics
Imports System.Drawing
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Semaforo_v2._0
Imports Program = Semaforo_v2._0.My.MyProject
Imports Xunit

''' <summary>
''' Drives the program's own default instances of My.Forms, as its forms reach one another.
''' </summary>
Public Class FormsTests
    ''' <summary>
    ''' The main form, taken from its My.Forms default instance; xUnit builds a new FormsTests for
    ''' every test, so each test gets the form that the constructor has just created.
    ''' </summary>
    Private ReadOnly principal As form_princ

    Public Sub New()
        ' Setting a My.Forms default instance to Nothing disposes it, and the next read makes a
        ' new one, so a checked cb_inverter or a chosen picture from one test never reaches the
        ' next.
        Program.Forms.form_img_inv = Nothing
        Program.Forms.form_princ = Nothing
        principal = Program.Forms.form_princ
        principal.Show()
    End Sub

    ' Mono's PictureBox loads an ImageLocation through a WebClient and throws when it is set
    ' again before that load has finished, so the test gives it the time a person's click would.
    Private Shared Sub Pump()
        ' Thirty rounds of 10 ms give about 300 ms of pumped messages between steps.
        For i = 1 To 30
            Application.DoEvents()
            Thread.Sleep(10)
        Next
    End Sub

    Private Shared Sub Raise(target As Object, handler As String, e As EventArgs)
        ' The private handler is found by name and called with the form itself as sender; a
        ' misspelt name makes GetMethod return Nothing, and the call then fails.
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {target, e})
        Pump()
    End Sub

    ''' <summary>Parar, Frente, Esquerda, Fim and Parque, in the order of imagem_carregada 1 to 5.</summary>
    Private Function SignalButtons() As Button()
        Return {principal.bot_sin_parar, principal.bot_sin_frente, principal.bot_sin_esquerda, principal.bot_sin_fim, principal.bot_sin_parque}
    End Function

    Private Shared Function Path(name As String) As String
        ' Every name passed in starts with a backslash, so no separator is added; "\sin_fim.jpg"
        ' becomes the startup folder followed by that name.
        Return Application.StartupPath & name
    End Function

    <Fact>
    Public Sub ProgramStartsAndKeepsRunning()
        Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Semaforov20.exe")
        ' The program is run under mono as its own process, apart from the forms this test class
        ' drives.
        Using started = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            Dim exited = started.WaitForExit(4000)
            ' If the process is still running after 4 seconds it is killed and the test passes;
            ' ending sooner fails it.
            If Not exited Then started.Kill()
            Assert.False(exited, "the program ended on its own")
        End Using
    End Sub

    <Fact>
    Public Sub SignalButtonsLoadNormalPictures()
        Dim names = {"\sin_parar.jpg", "\sin_seguir_frente.jpg", "\sin_seguir_esquerda.jpg", "\sin_fim.jpg", "\sin_seguir_parque.jpg"}
        For i = 0 To 4
            ' Clicking button i must set imagem_carregada to i + 1, so Frente at index 1 gives 2.
            SignalButtons(i).PerformClick()
            Assert.Equal(i + 1, principal.imagem_carregada)
            Assert.Equal(Path(names(i)), principal.pbox_imagem.ImageLocation)
            Pump()
        Next
    End Sub

    <Fact>
    Public Sub InvertedSignalButtonsLoadInvertedPictures()
        ' With cb_inverter checked, every button except Parar loads an _inv file, and Frente's is
        ' a .bmp.
        principal.cb_inverter.Checked = True
        Dim names = {"\sin_parar.jpg", "\sin_seguir_frente_inv.bmp", "\sin_seguir_esquerda_inv.jpg", "\sin_fim_inv.jpg", "\sin_seguir_parque_inv.jpg"}
        For i = 0 To 4
            SignalButtons(i).PerformClick()
            Assert.Equal(Path(names(i)), principal.pbox_imagem.ImageLocation)
            Pump()
        Next
    End Sub

    <Fact>
    Public Sub MaximizarShowsInvertedSignalCentred()
        principal.Maximizar.PerformClick()
        Pump()
        Dim full = Program.Forms.form_img_inv
        ' Before any signal is chosen, Maximizar opens the window with no picture set.
        Assert.Null(full.pb_img_inv.ImageLocation)
        principal.bot_sin_esquerda.PerformClick()
        Pump()
        principal.Maximizar.PerformClick()
        Pump()
        Assert.True(full.Visible)
        Assert.Equal(New Size(600, 600), full.pb_img_inv.Size)
        ' The 600 by 600 picture is centred on the window; a width of 1024 gives x = 512 - 300 =
        ' 212.
        Assert.Equal(New Point(CInt(full.Width / 2 - 300), CInt(full.Height / 2 - 300)), full.pb_img_inv.Location)
        Assert.Equal(Path("\sin_seguir_esquerda_inv.jpg"), full.pb_img_inv.ImageLocation)
    End Sub

    <Fact>
    Public Sub KeysPickSignalsInBothWindows()
        principal.Maximizar.PerformClick()
        Pump()
        Dim full = Program.Forms.form_img_inv
        ' The blink timer is stopped so that no tick can swap the picture between the key press
        ' and the asserts.
        full.Timer1.Enabled = False
        Dim keys = {"w"c, "a"c, "d"c, "s"c, "f"c}
        Dim signals = {2, 3, 5, 1, 4}
        For i = 0 To 4
            Raise(full, "form_img_inv_KeyPress", New KeyPressEventArgs(keys(i)))
            Assert.Equal(signals(i), principal.imagem_carregada)
            ' Row 1 of path_imagens holds the normal picture for a signal and row 2 the inverted
            ' one; with "a", signal 3 puts the normal Esquerda in the main window and the inverted
            ' one in the full window.
            Assert.Equal(Path(principal.path_imagens(1, signals(i))), principal.pbox_imagem.ImageLocation)
            Assert.Equal(Path(principal.path_imagens(2, signals(i))), full.pb_img_inv.ImageLocation)
        Next
        ' Uppercase "W" is not matched, so the last choice, Fim (4) from "f", stays shown.
        Raise(full, "form_img_inv_KeyPress", New KeyPressEventArgs("W"c))
        Assert.Equal(4, principal.imagem_carregada)
        Assert.Equal(Path("\sin_fim_inv.jpg"), full.pb_img_inv.ImageLocation)
    End Sub

    <Fact>
    Public Sub EAndTabCloseTheFullScreenWindow()
        ' Each pass opens the window again, since the previous key has hidden it.
        For Each key In {"e"c, ControlChars.Tab}
            principal.Maximizar.PerformClick()
            Pump()
            Dim full = Program.Forms.form_img_inv
            Raise(full, "form_img_inv_KeyPress", New KeyPressEventArgs(key))
            Assert.False(full.Visible)
        Next
    End Sub

    <Fact>
    Public Sub FimBlinksAndOtherSignalsStayStill()
        principal.bot_sin_fim.PerformClick()
        Pump()
        principal.Maximizar.PerformClick()
        Pump()
        Dim full = Program.Forms.form_img_inv
        full.Timer1.Enabled = False
        ' The ticks are raised by hand with the timer off, so Fim alternates in a known order: the
        ' first tick shows the normal picture, the second the inverted one.
        Raise(full, "Timer1_Tick", EventArgs.Empty)
        Assert.Equal(Path("\sin_fim.jpg"), full.pb_img_inv.ImageLocation)
        Raise(full, "Timer1_Tick", EventArgs.Empty)
        Assert.Equal(Path("\sin_fim_inv.jpg"), full.pb_img_inv.ImageLocation)

        Raise(full, "form_img_inv_KeyPress", New KeyPressEventArgs("w"c))
        ' Any signal other than Fim keeps its inverted picture on a tick.
        Raise(full, "Timer1_Tick", EventArgs.Empty)
        Assert.Equal(Path("\sin_seguir_frente_inv.bmp"), full.pb_img_inv.ImageLocation)
    End Sub

    <Fact>
    Public Sub SairClosesOnlyWhenConfirmed()
        Dim prompts As New List(Of String)
        For Each answer In {"Cancel", "OK"}
            ' PerformClick on bot_sair waits inside the modal message box, so this timer, firing
            ' every 200 ms in that loop, finds the box titled "ATLAS IV", stops itself, records
            ' the prompt and clicks the answer.
            Using answering As New Windows.Forms.Timer With {.Interval = 200}
                AddHandler answering.Tick,
                    Sub()
                        For Each box As Form In Application.OpenForms
                            If box.Text = "ATLAS IV" Then
                                answering.Stop()
                                ' Mono's message box draws its prompt itself and keeps it in this field.
                                prompts.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                box.Controls.OfType(Of Button)().First(Function(b) b.Text = answer).PerformClick()
                                Return
                            End If
                        Next
                    End Sub
                answering.Start()
                principal.bot_sair.PerformClick()
            End Using
            ' Cancel leaves the main form visible; OK hides it.
            Assert.Equal(answer = "Cancel", principal.Visible)
        Next
        Assert.Equal({"Tem a certeza que deseja sair ?", "Tem a certeza que deseja sair ?"}, prompts)
    End Sub

    <Fact>
    Public Sub PosicionaObjectosCentresTheWindowAndMenu()
        principal.posiciona_objectos()
        Dim screen = Program.Computer.Screen.Bounds
        ' The window is sized 800 by 400 and centred, so a 1920 by 1080 screen puts it at (560,
        ' 340).
        Assert.Equal(New Rectangle((screen.Width - 800) \ 2, (screen.Height - 400) \ 2, 800, 400), principal.Bounds)
        ' The menu group sits centred inside that window: (800 - 400) / 2 = 200 and (400 - 200) /
        ' 2 = 100.
        Assert.Equal(New Rectangle(200, 100, 400, 200), principal.GBMenu.Bounds)
    End Sub

    <Fact>
    Public Sub AjudaShowsAnEmptyHelpWindow()
        ' The help form is not reset by the constructor, so it is closed at the end.
        Dim help = Program.Forms.Ajuda
        help.Show()
        Assert.True(help.Visible)
        Assert.Equal("Ajuda", help.Text)
        Assert.Empty(help.Controls)
        help.Close()
    End Sub
End Class
