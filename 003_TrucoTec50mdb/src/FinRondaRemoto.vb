''' <summary>
''' Runs the end-of-round window of a networked truco game, where the local player must back up the
''' tanto or flor they sang with the cards they hold or played. Load reads the round state kept in
''' Operacion, sets the waiting flags, and may lock this window's buttons. BtnMesa_Click picks a
''' check by how many cards reached the table, and hands over to BtnMostrarCarta_Click when the
''' third one did. Each check shows a local message, sends a coded string through
''' Operacion.SubEnviarRemoto and applies the score change. Operacion.JugadorMintioFin is a flag
''' that, once set, stops a penalty from being reported twice, and MensajeCerrar decides whether
''' closing asks for confirmation, with SubSalir running on every close that is not cancelled.
''' </summary>
Friend Class FinRondaRemoto
    Dim PuntosPerdidos As Integer
    Dim PuntosGanados As Integer

    ''' <summary>
    ''' Checks a claimed tanto against the first played card alone: the claim must equal that card's
    ''' ValoresCartasTanto value. BtnMesa_Click uses it when only one card is on the table, or when
    ''' two cards of different suits were played and the first is worth more.
    ''' </summary>
    Private Sub SubTantoPrimera()
        Dim Mensaje As String
        Dim Titulo As String
        Dim MensajeForm As TrucoTec50mdb.Mensaje

        If Operacion.ValorTantoJugadorDicho = Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(Operacion.NumeroCartaMano1JugadaJugador)) Then
            ' Success follows the same pattern everywhere in this class: the remote side gets the
            ' code with the figure from the Fn... call appended, the local message is shown, then
            ' the matching Sub... call applies the score.
            Mensaje = "CorrectoCantoTanto" & Operacion.FnDarPuntosJugadorTantoRemoto()
            Operacion.SubEnviarRemoto(Mensaje)
            ' When the PC side is mano, the shared FrmMensaje has Aceptar disabled, its wait label
            ' shown and its timer set to tick every 1000 ms; the local reference is then released.
            If Operacion.QuienEsMano = TrucoTec.EqtPC.Text Then
                MensajeForm = Operacion.FrmMensaje
                MensajeForm.BtnAceptar.Enabled = False
                MensajeForm.EqtEspera.Visible = True
                MensajeForm.EqtEspera.Text = "Esperar 5 seg."
                MensajeForm.TiempoEspera.Interval = 1000
                MensajeForm.TiempoEspera.Enabled = True
                MensajeForm = Nothing
            End If
            Mensaje = "Felicitaciones, Tu tanto es correcto!!"
            Titulo = "I"
            Operacion.SubLlamarMensaje(Mensaje, Titulo)
            Operacion.SubDarPuntosJugadorTantoRemoto()
        Else
            TrucoTec.BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
            ' JugadorMintioFin gates only the remote code and the local text; the loss below and
            ' the flag are applied either way.
            If Operacion.JugadorMintioFin = False Then
                Mensaje = "MintioCantoTantoNoMesaPuntos" & Operacion.FnPerderPuntosMentiraTantoRemoto()
                Operacion.SubEnviarRemoto(Mensaje)
                Mensaje = "Te equivocaste o mentiste!! Con las cartas en mesa no certificas el tanto cantado." & vbCrLf & "Perdiste los puntos en cuestión, que son ganados por tu contrincante y cinco puntos mas."
                Titulo = "E"
                Operacion.SubLlamarMensaje(Mensaje, Titulo)
            End If
            Operacion.SubPerderPuntosMentiraTantoRemoto()
            Operacion.JugadorMintioFin = True
        End If
    End Sub

    ''' <summary>
    ''' Only shows the local error text for a claim made with no card on the table; callers send the
    ''' remote code and apply the loss themselves. TantoOFlor is appended straight after
    ''' "certificar", so callers pass a leading space, e.g. " la flor." yields "no puedes certificar
    ''' la flor.".
    ''' </summary>
    Private Sub SubTantoNoMesa(ByRef TantoOFlor As String)
        Dim Mensaje As String
        Dim Titulo As String

        If Operacion.JugadorMintioFin = False Then
            Mensaje = "No tienes cartas en mesa, no puedes certificar" & TantoOFlor & vbCrLf & "Perdiste los puntos en cuestión, que son ganados por tu contrincante y cinco puntos mas."
            Titulo = "E"
            Operacion.SubLlamarMensaje(Mensaje, Titulo)
        End If
    End Sub

    ''' <summary>
    ''' Called when one or two cards are on the table: a flor the local player must prove is charged
    ''' as unproven once, sending the lost points and applying the flor loss.
    ''' </summary>
    Private Sub SubFlorMesa(ByRef NumeroCarta As String)
        Dim Mensaje As String
        Dim Titulo As String

        If Operacion.JugadorMintioFin = False And Operacion.CantoFlor <> "Nada" Then
            ' And binds tighter than Or, so this holds when the player won a FlorJuego or
            ' FlorContra, or sang a plain Flor, or whenever CantoFlor is FlorAchico, whoever sang
            ' it. The same grouping recurs in Load, BtnMostrarCarta_Click and BtnMesa_Click.
            If Operacion.QuienGanoFlor = Trim(Operacion.JugadorActivo) And (Operacion.CantoFlor = "FlorJuego" Or Operacion.CantoFlor = "FlorContra") Or _
               Operacion.QuienCantoFlor = Operacion.JugadorActivo And Operacion.CantoFlor = "Flor" Or Operacion.CantoFlor = "FlorAchico" Then

                Mensaje = "MintioPaloFlorPuntos" & Operacion.FnPerderPuntosMentiraFlorRemoto()
                Operacion.SubEnviarRemoto(Mensaje)
                ' NumeroCarta is spliced between "Con" and "en", so " dos cartas " yields "Con dos
                ' cartas en mesa, no certificas...".
                Mensaje = "Con" & NumeroCarta & "en mesa, no certificas que tienes flor." & vbCrLf & "Perdiste los puntos en cuestión, que son ganados por tu contrincante y cinco puntos mas."
                Titulo = "E"
                Operacion.SubLlamarMensaje(Mensaje, Titulo)
                Operacion.SubPerderPuntosMentiraFlorRemoto()
                Operacion.JugadorMintioFin = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reports a flor whose cards are not all one suit. The remote always receives
    ''' MintioPaloFlorPuntos with the lost points, but only the local message depends on
    ''' JugadorMintioFin; the loss is then applied and the flag set.
    ''' </summary>
    Private Sub SubMensajeMentiraJugadorFlor()
        Dim Mensaje As String
        Dim Titulo As String

        TrucoTec.BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
        Mensaje = "MintioPaloFlorPuntos" & Operacion.FnPerderPuntosMentiraFlorRemoto()
        Operacion.SubEnviarRemoto(Mensaje)
        If Operacion.JugadorMintioFin = False Then
            Mensaje = "Te equivocaste o mentiste, dijiste tener flor, y tus cartas no son del mismo palo." & vbCrLf & "Perdiste los puntos en cuestión, que son ganados por tu contrincante y cinco puntos mas."
            Titulo = "E"
            Operacion.SubLlamarMensaje(Mensaje, Titulo)
        End If
        Operacion.SubPerderPuntosMentiraFlorRemoto()
        Operacion.JugadorMintioFin = True
    End Sub

    ''' <summary>
    ''' Credits TexJugador when the local player made a tanto call and both CantoTanto and CantoFlor
    ''' are still "Nada". The amount depends on the sequence in ComoSeCantoTanto: "Envido Envido"
    ''' adds 2, and "Envido Real Envido Falta Envido" adds 5. Any sequence not listed adds nothing.
    ''' </summary>
    Private Sub SubDarPuntosNoQueridosCompuTanto()
        If Operacion.QuienCantoTanto = Trim(Operacion.JugadorActivo) And Operacion.CantoTanto = "Nada" And Operacion.CantoFlor = "Nada" Then
            With TrucoTec
                Select Case Operacion.ComoSeCantoTanto
                    Case "Envido", "Real Envido", "Falta Envido"
                        ' Str and Val round-trip the score through the text box, and Str puts a
                        ' leading space before non-negative numbers, so " 15" plus 1 is written
                        ' back as " 16".
                        .TexJugador.Text = Str(Val(.TexJugador.Text) + 1)
                    Case "Envido Envido", "Envido Real Envido", "Envido Falta Envido"
                        .TexJugador.Text = Str(Val(.TexJugador.Text) + 2)
                    Case "Envido Envido Real Envido", "Envido Envido Falta Envido"
                        .TexJugador.Text = Str(Val(.TexJugador.Text) + 4)
                    Case "Envido Envido Real Envido Falta Envido"
                        .TexJugador.Text = Str(Val(.TexJugador.Text) + 7)
                    Case "Real Envido Falta Envido"
                        .TexJugador.Text = Str(Val(.TexJugador.Text) + 3)
                    Case "Envido Real Envido Falta Envido"
                        .TexJugador.Text = Str(Val(.TexJugador.Text) + 5)
                End Select
            End With
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the routine above for a call made by the PC side, crediting TexComputadora with
    ''' the same amount for each call sequence.
    ''' </summary>
    Private Sub SubDarPuntosNoQueridosJugadorTanto()
        If Operacion.QuienCantoTanto = TrucoTec.EqtPC.Text And Operacion.CantoTanto = "Nada" And Operacion.CantoFlor = "Nada" Then
            With TrucoTec
                Select Case Operacion.ComoSeCantoTanto
                    Case "Falta Envido", "Real Envido", "Envido"
                        .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 1)
                    Case "Envido Envido", "Envido Real Envido", "Envido Falta Envido"
                        .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 2)
                    Case "Envido Envido Real Envido", "Envido Envido Falta Envido"
                        .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 4)
                    Case "Envido Envido Real Envido Falta Envido"
                        .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 7)
                    Case "Real Envido Falta Envido"
                        .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 3)
                    Case "Envido Real Envido Falta Envido"
                        .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 5)
                End Select
            End With
        End If
    End Sub

    Private Sub FinRondaRemoto_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Makes a title-bar close ask for confirmation in FormClosing; the button handlers clear
        ' this before closing.
        Operacion.MensajeCerrar = True

        If Operacion.BtnFinalizarJuego = True Then
            BtnMesa.Text = "&Finalizar juego"
        Else
            BtnMesa.Text = "&Próxima ronda"
        End If

        ' And binds tighter than Or: verification is awaited when the local player won a sung
        ' tanto, when any flor was sung, or when a tanto call exists but CantoTanto and CantoFlor
        ' both stayed "Nada".
        If Operacion.CantoTanto <> "Nada" And Operacion.QuienGanoTanto = Trim(Operacion.JugadorActivo) Or _
           Operacion.CantoFlor <> "Nada" Or _
           Operacion.QuienCantoTanto <> "Nada" And Operacion.CantoTanto = "Nada" And Operacion.CantoFlor = "Nada" Then
            Operacion.EsperarVerificacion = True
        End If

        ' Same test from the PC side: NoActivarCartasPorTantoOFlor is set when the PC won the
        ' tanto, when any flor was sung, or when a tanto call stayed at "Nada".
        If Operacion.CantoTanto <> "Nada" And Operacion.QuienGanoTanto = TrucoTec.EqtPC.Text Or _
           Operacion.CantoFlor <> "Nada" Or _
           Operacion.QuienCantoTanto <> "Nada" And Operacion.CantoTanto = "Nada" And Operacion.CantoFlor = "Nada" Then
            Operacion.NoActivarCartasPorTantoOFlor = True
        End If

        If Operacion.QuienEsMano = TrucoTec.EqtPC.Text Then
            ' Set whenever the PC side is mano, whatever was sung.
            Operacion.NoActivarCartasNoAceptoJugadorRemoto = True
        End If

        ' Locks both buttons and shows EqtEsperarTanto. The condition is the one at the end of
        ' BtnMostrarCarta_Click with EqtPC.Text and JugadorActivo swapped, and that routine is
        ' where ActivarBtnesFinRondaRemoto is sent.
        If (Operacion.QuienEsMano = Operacion.JugadorActivo And Operacion.QuienGanoTanto = TrucoTec.EqtPC.Text) Or _
            (Operacion.QuienEsMano = TrucoTec.EqtPC.Text And (Operacion.QuienGanoTanto = TrucoTec.EqtPC.Text Or _
            (Operacion.CantoFlor <> "Nada" And (Operacion.QuienGanoFlor = TrucoTec.EqtPC.Text And (Operacion.CantoFlor = "FlorJuego" Or Operacion.CantoFlor = "FlorContra") Or _
             Operacion.QuienCantoFlor = TrucoTec.EqtPC.Text And Operacion.CantoFlor = "Flor" Or Operacion.CantoFlor = "FlorAchico")))) Then
            BtnMostrarCarta.Enabled = False
            BtnMesa.Enabled = False
            EqtEsperarTanto.Visible = True
        End If

        Visible = True
        TrucoTec.BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
    End Sub

    ''' <summary>
    ''' Both the buttons and the title bar close through here. With MensajeCerrar set, the user must
    ''' confirm; declining sets e.Cancel, so the window stays open and SubSalir does not run.
    ''' </summary>
    Private Sub FinRondaRemoto_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Operacion.MensajeCerrar = True Then
            If Operacion.FnLlamarPregunta("ATENCION: Salir de la ventana por el botón cerrar, puede alterar el transcurrir de la partida." & vbCrLf & "¿Deseas continuar?") = True Then
                SubSalir()
                ' Cleared once confirmed, so any later FormClosing for this window skips the
                ' prompt.
                Operacion.MensajeCerrar = False
            Else
                e.Cancel = True
            End If
        Else
            SubSalir()
        End If
    End Sub

    ''' <summary>
    ''' Common exit step: resets BtnMesa's caption and EsperarVerificacion and, unless FinJuego is
    ''' set, sends EvitarNoActivarCartas to the remote side.
    ''' </summary>
    Private Sub SubSalir()
        Dim Mensaje As String

        BtnMesa.Text = "&Próxima ronda"
        Operacion.EsperarVerificacion = False
        If Not Operacion.FinJuego Then
            Mensaje = "EvitarNoActivarCartas"
            Operacion.SubEnviarRemoto(Mensaje)
            ' The pending flag is cleared before the deal so the deal runs once, and ActivarCartas
            ' is sent only after the local deal finishes.
            If Operacion.RepartirCartasPendiente = True Then
                Operacion.RepartirCartasPendiente = False
                TrucoTec.SubRepartirCartasPendiente()
                Mensaje = "ActivarCartas"
                Operacion.SubEnviarRemoto(Mensaje)
            End If
            TrucoTec.BarraEstado.Items(0).Text = "Debes esperar que la otra parte comience la nueva ronda"
        End If
    End Sub

    ''' <summary>
    ''' Full check with all three cards known. A sung flor is checked first, and the tanto only when
    ''' CantoFlor is "Nada". Calls left at "Nada" are then scored, the remote side may be told to
    ''' enable its buttons, and the window closes without the prompt. BtnMesa_Click calls this when
    ''' ValorCartaMano3JugadaJugador is not 40.
    ''' </summary>
    Private Sub BtnMostrarCarta_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnMostrarCarta.Click
        Dim Mensaje As String : Dim Mensaje1 As String : Dim Mensaje2 As String
        Dim Titulo As String

        If Operacion.CantoFlor <> "Nada" And Operacion.JugadorMintioFin = False Then

            ' For a FlorJuego or FlorContra won by the local player, the flor's value must match
            ' the stated one. A ValorFlorJugador of 39 goes to the wrong-suit message instead.
            If Operacion.QuienGanoFlor = Trim(Operacion.JugadorActivo) And (Operacion.CantoFlor = "FlorJuego" Or Operacion.CantoFlor = "FlorContra") Then
                If Operacion.ValorFlorJugador <> Operacion.ValorFlorJugadorDicho And Operacion.ValorFlorJugador <> 39 Then
                    TrucoTec.BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
                    If Operacion.JugadorMintioFin = False Then
                        ' & binds looser than +, so 100 is added to each value before joining.
                        ' Holding 33 but saying 35 sends "MintioTantoFlorTiene133Dijo135Puntos"
                        ' plus the lost points, and any value from 0 to 99 stays three digits.
                        Mensaje = "MintioTantoFlorTiene" & 100 + Operacion.ValorFlorJugador & "Dijo" & 100 + Operacion.ValorFlorJugadorDicho & "Puntos" & Operacion.FnPerderPuntosMentiraFlorRemoto()
                        Operacion.SubEnviarRemoto(Mensaje)
                        Mensaje = "Te equivocaste o mentiste, tienes " & Operacion.ValorFlorJugador & " puntos en la flor, en vez de " & Operacion.ValorFlorJugadorDicho & " puntos!!" & vbCrLf & "Perdiste los puntos en cuestión, que son ganados por tu contrincante y cinco puntos mas."
                        Titulo = "E"
                        Operacion.SubLlamarMensaje(Mensaje, Titulo)
                        Operacion.SubPerderPuntosMentiraFlorRemoto()
                        Operacion.JugadorMintioFin = True
                    End If
                ElseIf Operacion.ValorFlorJugador = 39 Then
                    SubMensajeMentiraJugadorFlor()
                Else
                    Mensaje = "CorrectoCantoFlor" & Operacion.FnDarPuntosJugadorFlorRemoto()
                    Operacion.SubEnviarRemoto(Mensaje)
                    Mensaje = "Felicitaciones, Tu flor es correcta!!"
                    Titulo = "I"
                    Operacion.SubLlamarMensaje(Mensaje, Titulo)
                    Operacion.SubDarPuntosJugadorFlorRemoto()
                End If
            ElseIf (Operacion.QuienCantoFlor = Operacion.JugadorActivo And Operacion.CantoFlor = "Flor") Then
                ' A plain Flor sung by the local player only needs all three dealt cards to share
                ' a suit, compared in the pairs 1-2 and 2-3; if either pair differs it counts as a
                ' lie.
                If Operacion.PaloCartasTanto(Operacion.CartasRepartidas(1)) <> Operacion.PaloCartasTanto(Operacion.CartasRepartidas(2)) Or Operacion.PaloCartasTanto(Operacion.CartasRepartidas(2)) <> Operacion.PaloCartasTanto(Operacion.CartasRepartidas(3)) Then
                    SubMensajeMentiraJugadorFlor()
                Else
                    Mensaje = "CorrectoCantoFlor" & Operacion.FnDarPuntosJugadorFlorRemoto()
                    Operacion.SubEnviarRemoto(Mensaje)
                    Mensaje = "Felicitaciones, Tu flor es correcta!!"
                    Titulo = "I"
                    Operacion.SubLlamarMensaje(Mensaje, Titulo)
                    Operacion.SubDarPuntosJugadorFlorRemoto()
                End If
            ElseIf Operacion.CantoFlor = "FlorAchico" Then
                If Operacion.PaloCartasTanto(Operacion.CartasRepartidas(1)) <> Operacion.PaloCartasTanto(Operacion.CartasRepartidas(2)) Or Operacion.PaloCartasTanto(Operacion.CartasRepartidas(2)) <> Operacion.PaloCartasTanto(Operacion.CartasRepartidas(3)) Then
                    SubMensajeMentiraJugadorFlor()
                Else
                    Mensaje = "CorrectoCantoFlor" & Operacion.FnDarPuntosJugadorFlorRemoto()
                    Operacion.SubEnviarRemoto(Mensaje)
                    Mensaje = "Felicitaciones, Tu flor es correcta!!"
                    Titulo = "I"
                    Operacion.SubLlamarMensaje(Mensaje, Titulo)
                    Operacion.SubDarPuntosJugadorFlorRemoto()
                End If
            ElseIf Operacion.CantoFlor = "FlorJuego" Or Operacion.CantoFlor = "FlorContra" Then
                If Operacion.PaloCartasTanto(Operacion.CartasRepartidas(1)) <> Operacion.PaloCartasTanto(Operacion.CartasRepartidas(2)) Or Operacion.PaloCartasTanto(Operacion.CartasRepartidas(2)) <> Operacion.PaloCartasTanto(Operacion.CartasRepartidas(3)) Then
                    TrucoTec.BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
                    Mensaje = "MintioPaloFlorPuntos"
                    Operacion.SubEnviarRemoto(Mensaje)
                    If Operacion.JugadorMintioFin = False Then
                        Mensaje = "Te equivocaste o mentiste, dijiste tener flor, y tus cartas no son del mismo palo." & vbCrLf & "Perdiste los puntos en cuestión, que son ganados por tu contrincante y cinco puntos mas."
                        Titulo = "E"
                        Operacion.SubLlamarMensaje(Mensaje, Titulo)
                    End If
                Else
                    Mensaje = "CorrectoCantoFlor"
                    Operacion.SubEnviarRemoto(Mensaje)
                    Mensaje = "Felicitaciones, Tu flor es correcta!!"
                    Titulo = "I"
                    Operacion.SubLlamarMensaje(Mensaje, Titulo)
                End If
            End If

        ElseIf Operacion.CantoTanto <> "Nada" And Operacion.QuienGanoTanto = Trim(Operacion.JugadorActivo) And Operacion.JugadorMintioFin = False Then
            If Operacion.ValorTantoJugadorDicho <> Operacion.ValorTantoJugador Then
                TrucoTec.BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
                ' Singular for 0 and 1, plural otherwise: holding 1 but saying 28 reads "tienes 1
                ' punto, en vez de 28 puntos!!".
                If Operacion.ValorTantoJugador = 0 Or Operacion.ValorTantoJugador = 1 Then
                    Mensaje1 = " punto"
                Else
                    Mensaje1 = " puntos"
                End If
                If Operacion.ValorTantoJugadorDicho = 0 Or Operacion.ValorTantoJugadorDicho = 1 Then
                    Mensaje2 = " punto!!"
                Else
                    Mensaje2 = " puntos!!"
                End If
                If Operacion.JugadorMintioFin = False Then
                    Mensaje = "MintioCantoTantoTiene" & 100 + Operacion.ValorTantoJugador & "Dijo" & 100 + Operacion.ValorTantoJugadorDicho & "Puntos" & Operacion.FnPerderPuntosMentiraTantoRemoto()
                    Operacion.SubEnviarRemoto(Mensaje)
                    Mensaje = "Te equivocaste o mentiste, tienes " & Operacion.ValorTantoJugador & Mensaje1 & ", en vez de " & Operacion.ValorTantoJugadorDicho & Mensaje2 & vbCrLf & "Perdiste los puntos en cuestión, que son ganados por tu contrincante y cinco puntos mas."
                    Titulo = "E"
                    Operacion.SubLlamarMensaje(Mensaje, Titulo)
                    Operacion.SubPerderPuntosMentiraTantoRemoto()
                End If
                Operacion.JugadorMintioFin = True
            Else
                Mensaje = "CorrectoCantoTanto" & Operacion.FnDarPuntosJugadorTantoRemoto()
                Operacion.SubEnviarRemoto(Mensaje)
                Mensaje = "Felicitaciones, Tu tanto es correcto!!"
                Titulo = "I"
                Operacion.SubLlamarMensaje(Mensaje, Titulo)
                Operacion.SubDarPuntosJugadorTantoRemoto()
            End If
        End If

        ' The two helpers test different callers in QuienCantoTanto, and each does nothing once
        ' CantoTanto or CantoFlor has left "Nada".
        SubDarPuntosNoQueridosCompuTanto()
        SubDarPuntosNoQueridosJugadorTanto()

        ' This is Load's lock condition with EqtPC.Text and JugadorActivo swapped. It holds when
        ' the PC side is mano and the local player won the tanto, or when the local player is mano
        ' and either won the tanto or must prove a flor.
        If (Operacion.QuienEsMano = TrucoTec.EqtPC.Text And Operacion.QuienGanoTanto = Trim(Operacion.JugadorActivo)) Or _
              (Operacion.QuienEsMano = Operacion.JugadorActivo And (Operacion.QuienGanoTanto = Trim(Operacion.JugadorActivo) Or _
              (Operacion.CantoFlor <> "Nada" And (Operacion.QuienGanoFlor = Trim(Operacion.JugadorActivo) And (Operacion.CantoFlor = "FlorJuego" Or Operacion.CantoFlor = "FlorContra") Or _
               Operacion.QuienCantoFlor = Operacion.JugadorActivo And Operacion.CantoFlor = "Flor" Or Operacion.CantoFlor = "FlorAchico")))) Then
            Mensaje = "ActivarBtnesFinRondaRemoto"
            Operacion.SubEnviarRemoto(Mensaje)
        End If
        ' Cleared before Close so FormClosing skips the prompt and goes straight to SubSalir.
        Operacion.MensajeCerrar = False
        Close()
    End Sub

    ''' <summary>
    ''' Checks claims against the cards actually on the table. The third, second and first played
    ''' card values are tested against 40 in that order to choose one branch.
    ''' </summary>
    Private Sub BtnMesa_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnMesa.Click
        Dim Mensaje1 As String
        Dim Mensaje2 As String

        ' Hidden, with the main window activated, before any check below shows a message.
        Visible = False
        TrucoTec.Activate()
        If Operacion.ValorCartaMano3JugadaJugador <> 40 Then

            ' With the third card played, the full check in BtnMostrarCarta_Click runs; it also
            ' scores calls left at "Nada", sends the activation code and clears MensajeCerrar.
            ' MostrarCartaFlorRemoto is reset first.
            Operacion.MostrarCartaFlorRemoto = False
            BtnMostrarCarta_Click(BtnMostrarCarta, New System.EventArgs())

        ElseIf Operacion.ValorCartaMano2JugadaJugador <> 40 Then

            ' Two cards on the table: SubFlorMesa charges an unproven flor first, and if it does,
            ' JugadorMintioFin keeps the tanto check below from running.
            SubFlorMesa(" dos cartas ")

            If Operacion.CantoTanto <> "Nada" And Operacion.QuienGanoTanto = Trim(Operacion.JugadorActivo) And Operacion.JugadorMintioFin = False Then
                ' With both cards of one suit, the tanto must be 20 plus both values, e.g. card
                ' values 5 and 7 require a claim of 32.
                If Operacion.PaloCartasTanto(Operacion.CartasRepartidas(Operacion.NumeroCartaMano1JugadaJugador)) = Operacion.PaloCartasTanto(Operacion.CartasRepartidas(Operacion.NumeroCartaMano2JugadaJugador)) Then
                    If Operacion.ValorTantoJugadorDicho = 20 + Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(Operacion.NumeroCartaMano1JugadaJugador)) + Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(Operacion.NumeroCartaMano2JugadaJugador)) Then
                        Mensaje1 = "CorrectoCantoTanto" & Operacion.FnDarPuntosJugadorTantoRemoto()
                        Operacion.SubEnviarRemoto(Mensaje1)
                        Mensaje1 = "Felicitaciones, Tu tanto es correcto!!"
                        Mensaje2 = "I"
                        Operacion.SubLlamarMensaje(Mensaje1, Mensaje2)
                        Operacion.SubDarPuntosJugadorTantoRemoto()
                    Else
                        TrucoTec.BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
                        If Operacion.JugadorMintioFin = False Then
                            Mensaje2 = "MintioCantoTantoNoMesaPuntos" & Operacion.FnPerderPuntosMentiraTantoRemoto()
                            Operacion.SubEnviarRemoto(Mensaje2)
                            Mensaje2 = "Te equivocaste o mentiste!! Con las cartas en mesa no certificas el tanto cantado." & vbCrLf & "Perdiste los puntos en cuestión, que son ganados por tu contrincante y cinco puntos mas."
                            Mensaje1 = "E"
                            Operacion.SubLlamarMensaje(Mensaje2, Mensaje1)
                        End If
                        Operacion.SubPerderPuntosMentiraTantoRemoto()
                        Operacion.JugadorMintioFin = True
                    End If
                ElseIf Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(Operacion.NumeroCartaMano1JugadaJugador)) > Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(Operacion.NumeroCartaMano2JugadaJugador)) Then
                    SubTantoPrimera()
                Else
                    If Operacion.ValorTantoJugadorDicho = Operacion.ValoresCartasTanto(Operacion.CartasRepartidas(Operacion.NumeroCartaMano2JugadaJugador)) Then
                        Mensaje2 = "CorrectoCantoTanto" & Operacion.FnDarPuntosJugadorTantoRemoto()
                        Operacion.SubEnviarRemoto(Mensaje2)
                        Mensaje2 = "Felicitaciones, Tu tanto es correcto!!"
                        Mensaje1 = "I"
                        Operacion.SubLlamarMensaje(Mensaje2, Mensaje1)
                        Operacion.SubDarPuntosJugadorTantoRemoto()
                    Else
                        TrucoTec.BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
                        If Operacion.JugadorMintioFin = False Then
                            Mensaje2 = "MintioCantoTantoNoMesaPuntos" & Operacion.FnPerderPuntosMentiraTantoRemoto()
                            Operacion.SubEnviarRemoto(Mensaje2)
                            Mensaje2 = "Te equivocaste o mentiste!! Con las cartas en mesa no certificas el tanto cantado." & vbCrLf & "Perdiste los puntos en cuestión, que son ganados por tu contrincante y cinco puntos mas."
                            Mensaje1 = "E"
                            Operacion.SubLlamarMensaje(Mensaje2, Mensaje1)
                        End If
                        Operacion.SubPerderPuntosMentiraTantoRemoto()
                        Operacion.JugadorMintioFin = True
                    End If
                End If
            End If
        ElseIf Operacion.ValorCartaMano1JugadaJugador <> 40 Then

            ' One card on the table: an unproven flor is charged as in the two-card case, and the
            ' tanto is compared against that card alone.
            SubFlorMesa(" una carta ")

            If Operacion.CantoTanto <> "Nada" And Operacion.QuienGanoTanto = Trim(Operacion.JugadorActivo) And Operacion.JugadorMintioFin = False Then
                SubTantoPrimera()
            End If
        ElseIf Operacion.CantoFlor <> "Nada" And (Operacion.QuienGanoFlor = Trim(Operacion.JugadorActivo) And (Operacion.CantoFlor = "FlorJuego" Or Operacion.CantoFlor = "FlorContra") Or _
                                                  Operacion.QuienCantoFlor = Operacion.JugadorActivo And Operacion.CantoFlor = "Flor" Or Operacion.CantoFlor = "FlorAchico") Then
            If Operacion.JugadorMintioFin = False Then
                Mensaje2 = "MintioPaloFlorPuntos" & Operacion.FnPerderPuntosMentiraFlorRemoto()
                Operacion.SubEnviarRemoto(Mensaje2)
            End If
            SubTantoNoMesa(" la flor.")
            Operacion.SubPerderPuntosMentiraFlorRemoto()
            Operacion.JugadorMintioFin = True
        ElseIf Operacion.CantoTanto <> "Nada" And Operacion.QuienGanoTanto = Trim(Operacion.JugadorActivo) Then
            If Operacion.JugadorMintioFin = False Then
                Mensaje2 = "MintioCantoTantoNoMesaPuntos" & Operacion.FnPerderPuntosMentiraTantoRemoto()
                Operacion.SubEnviarRemoto(Mensaje2)
                SubTantoNoMesa(" el tanto.")
            End If
            Operacion.SubPerderPuntosMentiraTantoRemoto()
            Operacion.JugadorMintioFin = True
        End If

        ' Skipped when the third card was played, because BtnMostrarCarta_Click has already scored
        ' calls left at "Nada", sent the activation code and cleared MensajeCerrar.
        If Operacion.ValorCartaMano3JugadaJugador = 40 Then
            SubDarPuntosNoQueridosCompuTanto()
            SubDarPuntosNoQueridosJugadorTanto()

            If (Operacion.QuienEsMano = TrucoTec.EqtPC.Text And Operacion.QuienGanoTanto = Trim(Operacion.JugadorActivo)) Or _
               (Operacion.QuienEsMano = Operacion.JugadorActivo And (Operacion.QuienGanoTanto = Trim(Operacion.JugadorActivo) Or _
               (Operacion.CantoFlor <> "Nada" And (Operacion.QuienGanoFlor = Trim(Operacion.JugadorActivo) And (Operacion.CantoFlor = "FlorJuego" Or Operacion.CantoFlor = "FlorContra") Or _
                Operacion.QuienCantoFlor = Operacion.JugadorActivo And Operacion.CantoFlor = "Flor" Or Operacion.CantoFlor = "FlorAchico")))) Then
                Mensaje2 = "ActivarBtnesFinRondaRemoto"
                Operacion.SubEnviarRemoto(Mensaje2)
            End If
            Operacion.MensajeCerrar = False
        End If
        ' MensajeCerrar has been cleared on every path by now, so this close skips the prompt and
        ' runs SubSalir.
        Close()
    End Sub

    ''' <summary>
    ''' Grows the window to the message label width plus 140, with a minimum of 368, then
    ''' right-aligns both buttons. A 300-wide label gives a width of 440 with the buttons at 189 and
    ''' 317; a 200-wide label keeps 368 with the buttons at 117 and 245.
    ''' </summary>
    Private Sub EqtMensaje_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EqtMensaje.SizeChanged
        With Me
            If EqtMensaje.Width + 140 < 368 Then
                .Width = 368
            Else
                .Width = EqtMensaje.Width + 140
            End If
            .BtnMostrarCarta.Left = .Width - 251
            .BtnMesa.Left = .Width - 123
        End With
    End Sub
End Class
