''' <summary>
''' Settles the envido (tanto) and flor bets at the end of a truco round. It checks each side's
''' claimed points against its cards and writes the result into the TexJugador and TexComputadora
''' boxes of the main TrucoTec form. Each button hides this dialog, activates TrucoTec, reveals and
''' scores the computer's claim, judges the player's claim, adds points for unaccepted tanto calls
''' and closes. BtnMesa_Click judges from the played cards alone when the player's third played card
''' has value 40, and otherwise delegates to BtnMostrarCarta_Click. Round state comes from shared
''' variables such as CantoFlor, ComoSeCantoTanto and CartasRepartidas, and JugadorMintioFin keeps
''' the lying penalty from applying twice.
''' </summary>
Friend Class FinRonda
    Inherits System.Windows.Forms.Form

#Region "Constantes"
    Private Const CmtPerderPuntos As String = "Perdiste los puntos en cuestión, que son ganados por la PC y cinco puntos mas."
    Private Const CmtTantoCorrecto As String = "Felicitaciones, Tu tanto es correcto!!"
    Private Const CmtFlorCorrecta As String = "Felicitaciones, Tu flor es correcta!!"
    Private Const CmtMentiraMesa As String = "Sabiendo tus cartas en mesa, no certificas el tanto."
    Private Const CmtMentiraFlor As String = "Te equivocaste o mentiste, indicaste tener flor, y tus cartas no son del mismo ""palo""."
#End Region

