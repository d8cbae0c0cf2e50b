' Runs the dialog where the local player answers and sings the tanto in a networked match, using
' shared variables and controls on the main TrucoTec form. The number buttons feed
' SubEvaluacionTanto, which either sends the player's value and waits, or compares it with the
' remote value and announces the winner. The raise buttons extend ComoSeCantoTanto and send a
' ReTanto message. Every outgoing step is a text message passed to SubEnviarRemoto. MensajeCerrar
' is set on load and decides whether closing asks for confirmation, so code paths that close the
' window on purpose clear it first.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class TantoRemoto
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Shown in EqtTanto once the player's value has been sent and a reply is pending.
	''' </summary>
	Const CmtEsperarBuenas = "Debes esperar si son buenas.."

    ''' <summary>
    ''' Shared by number buttons 0 to 7, whose own text is the value. 0 and 1 get the singular "
    ''' punto?" and 2 to 7 the plural, so "1" gives "¿Seguro? ¿Tienes 1 punto?". Unlike the higher
    ''' groups, this handler plays no sound.
    ''' </summary>
    Private Sub BtnNumeroTanto0_Click(sender As System.Object, e As System.EventArgs) Handles BtnNumeroTanto0.Click, BtnNumeroTanto1.Click, BtnNumeroTanto2.Click, BtnNumeroTanto3.Click, BtnNumeroTanto4.Click, BtnNumeroTanto5.Click, BtnNumeroTanto6.Click, BtnNumeroTanto7.Click
        Dim Respuesta As String
        Dim SoN As String
        If CInt(CType(sender, Button).Text) = 0 Or CInt(CType(sender, Button).Text) = 1 Then
            SoN = " punto?"
        Else
            SoN = " puntos?"
        End If
        ' When this main-menu entry is checked, the value is evaluated only after the player
        ' confirms the question; otherwise it goes straight to evaluation.
        If My.Forms.TrucoTec.MainMenu1.MenuItems.Item(2).MenuItems.Item(7).Checked = True Then
            Respuesta = "¿Seguro? ¿Tienes " + CType(sender, Button).Text + SoN
            If FnLlamarPregunta(Respuesta) = True Then
                SubEvaluacionTanto(CType(sender, Button).Text)
            End If
        Else
            SubEvaluacionTanto(CType(sender, Button).Text)
        End If
    End Sub
	
    ''' <summary>
    ''' Handles buttons 20 to 28. The question is always plural, and the "menu" sound plays before
    ''' any confirmation.
    ''' </summary>
    Private Sub BtnNumeroTanto20_Click(sender As System.Object, e As System.EventArgs) Handles BtnNumeroTanto20.Click, BtnNumeroTanto21.Click, BtnNumeroTanto22.Click, BtnNumeroTanto23.Click, BtnNumeroTanto24.Click, BtnNumeroTanto25.Click, BtnNumeroTanto26.Click, BtnNumeroTanto27.Click, BtnNumeroTanto28.Click
        Dim Respuesta As String

        Call SubMensajeSonoro("menu")
        If My.Forms.TrucoTec.MainMenu1.MenuItems.Item(2).MenuItems.Item(7).Checked = True Then
            Respuesta = "¿Seguro? ¿Tienes " + CType(sender, Button).Text + " puntos?"
            If FnLlamarPregunta(Respuesta) = True Then
                SubEvaluacionTanto(CType(sender, Button).Text)
            End If
        Else
            SubEvaluacionTanto(CType(sender, Button).Text)
        End If
    End Sub
	
    ''' <summary>
    ''' Same steps as the 20 to 28 handler, for buttons 29 to 33.
    ''' </summary>
    Private Sub BtnNumeroTanto29_Click(sender As System.Object, e As System.EventArgs) Handles BtnNumeroTanto29.Click, BtnNumeroTanto30.Click, BtnNumeroTanto31.Click, BtnNumeroTanto32.Click, BtnNumeroTanto33.Click
        Dim Respuesta As String

        Call SubMensajeSonoro("menu")
        If My.Forms.TrucoTec.MainMenu1.MenuItems.Item(2).MenuItems.Item(7).Checked = True Then
            Respuesta = "¿Seguro? ¿Tienes " + CType(sender, Button).Text + " puntos?"
            If FnLlamarPregunta(Respuesta) = True Then
                SubEvaluacionTanto(CType(sender, Button).Text)
            End If
        Else
            SubEvaluacionTanto(CType(sender, Button).Text)
        End If
    End Sub
	
    ''' <summary>
    ''' Stores the player's value, then picks one outcome. When the remote side's stored value is
    ''' 34, nothing is compared: the value is sent, tagged TantoCanto if the player was the last to
    ''' sing, and the window shrinks to 203 while waiting. Otherwise the lower value loses and a tie
    ''' goes to whoever is mano.
    ''' </summary>
    Private Sub SubEvaluacionTanto(ByRef Valor As String)
        Dim Envio As String
        ValorTantoJugadorDicho = CInt(Valor)
        If ValorTantoCompuDicho = 34 Then
            If QuienCantoTanto = My.Forms.TrucoTec.EqtJugador.Text Then
                Envio = "TantoCanto" & Valor
                Call SubEnviarRemoto(Envio)
            Else
                Envio = "Tanto" & Valor
                Call SubEnviarRemoto(Envio)
            End If
            EqtTanto.Text = CmtEsperarBuenas
            Me.Height = 203
        Else
            ' Example: player 25 against 27 sends "GanoTantoRemotoNoBuenas25" and announces the
            ' remote win with an empty suffix.
            If ValorTantoJugadorDicho < ValorTantoCompuDicho Then
                Envio = "GanoTantoRemotoNoBuenas" & ValorTantoJugadorDicho
                Call SubEnviarRemoto(Envio)
                Envio = ""
                Call SubAvisoGanadorCompuRemoto(Envio)
            Else
                ' A tie such as 27 and 27 is settled by QuienEsMano, and " por mano" is appended
                ' to the winner notice.
                If ValorTantoJugadorDicho = ValorTantoCompuDicho And QuienEsMano = My.Forms.TrucoTec.EqtPC.Text Then
                    Envio = "GanoTantoRemotoManoNoBuenas" & ValorTantoJugadorDicho
                    Call SubEnviarRemoto(Envio)
                    Envio = " por mano"
                    Call SubAvisoGanadorCompuRemoto(Envio)
                Else
                    If ValorTantoJugadorDicho = ValorTantoCompuDicho And QuienEsMano = My.Forms.TrucoTec.EqtJugador.Text Then
                        Envio = "GanoTantoLocalManoNoBuenas" & ValorTantoJugadorDicho
                        Call SubEnviarRemoto(Envio)
                        Envio = " por mano"
                        Call SubAvisoGanadorJugadorRemoto(Envio)
                    Else

                        ' Reached only when the player's value is strictly higher.
                        Envio = "GanoTantoLocalNoBuenas" & ValorTantoJugadorDicho
                        Call SubEnviarRemoto(Envio)
                        Envio = ""
                        Call SubAvisoGanadorJugadorRemoto(Envio)
                    End If
                End If
            End If
        End If
    End Sub
	
    ''' <summary>
    ''' If the local player is mano, they must give their value first. Otherwise acceptance is sent,
    ''' the tanto buttons are disabled, and the text tells them to wait. SubDesactivarBtnTantoRemoto
    ''' runs in both cases.
    ''' </summary>
    Private Sub SubQuienCanta()
        Dim Envio As String
        ' Only QuienEsMano is trimmed, so stray spaces in the stored name still match the label.
        If Trim(QuienEsMano) = My.Forms.TrucoTec.EqtJugador.Text Then
            Envio = "Eres mano, debes cantar primero."
            Call SubIngresarTantoJugadorRemoto(Envio)
        Else
            Envio = "AceptoTantoCantaLocal"
            Call SubEnviarRemoto(Envio)
            Call SubDesactivarBtnTanto()
            EqtTanto.Text = "Es mano " + Trim(My.Forms.TrucoTec.EqtPC.Text) + ", espera su canto.."
        End If
        Call SubDesactivarBtnTantoRemoto()
    End Sub
	
    Private Sub TantoRemoto_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'posiciona la ventana unos pixels mas abajo y a la derecha del formulario principal
        Top = My.Forms.TrucoTec.Location.Y + My.Forms.TrucoTec.Size.Height * 0.05 'desde top hasta el parent form
        ' Example: a main form 800 pixels wide places the dialog 40 pixels right of its left edge.
        Left = My.Forms.TrucoTec.Location.X + My.Forms.TrucoTec.Size.Width * 0.05 'desde Left hasta el parent form
        ' Set on every load so that closing through the window's own button asks for confirmation.
        MensajeCerrar = True
        My.Forms.TrucoTec.BarraEstado.Items.Item(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
        ' Counts how many times this dialog has been opened.
        CantidadEntradaTanto = CantidadEntradaTanto + 1
        ' Flor is offered only when all five conditions hold. The length test rejects "Envido
        ' Envido", which has 13 characters, and any longer chain.
        If ValorCartaMano1JugadaJugador = 40 And My.Forms.TrucoTec.MenuFlorSi.Checked = True And QuienCantoFlor = "Nada" And ComoSeCantoTanto.Length < 13 And CantoTantoPrimeroJugador = False Then
            BtnFlor.Enabled = True
        Else
            BtnFlor.Enabled = False
        End If
        Visible = True
    End Sub
	
    ''' <summary>
    ''' While MensajeCerrar is still set, a user close asks first, and declining cancels the close.
    ''' Closes started by code have already cleared the flag and only disable the buttons.
    ''' </summary>
    Private Sub TantoRemoto_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If MensajeCerrar = True Then
            Dim Respuesta As String
            Respuesta = "ATENCION: Salir de la ventana por el botón cerrar, puede alterar el transcurrir de la partida." + vbNewLine + "¿Deseas continuar?"
            If FnLlamarPregunta(Respuesta) = True Then
                ' Clearing the flag on agreement keeps the question from being asked again in the
                ' same close.
                Call SubDesactivarBtnTantoTrucoTec()
                MensajeCerrar = False
            Else
                e.Cancel = True
            End If
        Else
            SubDesactivarBtnTantoRemoto()
        End If
    End Sub
	
    Private Sub TantoRemoto_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Resets the height so the number row is hidden again for the next call, as in Tanto.
        Me.Height = 203
    End Sub
	
    ''' <summary>
    ''' SubQueCantoTanto runs before SubQuienCanta decides who must sing first.
    ''' </summary>
    Private Sub BtnQuiero_Click(sender As System.Object, e As System.EventArgs) Handles BtnQuiero.Click
        SubQueCantoTanto()
        SubQuienCanta()
    End Sub
	
    ''' <summary>
    ''' The refusal is sent first, then applied locally against TexComputadora. The game resumes,
    ''' and the flag is cleared so the close skips the confirmation.
    ''' </summary>
    Private Sub BtnNoQuiero_Click(sender As System.Object, e As System.EventArgs) Handles BtnNoQuiero.Click
        Dim Envio As String = "NoQuisoTanto"
        SubEnviarRemoto(Envio)
        SubQueNoCantoTanto(My.Forms.TrucoTec.TexComputadora)
        Call SubContinuarJuego()
        MensajeCerrar = False
        Me.Close()
    End Sub
	
    Private Sub BtnEnvido_Click(sender As System.Object, e As System.EventArgs) Handles BtnEnvido.Click
        ' This replaces rather than appends, discarding any earlier chain text. The next two
        ' raises append with a space, giving e.g. "Envido Envido Real Envido".
        ComoSeCantoTanto = "Envido Envido"
        Dim Envio As String = "ReTantoEnvidoEnvido"
        Call SubEnviarRemoto(Envio)
        ' Marks the local player as the last singer, which SubEvaluacionTanto reads when choosing
        ' the TantoCanto message.
        QuienCantoTanto = My.Forms.TrucoTec.EqtJugador.Text
        EqtTanto.Text = "Debes esperar la contestación.."
        Call SubDesactivarBtnTantoRemoto()
    End Sub
	
    Private Sub BtnRealEnvido_Click(sender As System.Object, e As System.EventArgs) Handles BtnRealEnvido.Click
        ' If the chain is empty, this leaves a leading space before "Real Envido".
        ComoSeCantoTanto = ComoSeCantoTanto & " " + "Real Envido"
        Dim Envio As String = "ReTantoRealEnvido"
        Call SubEnviarRemoto(Envio)
        QuienCantoTanto = My.Forms.TrucoTec.EqtJugador.Text
        EqtTanto.Text = "Debes esperar la contestación.."
        Call SubDesactivarBtnTantoRemoto()
    End Sub
	
    Private Sub BtnFaltaEnvido_Click(sender As System.Object, e As System.EventArgs) Handles BtnFaltaEnvido.Click
        ComoSeCantoTanto = ComoSeCantoTanto & " " + "Falta Envido"
        Dim Envio As String = "ReTantoFaltaEnvido"
        Call SubEnviarRemoto(Envio)
        QuienCantoTanto = My.Forms.TrucoTec.EqtJugador.Text
        EqtTanto.Text = "Debes esperar la contestación.."
        Call SubDesactivarBtnTantoRemoto()
    End Sub
	
    ''' <summary>
    ''' Forwards the click to the main form's own flor handler with that form's button as sender,
    ''' then closes without the confirmation prompt.
    ''' </summary>
    Private Sub BtnFlor_Click(sender As System.Object, e As System.EventArgs) Handles BtnFlor.Click
        My.Forms.TrucoTec.BtnFlor_Click(My.Forms.TrucoTec.BtnFlor, New System.EventArgs())
        MensajeCerrar = False
        Me.Close()
    End Sub
End Class