#Region "Subrutinas"
    ''' <summary>
    ''' Decides whether the computer must show its cards for a flor or tanto it won or sang, and
    ''' scores it. The branches are tried in order. First comes a FlorJuego/FlorContra the computer
    ''' won. Next comes a Flor the computer sang, or any FlorAchico. Then comes any other
    ''' FlorJuego/FlorContra, which may show cards but scores nothing here. Last comes a tanto the
    ''' computer won. Points are added in every branch except the third.
    ''' </summary>
    Private Sub SubVerifcarTantoCompu()
        If CantoFlor <> "Nada" And QuienGanoFlor = "Computadora" And (CantoFlor = "FlorJuego" Or CantoFlor = "FlorContra") Then

            SubOcultarCartas()

            ' Puts FrmTanto's bottom edge 150 pixels above TrucoTec's bottom edge before hiding
            ' it. Example: TrucoTec at Y 100 with height 600 and FrmTanto height 200 gives Top =
            ' 100 + 600 - 350 = 350.
            FrmTanto.Top = TrucoTec.Location.Y + TrucoTec.Size.Height - (FrmTanto.Size.Height + 150)

            FrmTanto.Visible = False
            TrucoTec.Activate()

            ' Cards are revealed only when the computer's third played card has value 40 or
            ' JugadorActivoPC is "Los Dinosaurios"; the same test guards the other flor branches.
            If (ValorCartaMano3JugadaCompu = 40 Or JugadorActivoPC = "Los Dinosaurios") Then
                SubMostrarCartasFlor()
                TrucoTec.BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"


                ' VentanaBaja is held True only for the duration of this message call, then
                ' cleared again.
                VentanaBaja = True
                SubLlamarMensaje(Exclamacion & "Estas son mis cartas, tengo " & CStr(ValorFlorCompu) & " puntos para la flor.", "I")
                VentanaBaja = False

                ' Hides the three revealed cards once the message call returns.
                SubOcultarCartasCompu()
            End If

            ' Scored whether or not the cards were revealed; the reveal only changes what the
            ' player sees.
            SubDarPuntosCompuFlor()
        ElseIf CantoFlor <> "Nada" And ((QuienCantoFlor = "Computadora" And CantoFlor = "Flor") Or CantoFlor = "FlorAchico") Then


            SubOcultarCartas()
            If (ValorCartaMano3JugadaCompu = 40 Or JugadorActivoPC = "Los Dinosaurios") Then
                SubMostrarCartaCompu()
            End If

            SubDarPuntosCompuFlor()
        ElseIf CantoFlor <> "Nada" And (CantoFlor = "FlorJuego" Or CantoFlor = "FlorContra") Then

            SubOcultarCartas()
            If (ValorCartaMano3JugadaCompu = 40 Or JugadorActivoPC = "Los Dinosaurios") Then
                SubMostrarCartaCompu()
            End If

        ElseIf CantoTanto <> "Nada" And QuienGanoTanto = "Computadora" Then
            ' The played-card checks are tried in turn. If the first card has value 40, the cards
            ' behind the tanto are always shown. The later checks skip the reveal when the cards
            ' named by CartasUsadasTanto were already played.
            If JugadorActivoPC = "Los Dinosaurios" Then
                SubMostrarCartaTantoCompu()

            ElseIf (ValorCartaMano1JugadaCompu = 40) Then
                SubMostrarCartaTantoCompu()

            ElseIf (ValorCartaMano2JugadaCompu = 40) Then
                ' Below 20, CartasUsadasTanto is compared as one slot number against the first
                ' card played. Example: a tanto of 7 with CartasUsadasTanto 5, where slot 5 was
                ' played first, reveals nothing, while a tanto of 27 is always revealed.
                If ValorTantoCompu < 20 Then
                    If NumeroCartaMano1JugadaCompu <> CartasUsadasTanto Then
                        SubMostrarCartaTantoCompu()
                    End If
                Else
                    SubMostrarCartaTantoCompu()
                End If

            ElseIf ValorCartaMano3JugadaCompu = 40 Then
                ' CartasUsadasTanto 1, 2 and 3 name the slot pairs 4-5, 4-6 and 5-6, and any other
                ' value is one slot. SubCartasUsadasTanto turns the pair face up first. The
                ' message then follows only if the pair is not exactly the two cards played first
                ' and second, in either order. Example: value 2 with cards 6 then 4 played turns
                ' up slots 4 and 6 but shows no message.
                Select Case CartasUsadasTanto
                    Case 1
                        SubCartasUsadasTanto(4, 5)
                        If Not ((NumeroCartaMano1JugadaCompu = 4 And NumeroCartaMano2JugadaCompu = 5) Or (NumeroCartaMano1JugadaCompu = 5 And NumeroCartaMano2JugadaCompu = 4)) Then
                            SubMostrarCartaTantoCompu()
                        End If
                    Case 2
                        SubCartasUsadasTanto(4, 6)
                        If Not ((NumeroCartaMano1JugadaCompu = 4 And NumeroCartaMano2JugadaCompu = 6) Or (NumeroCartaMano1JugadaCompu = 6 And NumeroCartaMano2JugadaCompu = 4)) Then
                            SubMostrarCartaTantoCompu()
                        End If
                    Case 3
                        SubCartasUsadasTanto(5, 6)
                        If Not ((NumeroCartaMano1JugadaCompu = 5 And NumeroCartaMano2JugadaCompu = 6) Or (NumeroCartaMano1JugadaCompu = 6 And NumeroCartaMano2JugadaCompu = 5)) Then
                            SubMostrarCartaTantoCompu()
                        End If
                    Case Else
                        ' A single card is announced only when it is neither of the two cards
                        ' already played.
                        If (NumeroCartaMano1JugadaCompu <> CartasUsadasTanto And NumeroCartaMano2JugadaCompu <> CartasUsadasTanto) Then
                            SubMostrarCartaTantoCompu()
                        End If
                End Select
            End If

            ' Runs for every tanto the computer won, whether or not a card was revealed.
            SubDarPuntosCompuTanto()

        End If
    End Sub
    ''' <summary>
    ''' Lays out the computer's slots 4 to 6 in the top row and turns face up only the card or pair
    ''' named by CartasUsadasTanto. It then announces ValorTantoCompu and hides all three cards
    ''' again.
    ''' </summary>
    Private Sub SubMostrarCartaTantoCompu()
        Dim Plural As String

        SubOcultarCartas()
        SubPosicionCartasCompu()

        Select Case CartasUsadasTanto
            Case 1
                SubCartasUsadasTanto(4, 5)
            Case 2
                SubCartasUsadasTanto(4, 6)
            Case 3
                SubCartasUsadasTanto(5, 6)
            Case Else
                With TrucoTec
                    ' For a single slot, shows that card and hides the matching back image
                    ' CartaFondo4, 5 or 6.
                    .Carta(CartasRepartidas(CartasUsadasTanto)).Visible = True
                    Select Case CartasUsadasTanto
                        Case 4 : .CartaFondo4.Visible = False
                        Case 5 : .CartaFondo5.Visible = False
                        Case 6 : .CartaFondo6.Visible = False
                    End Select
                End With
        End Select
        TrucoTec.BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"

        ' Singular only for 0 and 1, so 1 gives " punto." and 33 gives " puntos.".
        If ValorTantoCompu = 0 Or ValorTantoCompu = 1 Then
            Plural = " punto."
        Else
            Plural = " puntos."
        End If

        VentanaBaja = True
        SubLlamarMensaje(Exclamacion & "Estas son mis cartas, tengo " & CStr(ValorTantoCompu) & Plural, "I")
        VentanaBaja = False

        SubOcultarCartasCompu()
    End Sub
    ''' <summary>
    ''' Shows the cards in the two given deal slots and hides the card-back image over each one. A
    ''' slot outside 4 to 6 leaves the backs untouched. The parameters are ByRef but never assigned.
    ''' </summary>
    Private Sub SubCartasUsadasTanto(ByRef Carta1 As Integer, ByRef Carta2 As Integer)
        With TrucoTec
            .Carta(CartasRepartidas(Carta1)).Visible = True
            .Carta(CartasRepartidas(Carta2)).Visible = True
            Select Case Carta1
                Case 4 : .CartaFondo4.Visible = False
                Case 5 : .CartaFondo5.Visible = False
                Case 6 : .CartaFondo6.Visible = False
            End Select
            Select Case Carta2
                Case 4 : .CartaFondo4.Visible = False
                Case 5 : .CartaFondo5.Visible = False
                Case 6 : .CartaFondo6.Visible = False
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Gives the computer the flor points at stake plus 5 as the penalty for a false or unproven
    ''' flor, then sets JugadorMintioFin so later calls add nothing. Flor gives 3+5, FlorAchico
    ''' gives 4+5 only if the active player sang it, and FlorJuego gives 6+5. Any other value, such
    ''' as FlorContra, gives the points the player still needs plus 5. Example: CantidadPuntos 30
    ''' with the player at 22 gives the computer 8+5=13.
    ''' </summary>
    Private Sub SubPerderPuntosMentiraFlor()
        If JugadorMintioFin = False Then
            With TrucoTec
                Select Case CantoFlor
                    Case "Flor" : .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 3 + 5)
                    Case "FlorAchico"
                        If QuienCantoFlor = JugadorActivo Then
                            .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 4 + 5)
                        Else
                            ' When the achico was not sung by the active player, this message is
                            ' the only effect; no points are added in this method.
                            SubLlamarMensaje(Exclamacion & "Has dicho ""Con flor me achico"", en este caso te has perjudicado." & vbNewLine _
                             & "Por lo tanto, la computadora gana los puntos de la flor, pero no tiene cinco puntos más.", "I")
                        End If
                    Case "FlorJuego" : .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 6 + 5)
                    Case Else : .TexComputadora.Text = Str(Val(.TexComputadora.Text) + CantidadPuntos - Val(.TexJugador.Text) + 5)
                End Select
            End With
        End If
        JugadorMintioFin = True
    End Sub
    ''' <summary>
    ''' Same penalty scheme for the tanto, keyed on the call chain in ComoSeCantoTanto. Each falta
    ''' variant gives what the player still needs plus 5, and the other chains give 5, 4, 3 or 2
    ''' plus 5. A chain not listed adds nothing, yet JugadorMintioFin is still set.
    ''' </summary>
    Private Sub SubPerderPuntosMentiraTanto()
        If JugadorMintioFin = False Then
            With TrucoTec
                Select Case ComoSeCantoTanto
                    Case "Falta Envido", "Envido Falta Envido", "Real Envido Falta Envido", "Envido Real Envido Falta Envido"
                        .TexComputadora.Text = Str(Val(.TexComputadora.Text) + CantidadPuntos - Val(.TexJugador.Text) + 5)
                    Case "Envido Real Envido" : .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 5 + 5)
                    Case "Envido Envido" : .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 4 + 5)
                    Case "Real Envido" : .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 3 + 5)
                    Case "Envido" : .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 2 + 5)
                End Select
            End With
        End If
        JugadorMintioFin = True
    End Sub
    ''' <summary>
    ''' Checks the stated tanto against the tanto value of the player's first played card alone.
    ''' Used when one card, or the higher of two off-suit cards, is all that counts.
    ''' </summary>
    Private Sub SubTantoPrimera()
        If ValorTantoJugadorDicho = ValoresCartasTanto(CartasRepartidas(NumeroCartaMano1JugadaJugador)) Then
            SubLlamarMensaje(Exclamacion & CmtTantoCorrecto, "I")
            SubDarPuntosJugadorTanto()
        Else
            ' The message appears only for the first penalty, and SubPerderPuntosMentiraTanto
            ' itself adds nothing once the flag is set.
            If JugadorMintioFin = False Then
                SubLlamarMensaje(Exclamacion & "Sabiendo tus cartas en mesa, no certificas el tanto." & vbNewLine & "Perdiste los puntos en cuestión, que son ganados por la PC y cinco puntos mas.", "I")
            End If
            SubPerderPuntosMentiraTanto()
        End If
    End Sub
    ''' <summary>
    ''' Only announces the loss; callers must call the matching penalty method afterwards for points
    ''' to change. TantoOFlor is appended directly after "certificar", so it carries its own leading
    ''' space.
    ''' </summary>
    Private Sub SubTantoNoMesa(ByRef TantoOFlor As String)
        If JugadorMintioFin = False Then
            SubLlamarMensaje(Exclamacion & "No tienes cartas en mesa, no puedes certificar" & TantoOFlor & vbNewLine _
             & "Perdiste los puntos en cuestión, que son ganados por la PC y cinco puntos mas.", "E")
        End If
    End Sub
    ''' <summary>
    ''' Penalizes a flor the player is bound to prove when the cards on the table cannot prove it.
    ''' That applies when the player won a FlorJuego/FlorContra, sang Flor, or anyone went
    ''' FlorAchico. NumeroCarta sits between "Con" and "en", so it needs spaces on both sides, as in
    ''' " dos cartas ".
    ''' </summary>
    Private Sub SubFlorMesa(ByRef NumeroCarta As String)
        If CantoFlor <> "Nada" And ((QuienGanoFlor = JugadorActivo And (CantoFlor = "FlorJuego" Or CantoFlor = "FlorContra")) _
         Or (QuienCantoFlor = JugadorActivo And CantoFlor = "Flor") Or CantoFlor = "FlorAchico") Then

            If JugadorMintioFin = False Then
                SubLlamarMensaje(Exclamacion & "Con" & NumeroCarta & "en mesa, no certificas que tienes flor." & vbNewLine _
                 & "Perdiste los puntos en cuestión, que son ganados por la PC y cinco puntos mas.", "E")
            End If
            SubPerderPuntosMentiraFlor()
        End If
    End Sub
    ''' <summary>
    ''' Keeps the dialog at least 368 wide and otherwise 140 wider than the message label, with both
    ''' buttons at fixed distances from the right edge. Example: a label 300 wide gives width 440,
    ''' BtnMostrarCarta at 189 and BtnMesa at 317.
    ''' </summary>
    Private Sub EqtMensaje_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EqtMensaje.SizeChanged
        If EqtMensaje.Width + 140 < 368 Then
            Me.Width = 368
        Else
            Me.Width = EqtMensaje.Width + 140
        End If

        Me.BtnMostrarCarta.Left = Me.Width - 251
        Me.BtnMesa.Left = Me.Width - 123
    End Sub
    ''' <summary>
    ''' Places slots 4, 5 and 6 side by side at top 65 (left 17, 191 and 367) without changing
    ''' visibility; SubMostrarCartasFlor uses the same layout and also makes them visible.
    ''' </summary>
    Private Sub SubPosicionCartasCompu()
        With TrucoTec
            .Carta(CartasRepartidas(4)).Left = 17
            .Carta(CartasRepartidas(4)).Top = 65

            .Carta(CartasRepartidas(5)).Left = 191
            .Carta(CartasRepartidas(5)).Top = 65

            .Carta(CartasRepartidas(6)).Left = 367
            .Carta(CartasRepartidas(6)).Top = 65
        End With
    End Sub
    ''' <summary>
    ''' Hides the computer's three cards; the back images CartaFondo4 to 6 hidden during a reveal
    ''' are not shown again here.
    ''' </summary>
    Private Sub SubOcultarCartasCompu()
        With TrucoTec
            .Carta(CartasRepartidas(4)).Visible = False
            .Carta(CartasRepartidas(5)).Visible = False
            .Carta(CartasRepartidas(6)).Visible = False
        End With
    End Sub
    Private Sub SubMostrarCartasFlor()
        With TrucoTec
            .Carta(CartasRepartidas(4)).Left = 17
            .Carta(CartasRepartidas(4)).Top = 65
            .Carta(CartasRepartidas(4)).Visible = True

            .Carta(CartasRepartidas(5)).Left = 191
            .Carta(CartasRepartidas(5)).Top = 65
            .Carta(CartasRepartidas(5)).Visible = True

            .Carta(CartasRepartidas(6)).Left = 367
            .Carta(CartasRepartidas(6)).Top = 65
            .Carta(CartasRepartidas(6)).Visible = True
        End With
    End Sub
    ''' <summary>
    ''' Shows all three computer cards with a flor message that states no point value, then hides
    ''' them again. SubVerifcarTantoCompu uses it for a sung Flor, a FlorAchico, and a
    ''' FlorJuego/FlorContra the computer did not win.
    ''' </summary>
    Private Sub SubMostrarCartaCompu()
        SubMostrarCartasFlor()
        TrucoTec.BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"

        VentanaBaja = True
        SubLlamarMensaje(Exclamacion & "Tengo flor, estas son mis cartas.", "I")
        VentanaBaja = False

        SubOcultarCartasCompu()
    End Sub
    ''' <summary>
    ''' Shared ending for a flor the player cannot back up: the status-bar hint, the message on the
    ''' first offence only, then the penalty.
    ''' </summary>
    Private Sub SubMensajeMentiraJugadorFlor()
        TrucoTec.BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"

        If JugadorMintioFin = False Then
            SubLlamarMensaje(Exclamacion & CmtMentiraFlor & vbNewLine & "Perdiste los puntos en cuestión, que son ganados por la PC y cinco puntos mas.", "E")
        End If

        SubPerderPuntosMentiraFlor()
    End Sub
    ''' <summary>
    ''' Adds the accepted tanto value to the player's score: 2, 3, 4 or 5 by call chain. For any
    ''' falta variant it adds the points the computer still needs, CantidadPuntos minus the
    ''' computer's score. Scores are read with Val and written back with Str, which puts a leading
    ''' space before non-negative numbers.
    ''' </summary>
    Private Sub SubDarPuntosJugadorTanto()
        With TrucoTec
            Select Case ComoSeCantoTanto
                Case "Falta Envido", "Envido Falta Envido", "Real Envido Falta Envido", "Envido Real Envido Falta Envido"
                    .TexJugador.Text = Str(Val(.TexJugador.Text) + CantidadPuntos - Val(.TexComputadora.Text))
                Case "Envido Real Envido" : .TexJugador.Text = Str(Val(.TexJugador.Text) + 5)
                Case "Envido Envido" : .TexJugador.Text = Str(Val(.TexJugador.Text) + 4)
                Case "Real Envido" : .TexJugador.Text = Str(Val(.TexJugador.Text) + 3)
                Case "Envido" : .TexJugador.Text = Str(Val(.TexJugador.Text) + 2)
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Mirror of SubDarPuntosJugadorTanto for the computer; a falta adds CantidadPuntos minus the
    ''' player's score, so 30 and 18 add 12.
    ''' </summary>
    Private Sub SubDarPuntosCompuTanto()
        With TrucoTec
            Select Case ComoSeCantoTanto
                Case "Falta Envido", "Envido Falta Envido", "Real Envido Falta Envido", "Envido Real Envido Falta Envido"
                    .TexComputadora.Text = Str(Val(.TexComputadora.Text) + CantidadPuntos - Val(.TexJugador.Text))
                Case "Envido Real Envido" : .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 5)
                Case "Envido Envido" : .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 4)
                Case "Real Envido" : .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 3)
                Case "Envido" : .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 2)
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Flor adds 3, FlorJuego adds 6, and FlorAchico adds 4 only when the active player sang it.
    ''' Any other value, such as FlorContra, adds the points the computer still needs.
    ''' </summary>
    Private Sub SubDarPuntosJugadorFlor()
        With TrucoTec
            Select Case CantoFlor
                Case "Flor" : .TexJugador.Text = Str(Val(.TexJugador.Text) + 3)
                Case "FlorAchico" : If QuienCantoFlor = JugadorActivo Then .TexJugador.Text = Str(Val(.TexJugador.Text) + 4)
                Case "FlorJuego" : .TexJugador.Text = Str(Val(.TexJugador.Text) + 6)
                Case Else : .TexJugador.Text = Str(Val(.TexJugador.Text) + CantidadPuntos - Val(.TexComputadora.Text))
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Computer's counterpart of SubDarPuntosJugadorFlor; FlorAchico scores only when the computer
    ''' sang it.
    ''' </summary>
    Private Sub SubDarPuntosCompuFlor()
        With TrucoTec
            Select Case CantoFlor
                Case "Flor" : .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 3)
                Case "FlorAchico" : If QuienCantoFlor = "Computadora" Then .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 4)
                Case "FlorJuego" : .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 6)
                Case Else : .TexComputadora.Text = Str(Val(.TexComputadora.Text) + CantidadPuntos - Val(.TexJugador.Text))
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Applies when the active player started the tanto and CantoTanto and CantoFlor hold one of
    ''' the listed states. It then adds the points of the unaccepted call chain to the player's
    ''' score. One call gives 1, two give 2, Real Envido Falta Envido gives 3 and the full
    ''' three-call chain gives 5.
    ''' </summary>
    Private Sub SubDarPuntosNoQueridosCompuTanto()
        If QuienCantoTanto = JugadorActivo And (CantoTanto = "Nada" Or CantoTanto = "EnviditoSeDioCuenta" _
         Or CantoTanto = "EnviditoQuerido" Or CantoTanto = "EnviditoNoQuerido" Or CantoTanto = "EnviditoQueridoEnvido" _
         Or CantoTanto = "EnviditoQueridoRealEnvido" Or CantoTanto = "EnviditoQueridoFaltaEnvido" _
         Or CantoTanto = "EnviditoQueridoFlor") And (CantoFlor = "Nada" Or CantoFlor = "Florcita" _
         Or CantoFlor = "FlorcitaSeDioCuenta") Then

            With TrucoTec
                Select Case ComoSeCantoTanto
                    Case "Envido", "Real Envido", "Falta Envido" : .TexJugador.Text = Str(Val(.TexJugador.Text) + 1)
                    Case "Envido Envido", "Envido Real Envido", "Envido Falta Envido" : .TexJugador.Text = Str(Val(.TexJugador.Text) + 2)
                    Case "Real Envido Falta Envido" : .TexJugador.Text = Str(Val(.TexJugador.Text) + 3)
                    Case "Envido Real Envido Falta Envido" : .TexJugador.Text = Str(Val(.TexJugador.Text) + 5)
                End Select
            End With
        End If
    End Sub
    ''' <summary>
    ''' Counterpart that uses the same states and point scale, adding to TexComputadora when
    ''' QuienCantoTanto is "Computadora".
    ''' </summary>
    Private Sub SubDarPuntosNoQueridosJugadorTanto()
        If QuienCantoTanto = "Computadora" And (CantoTanto = "Nada" Or CantoTanto = "EnviditoSeDioCuenta" _
         Or CantoTanto = "EnviditoQuerido" Or CantoTanto = "EnviditoNoQuerido" Or CantoTanto = "EnviditoQueridoEnvido" _
         Or CantoTanto = "EnviditoQueridoRealEnvido" Or CantoTanto = "EnviditoQueridoFaltaEnvido" _
         Or CantoTanto = "EnviditoQueridoFlor") And (CantoFlor = "Nada" Or CantoFlor = "Florcita" _
         Or CantoFlor = "FlorcitaSeDioCuenta") Then

            With TrucoTec
                Select Case ComoSeCantoTanto
                    Case "Falta Envido", "Real Envido", "Envido" : .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 1)
                    Case "Envido Envido", "Envido Real Envido", "Envido Falta Envido" : .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 2)
                    Case "Real Envido Falta Envido" : .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 3)
                    Case "Envido Real Envido Falta Envido" : .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 5)
                End Select
            End With
        End If
    End Sub
#End Region

#Region "Procedimietos"
    ''' <summary>
    ''' Sets the BtnMesa caption from BtnFinalizarJuego; FormClosed restores "Próxima ronda", so the
    ''' caption changes only while BtnFinalizarJuego is True.
    ''' </summary>
    Private Sub FinRonda_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        TrucoTec.Activate()
        If BtnFinalizarJuego = True Then
            BtnMesa.Text = "&Finalizar juego"
        Else
            BtnMesa.Text = "&Próxima ronda"
        End If
    End Sub
    Private Sub FinRonda_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        BtnMesa.Text = "&Próxima ronda"
    End Sub
    ''' <summary>
    ''' Full settlement with all of the player's cards known. The computer's side goes first. Then
    ''' the player's flor is judged if any flor was called, otherwise a tanto the player won.
    ''' Otherwise, if the third played card has value 40, TrucoTec.SubValorTantoMesa(True) runs.
    ''' Unaccepted-bet points follow for both sides before closing. BtnMesa_Click also calls this
    ''' handler directly.
    ''' </summary>
    Private Sub BtnMostrarCarta_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnMostrarCarta.Click
        Dim Plural As String
        Dim PluralDicho As String
        Me.Visible = False
        TrucoTec.Activate()

        SubVerifcarTantoCompu()

        If CantoFlor <> "Nada" Then

            If QuienGanoFlor = JugadorActivo And (CantoFlor = "FlorJuego" Or CantoFlor = "FlorContra") Then
                ' A stated flor value that differs from the real one loses unless the real value
                ' is 39, which goes to the suit-based message instead. Example: real 33 and stated
                ' 35 loses; real 33 and stated 33 scores.
                If ValorFlorJugador <> ValorFlorJugadorDicho And ValorFlorJugador <> 39 Then
                    TrucoTec.BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
                    If JugadorMintioFin = False Then
                        SubLlamarMensaje(Exclamacion & "Te equivocaste o mentiste, tienes " & CStr(ValorFlorJugador) & " puntos en la flor, en vez de " _
                         & CStr(ValorFlorJugadorDicho) & " puntos!!" & vbNewLine & "Perdiste los puntos en cuestión, que son ganados por la PC y cinco puntos mas.", "E")
                    End If

                    SubPerderPuntosMentiraFlor()
                ElseIf ValorFlorJugador = 39 Then
                    SubMensajeMentiraJugadorFlor()
                Else
                    SubLlamarMensaje(Exclamacion & CmtFlorCorrecta, "I")
                    SubDarPuntosJugadorFlor()
                End If
            ElseIf QuienCantoFlor = JugadorActivo And CantoFlor = "Flor" Then
                ' A sung Flor holds only if slots 1, 2 and 3 share the same PaloCartasTanto value;
                ' comparing 1 with 2 and 2 with 3 covers all three.
                If PaloCartasTanto(CartasRepartidas(1)) <> PaloCartasTanto(CartasRepartidas(2)) _
                 Or PaloCartasTanto(CartasRepartidas(2)) <> PaloCartasTanto(CartasRepartidas(3)) Then
                    SubMensajeMentiraJugadorFlor()
                Else
                    SubLlamarMensaje(Exclamacion & CmtFlorCorrecta, "I")
                    SubDarPuntosJugadorFlor()
                End If
            ElseIf CantoFlor = "FlorAchico" Then
                If PaloCartasTanto(CartasRepartidas(1)) <> PaloCartasTanto(CartasRepartidas(2)) _
                 Or PaloCartasTanto(CartasRepartidas(2)) <> PaloCartasTanto(CartasRepartidas(3)) Then
                    SubMensajeMentiraJugadorFlor()
                Else
                    SubLlamarMensaje(Exclamacion & CmtFlorCorrecta, "I")
                    SubDarPuntosJugadorFlor()
                End If
            ElseIf CantoFlor = "FlorJuego" Or CantoFlor = "FlorContra" Then
                ' The player did not win this flor bet, so only the suit check is reported; no
                ' points change in this method.
                If PaloCartasTanto(CartasRepartidas(1)) <> PaloCartasTanto(CartasRepartidas(2)) _
                 Or PaloCartasTanto(CartasRepartidas(2)) <> PaloCartasTanto(CartasRepartidas(3)) Then

                    TrucoTec.BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
                    If JugadorMintioFin = False Then
                        SubLlamarMensaje(Exclamacion & CmtMentiraFlor & vbNewLine & "Perdiste los puntos en cuestión, que son ganados por la PC y cinco puntos mas.", "E")
                    End If
                Else
                    SubLlamarMensaje(Exclamacion & CmtFlorCorrecta, "I")
                End If
            End If

        ElseIf CantoTanto <> "Nada" And QuienGanoTanto = JugadorActivo Then
            If ValorTantoJugadorDicho <> ValorTantoJugador Then
                TrucoTec.BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"

                ' The plural form is chosen separately for the real and the stated value, singular
                ' only for 0 and 1.
                If ValorTantoJugador = 0 Or ValorTantoJugador = 1 Then
                    Plural = " punto"
                Else
                    Plural = " puntos"
                End If

                If ValorTantoJugadorDicho = 0 Or ValorTantoJugadorDicho = 1 Then
                    PluralDicho = " punto!!"
                Else
                    PluralDicho = " puntos!!"
                End If

                If JugadorMintioFin = False Then
                    SubLlamarMensaje(Exclamacion & "Te equivocaste o mentiste, tienes " _
                    & CStr(ValorTantoJugador) & Plural & ", en vez de " & CStr(ValorTantoJugadorDicho) & PluralDicho & vbNewLine _
                     & "Perdiste los puntos en cuestión, que son ganados por la PC y cinco puntos mas.", "E")
                End If

                SubPerderPuntosMentiraTanto()
            Else
                SubLlamarMensaje(Exclamacion & CmtTantoCorrecto, "I")
                SubDarPuntosJugadorTanto()
            End If
        ElseIf ValorCartaMano3JugadaJugador = 40 Then
            ' Reached only when no flor was called and the player did not win a called tanto.
            TrucoTec.SubValorTantoMesa(True)
        End If

        ' Unaccepted-bet points are added whichever branch ran above.
        SubDarPuntosNoQueridosCompuTanto()
        SubDarPuntosNoQueridosJugadorTanto()

        Me.Close()
    End Sub
    ''' <summary>
    ''' Settles from the cards on the table. When the player's third played card has value 40, the
    ''' computer's side is checked first, then the player's claim is judged from two cards, one card
    ''' or none. Otherwise everything goes to BtnMostrarCarta_Click, which checks the computer and
    ''' closes the dialog itself.
    ''' </summary>
    Private Sub BtnMesa_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BtnMesa.Click

        Me.Visible = False
        TrucoTec.Activate()
        ' Checked here only in the table-only case, because the delegated path calls
        ' SubVerifcarTantoCompu itself and would reveal and score the computer twice.
        If ValorCartaMano3JugadaJugador = 40 Then
            SubVerifcarTantoCompu()
        End If

        If ValorCartaMano3JugadaJugador <> 40 Then
            BtnMostrarCarta_Click(Me.BtnMostrarCarta, New System.EventArgs())
        Else
            If ValorCartaMano2JugadaJugador <> 40 Then
                ' SubFlorMesa runs before the tanto check, so a flor the player must prove is
                ' penalized first.
                SubFlorMesa(" dos cartas ")
                If CantoTanto <> "Nada" And QuienGanoTanto = JugadorActivo Then
                    ' Two same-suit cards make 20 plus both card values; values 5 and 7 require a
                    ' stated 32.
                    If PaloCartasTanto(CartasRepartidas(NumeroCartaMano1JugadaJugador)) = PaloCartasTanto(CartasRepartidas(NumeroCartaMano2JugadaJugador)) Then

                        If ValorTantoJugadorDicho = 20 + ValoresCartasTanto(CartasRepartidas(NumeroCartaMano1JugadaJugador)) + ValoresCartasTanto(CartasRepartidas(NumeroCartaMano2JugadaJugador)) Then
                            SubLlamarMensaje(Exclamacion & CmtTantoCorrecto, "I")
                            SubDarPuntosJugadorTanto()
                        Else
                            If JugadorMintioFin = False Then
                                SubLlamarMensaje(Exclamacion & "Sabiendo tus cartas en mesa, no certificas el tanto." & vbNewLine & "Perdiste los puntos en cuestión, que son ganados por la PC y cinco puntos mas.", "I")
                            End If
                            SubPerderPuntosMentiraTanto()
                        End If

                    ElseIf ValoresCartasTanto(CartasRepartidas(NumeroCartaMano1JugadaJugador)) > ValoresCartasTanto(CartasRepartidas(NumeroCartaMano2JugadaJugador)) Then
                        ' Off-suit cards count only the higher value. Values 6 and 3 check 6
                        ' through SubTantoPrimera. On a tie, the second card is checked, which
                        ' gives the same number.
                        SubTantoPrimera()
                    Else
                        If ValorTantoJugadorDicho = ValoresCartasTanto(CartasRepartidas(NumeroCartaMano2JugadaJugador)) Then
                            SubLlamarMensaje(Exclamacion & CmtTantoCorrecto, "I")
                            SubDarPuntosJugadorTanto()
                        Else
                            If JugadorMintioFin = False Then
                                SubLlamarMensaje(Exclamacion & "Sabiendo tus cartas en mesa, no certificas el tanto." & vbNewLine & "Perdiste los puntos en cuestión, que son ganados por la PC y cinco puntos mas.", "I")
                            End If
                            SubPerderPuntosMentiraTanto()
                        End If
                    End If
                End If

            ElseIf ValorCartaMano1JugadaJugador <> 40 Then
                ' With one card on the table, a flor cannot be proven and the stated tanto must
                ' equal that card's value.
                SubFlorMesa(" una carta ")
                If CantoTanto <> "Nada" And QuienGanoTanto = JugadorActivo Then
                    SubTantoPrimera()
                End If

            ElseIf CantoFlor <> "Nada" And ((QuienGanoFlor = JugadorActivo And (CantoFlor = "FlorJuego" Or CantoFlor = "FlorContra")) _
             Or (QuienCantoFlor = JugadorActivo And CantoFlor = "Flor") Or CantoFlor = "FlorAchico") Then

                ' No cards on the table: a flor the player must prove is lost, and a tanto is
                ' considered only when no such flor applies.
                SubTantoNoMesa(" la flor.")
                SubPerderPuntosMentiraFlor()
            ElseIf CantoTanto <> "Nada" And QuienGanoTanto = JugadorActivo Then
                SubTantoNoMesa(" el tanto.")
                SubPerderPuntosMentiraTanto()
            End If
        End If

        ' Skipped on the delegated path because BtnMostrarCarta_Click already added these points.
        If ValorCartaMano3JugadaJugador = 40 Then
            SubDarPuntosNoQueridosCompuTanto()
            SubDarPuntosNoQueridosJugadorTanto()
        End If

        Me.Close()
    End Sub
#End Region

End Class
