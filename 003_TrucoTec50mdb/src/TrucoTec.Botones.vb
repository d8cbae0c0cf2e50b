' Handles the player's button clicks on the main game form: raising the truco to Vale 4, going to
' the deck, opening the player dialog, and opening, connecting or closing a network game through
' ConexionIP. Both game handlers split on Conexion. When it is true they send a text message to
' the remote side and update the status bar. Otherwise the computer decides locally, using the
' hand number, the values already played and its dealt cards at CartasRepartidas positions 4 to 6,
' looked up in ValoresCartas. The connection handlers share the one ConexionIP object and enable
' each button of a pair against the other, so that opening and closing alternate.
Partial Friend Class TrucoTec
    Inherits System.Windows.Forms.Form

#Region "Controles"

    ''' <summary>
    ''' WithEvents on these fields is what lets the Handles clauses of the connect, listen and close
    ''' handlers below bind their Click events; TexIPRemota and TexPuerto supply the host and port
    ''' text those handlers parse.
    ''' </summary>
    Public WithEvents BtnCerrarConexion As System.Windows.Forms.Button
    Public WithEvents BtnConectar As System.Windows.Forms.Button
    Public WithEvents TexIPRemota As System.Windows.Forms.TextBox
    Public WithEvents BtnAbrir As System.Windows.Forms.Button
    Public WithEvents BtnCerrarPuerto As System.Windows.Forms.Button
    Public WithEvents TexPuerto As System.Windows.Forms.TextBox
    Public WithEvents DisConexion As System.Windows.Forms.GroupBox

#End Region

#Region "Variables Declaradas Juego"

#End Region

#Region "Botones Truco PC"

    ''' <summary>
    ''' Player sings Vale 4. Locally the computer either accepts through SubCantoQuieroTruco(Vale4,
    ''' ...) or hands off to SubVerificarTodoTrucoPorPuntos; a card qualifies when its value is at
    ''' or below a ceiling taken from the player's card or from CartaBaja1/CartaBaja2, which are
    ''' chosen per JugadorActivoPC.
    ''' </summary>
    Private Sub BtnVale4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnVale4.Click

        ' NumeroCarta1/NumeroCarta2 hold CartasRepartidas indexes of the computer's unplayed
        ' cards; Decision starts as the Boolean default False.
        Dim CartaBaja1, CartaBaja2, NumeroCarta1, NumeroCarta2 As Integer
        Dim Decision As Boolean

        ' In remote play the other side must answer, so dragging, the cursor and the cards are
        ' locked while the status asks the player to wait for EqtPC's reply.
        If Conexion = True Then
            SubEnviarRemoto("CantoVale4AlRemoto")
            BarraEstado.Items(0).Text = "Debes esperar la contestación de " & Trim(EqtPC.Text) & ".."
            DesactivarArrastrarCarta = True
            SubHabilitarMouseCarta(Cursors.Default)
            SubDesactivarCarta()
        Else
            ' This status text is overwritten by the closing message at the end of this branch
            ' unless an early return skips it.
            BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
            ' For "Los Dinosaurios" the computer does not weigh its cards at all and goes straight
            ' to SubVerificarTodoTrucoPorPuntos.
            If JugadorActivoPC = "Los Dinosaurios" Then
                SubVerificarTodoTrucoPorPuntos()
            Else
                If NumeroMano = 1 Then
                    If ValorCartaMano1JugadaJugador <> 40 Then
                        Select Case JugadorActivoPC
                            Case "Los Dinosaurios"
                                CartaBaja1 = 3
                            Case "El Abuelo", "El Bulldog"
                                CartaBaja1 = 4
                        End Select
                        ' And binds tighter than Or, so this is three alternatives, each "one card
                        ' at or below the player's value And either other card at or below
                        ' CartaBaja1". Example for "El Abuelo" (CartaBaja1 = 4): player value 6,
                        ' computer values 5, 9, 3; card 4 (5 <= 6) with card 6 (3 <= 4) accepts.
                        If ValoresCartas(CartasRepartidas(4)) <= ValorCartaMano1JugadaJugador And (ValoresCartas(CartasRepartidas(5)) <= CartaBaja1 Or ValoresCartas(CartasRepartidas(6)) <= CartaBaja1) Or ValoresCartas(CartasRepartidas(5)) <= ValorCartaMano1JugadaJugador And (ValoresCartas(CartasRepartidas(4)) <= CartaBaja1 Or ValoresCartas(CartasRepartidas(6)) <= CartaBaja1) Or ValoresCartas(CartasRepartidas(6)) <= ValorCartaMano1JugadaJugador And (ValoresCartas(CartasRepartidas(4)) <= CartaBaja1 Or ValoresCartas(CartasRepartidas(5)) <= CartaBaja1) Then
                            SubCantoQuieroTruco(Vale4, False)
                        Else
                            SubVerificarTodoTrucoPorPuntos()
                        End If
                    Else
                        ' With the player's first-hand value at 40, two different computer cards
                        ' must clear two ceilings instead of being compared with a played card.
                        Select Case JugadorActivoPC
                            Case "Los Dinosaurios"
                                CartaBaja1 = 2
                                CartaBaja2 = 3
                            Case "El Abuelo", "El Bulldog"
                                CartaBaja1 = 2
                                CartaBaja2 = 4
                        End Select
                        ' The six terms cover every ordered pair of positions 4 to 6. Example for
                        ' "El Bulldog" (2 and 4): values 2, 7, 4; card 4 <= 2 and card 6 <= 4
                        ' accepts.
                        If ValoresCartas(CartasRepartidas(4)) <= CartaBaja1 And ValoresCartas(CartasRepartidas(5)) <= CartaBaja2 Or ValoresCartas(CartasRepartidas(4)) <= CartaBaja1 And ValoresCartas(CartasRepartidas(6)) <= CartaBaja2 Or ValoresCartas(CartasRepartidas(5)) <= CartaBaja1 And ValoresCartas(CartasRepartidas(6)) <= CartaBaja2 Or ValoresCartas(CartasRepartidas(5)) <= CartaBaja1 And ValoresCartas(CartasRepartidas(4)) <= CartaBaja2 Or ValoresCartas(CartasRepartidas(6)) <= CartaBaja1 And ValoresCartas(CartasRepartidas(4)) <= CartaBaja2 Or ValoresCartas(CartasRepartidas(6)) <= CartaBaja1 And ValoresCartas(CartasRepartidas(5)) <= CartaBaja2 Then
                            SubCantoQuieroTruco(Vale4, False)
                        Else
                            SubVerificarTodoTrucoPorPuntos()
                        End If
                    End If
                Else
                    If NumeroMano = 2 Then
                        ' Picks the two positions not played in hand 1; any value other than 4 or
                        ' 5 leaves the pair 4 and 5.
                        If NumeroCartaMano1JugadaCompu = 4 Then
                            NumeroCarta1 = 5
                            NumeroCarta2 = 6
                        ElseIf NumeroCartaMano1JugadaCompu = 5 Then
                            NumeroCarta1 = 4
                            NumeroCarta2 = 6
                        Else
                            NumeroCarta1 = 4
                            NumeroCarta2 = 5
                        End If
                        ' Hand 1 tied and the player's second-hand value not 40: accept if that
                        ' value is at least either unplayed card's value, e.g. player 5 against
                        ' remaining 5 and 8 accepts because 5 >= 5.
                        If ValorCartaMano2JugadaJugador <> 40 And TexMano1.Text = Iguales Then
                            If ValorCartaMano2JugadaJugador >= ValoresCartas(CartasRepartidas(NumeroCarta1)) Or ValorCartaMano2JugadaJugador >= ValoresCartas(CartasRepartidas(NumeroCarta2)) Then
                                SubCantoQuieroTruco(Vale4, False)
                            Else
                                SubVerificarTodoTrucoPorPuntos()
                            End If
                        Else
                            ' NumeroCarta1 is tested for 7 after these two calls; on 7 the handler
                            ' returns without deciding and without the closing status text.
                            SubCartasPorTanto(0)
                            SubCartasPorTantoDecision(NumeroCarta1, NumeroCarta2)
                            If NumeroCarta1 = 7 Then Exit Sub
                            ' Covers a hand-1 win for the computer, or a tie while its own
                            ' second-hand value is 40.
                            If TexMano1.Text = "Computadora" Or (TexMano1.Text = Iguales And ValorCartaMano2JugadaCompu = 40) Then
                                Select Case JugadorActivoPC
                                    Case "Los Dinosaurios"
                                        CartaBaja1 = 2
                                        CartaBaja2 = 4
                                    Case "El Abuelo", "El Bulldog"
                                        CartaBaja1 = 3
                                        CartaBaja2 = 6
                                End Select
                                ' Accepts outright if either card is at or below CartaBaja1;
                                ' otherwise, only when Rnd() < 0.5, if either is at or below
                                ' CartaBaja2. VB's And/Or evaluate every operand, so Rnd() is
                                ' drawn on each pass. Example for "El Abuelo" (3 and 6): values 5
                                ' and 9 fail 3 but 5 <= 6, so acceptance rests on the draw.
                                If ValoresCartas(CartasRepartidas(NumeroCarta1)) <= CartaBaja1 Or ValoresCartas(CartasRepartidas(NumeroCarta2)) <= CartaBaja1 Or Rnd() < 0.5 And (ValoresCartas(CartasRepartidas(NumeroCarta1)) <= CartaBaja2 Or ValoresCartas(CartasRepartidas(NumeroCarta2)) <= CartaBaja2) Then
                                    ' An acceptance reached only through the random branch passes
                                    ' Decision as False.
                                    If Not (ValoresCartas(CartasRepartidas(NumeroCarta1)) <= CartaBaja1 Or ValoresCartas(CartasRepartidas(NumeroCarta2)) <= CartaBaja1) Then
                                        Decision = False
                                    End If
                                    SubCantoQuieroTruco(Vale4, Decision)
                                Else
                                    SubVerificarTodoTrucoPorPuntos()
                                End If
                            Else
                                If TexMano1.Text = Iguales And ValorCartaMano2JugadaCompu <> 40 Then
                                    ' A computer second-hand value of 13 goes to SubNoCantoCuatro
                                    ' instead of any acceptance test.
                                    If ValorCartaMano2JugadaCompu = 13 Then
                                        SubNoCantoCuatro()
                                    Else
                                        Select Case JugadorActivoPC
                                            Case "Los Dinosaurios"
                                                CartaBaja1 = 3
                                                CartaBaja2 = 6
                                            Case "El Abuelo", "El Bulldog"
                                                CartaBaja1 = 3
                                                CartaBaja2 = 9
                                        End Select
                                        ' Same pattern as the hand-1-win case but with a 0.3
                                        ' chance and wider ceilings, e.g. 3 and 9 for "El Abuelo"
                                        ' or "El Bulldog".
                                        If ValoresCartas(CartasRepartidas(NumeroCarta1)) <= CartaBaja1 Or ValoresCartas(CartasRepartidas(NumeroCarta2)) <= CartaBaja1 Or Rnd() < 0.3 And (ValoresCartas(CartasRepartidas(NumeroCarta1)) <= CartaBaja2 Or ValoresCartas(CartasRepartidas(NumeroCarta2)) <= CartaBaja2) Then
                                            If Not (ValoresCartas(CartasRepartidas(NumeroCarta1)) <= CartaBaja1 Or ValoresCartas(CartasRepartidas(NumeroCarta2)) <= CartaBaja1) Then
                                                Decision = False
                                            End If
                                            SubCantoQuieroTruco(Vale4, Decision)
                                        Else
                                            SubVerificarTodoTrucoPorPuntos()
                                        End If
                                    End If
                                Else
                                    ' Reached when TexMano1 is neither "Computadora" nor Iguales:
                                    ' both unplayed cards must clear the ceilings, one at or below
                                    ' CartaBaja1 and the other at or below CartaBaja2, with no
                                    ' random path.
                                    Select Case JugadorActivoPC
                                        Case "Los Dinosaurios"
                                            CartaBaja1 = 2
                                            CartaBaja2 = 4
                                        Case "El Abuelo", "El Bulldog"
                                            CartaBaja1 = 3
                                            CartaBaja2 = 4
                                    End Select
                                    If ValoresCartas(CartasRepartidas(NumeroCarta1)) <= CartaBaja1 And ValoresCartas(CartasRepartidas(NumeroCarta2)) <= CartaBaja2 Or ValoresCartas(CartasRepartidas(NumeroCarta2)) <= CartaBaja1 And ValoresCartas(CartasRepartidas(NumeroCarta1)) <= CartaBaja2 Then
                                        SubCantoQuieroTruco(Vale4, False)
                                    Else
                                        SubVerificarTodoTrucoPorPuntos()
                                    End If
                                End If
                            End If
                        End If
                    Else
                        ' Hand 3: the computer's last card is the position among 4 to 6 not used
                        ' in hands 1 and 2; a played pair matching none of these leaves
                        ' NumeroCarta1 at 0.
                        If NumeroCartaMano1JugadaCompu = 4 And NumeroCartaMano2JugadaCompu = 5 Or NumeroCartaMano1JugadaCompu = 5 And NumeroCartaMano2JugadaCompu = 4 Then
                            NumeroCarta1 = 6
                        ElseIf NumeroCartaMano1JugadaCompu = 4 And NumeroCartaMano2JugadaCompu = 6 Or NumeroCartaMano1JugadaCompu = 6 And NumeroCartaMano2JugadaCompu = 4 Then
                            NumeroCarta1 = 5
                        ElseIf NumeroCartaMano1JugadaCompu = 5 And NumeroCartaMano2JugadaCompu = 6 Or NumeroCartaMano1JugadaCompu = 6 And NumeroCartaMano2JugadaCompu = 5 Then
                            NumeroCarta1 = 4
                        End If
                        ' When the computer's third-hand value is 13, SubNoCantoCuatro runs.
                        If 13 = ValorCartaMano3JugadaCompu And ValorCartaMano3JugadaCompu <> 40 Then
                            SubNoCantoCuatro()
                        ElseIf ValorCartaMano3JugadaJugador <> 40 Then
                            ' And binds first, so a tie counts only when TexMano1 is
                            ' "Computadora"; example: player 6 against the computer's last card 6
                            ' after a computer hand-1 win accepts.
                            If ValorCartaMano3JugadaJugador > ValoresCartas(CartasRepartidas(NumeroCarta1)) Or ValorCartaMano3JugadaJugador = ValoresCartas(CartasRepartidas(NumeroCarta1)) And TexMano1.Text = "Computadora" Then
                                SubCantoQuieroTruco(Vale4, False)
                            Else
                                SubVerificarTodoTrucoPorPuntos()
                            End If
                        Else
                            ' Here SubCartasPorTanto receives the last card instead of 0; the same
                            ' test for 7 ends the handler early.
                            SubCartasPorTanto(NumeroCarta1)
                            SubCartasPorTantoDecision(NumeroCarta1, 0)
                            If NumeroCarta1 = 7 Then Exit Sub
                            ' When FnTerceraJugadorMejor returns True for the computer's last card
                            ' value, it declines to accept and defers.
                            If FnTerceraJugadorMejor(ValoresCartas(CartasRepartidas(NumeroCarta1))) = True Then
                                SubVerificarTodoTrucoPorPuntos()
                            Else
                                If ValorCartaMano3JugadaCompu <> 40 Then
                                    Select Case JugadorActivoPC
                                        Case "Los Dinosaurios"
                                            CartaBaja1 = 3
                                            CartaBaja2 = 6
                                        Case "El Abuelo", "El Bulldog"
                                            CartaBaja1 = 4
                                            CartaBaja2 = 7
                                    End Select
                                    ' Example for "El Bulldog" (4 and 7): value 3 accepts
                                    ' outright, value 6 accepts only when Rnd() < 0.5, value 8
                                    ' defers.
                                    If ValoresCartas(CartasRepartidas(NumeroCarta1)) <= CartaBaja1 Or Rnd() < 0.5 And ValoresCartas(CartasRepartidas(NumeroCarta1)) <= CartaBaja2 Then
                                        ' Only the random path reaches this, setting Decision to
                                        ' False.
                                        If ValoresCartas(CartasRepartidas(NumeroCarta1)) > CartaBaja1 Then
                                            Decision = False
                                        End If
                                        SubCantoQuieroTruco(Vale4, Decision)
                                    Else
                                        SubVerificarTodoTrucoPorPuntos()
                                    End If
                                Else
                                    Select Case JugadorActivoPC
                                        Case "Los Dinosaurios"
                                            CartaBaja1 = 3
                                            CartaBaja2 = 4
                                        Case "El Abuelo", "El Bulldog"
                                            CartaBaja1 = 3
                                            CartaBaja2 = 5
                                    End Select
                                    ' With the computer's third-hand value at 40 the ceilings
                                    ' narrow to 3 and 4 or 5; the random path still accepts, but
                                    ' always passes False.
                                    If ValoresCartas(CartasRepartidas(NumeroCarta1)) <= CartaBaja1 Or Rnd() < 0.5 And ValoresCartas(CartasRepartidas(NumeroCarta1)) <= CartaBaja2 Then
                                        SubCantoQuieroTruco(Vale4, False)
                                    Else
                                        SubVerificarTodoTrucoPorPuntos()
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            ' Every local branch that does not return early ends by asking the player to sing or
            ' play a card.
            BarraEstado.Items(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
        End If

    End Sub

    ''' <summary>
    ''' Player goes to the deck. Remotely the opponent is told and a modal round-end dialog is
    ''' shown; locally the fold is scored like a refused truco.
    ''' </summary>
    Private Sub BtnMazo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnMazo.Click

        ' Truco starts at 0, is passed to SubPuntosTrucoMazoRemoto, and is then added to the
        ' computer's score.
        Dim Truco As Integer

        If Conexion = True Then
            SubEnviarRemoto("JugadorSeFueAlMazo")
            SubPuntosTrucoMazoRemoto(Truco)
            SubMensajeSonoro("Error")
            BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
            ' ShowDialog is modal, so disabling cards, scoring and the next round run only after
            ' the dialog is closed.
            With FrmFinRondaRemoto
                .EqtMensaje.Text = "Te fuiste al mazo!! Hiciste bien!? Se lo comunico a " & Trim(EqtPC.Text) & ".." & vbNewLine & " Presiona el botón deseado, que terminó la ronda.."
                .ShowDialog()
            End With
            SubDesactivarCarta()
            SubDesactivarBtnTanto()
            ' Val reads the number out of the text and Str writes it back with a leading space for
            ' non-negative numbers, e.g. " 10" plus 2 gives " 12"; every score update here uses
            ' this pattern.
            TexComputadora.Text = Str(Val(TexComputadora.Text) + Truco)
            If FinJuego = False Then SubProximaRondaRemoto()
        Else
            SubTrucoNoQueridoJugador()
            If FinJuego = False Then
                ' If either first-hand value is not 40 or a tanto or flor was sung,
                ' SubPuntosTrucoCompu scores it; otherwise points follow CantoTruco: 2 for "Nada"
                ' or "Truco", 3 for "Re-Truco", 4 for Vale4, and none for any other value.
                If ValorCartaMano1JugadaJugador <> 40 Or ValorCartaMano1JugadaCompu <> 40 Or QuienCantoTanto <> "Nada" Or QuienCantoFlor <> "Nada" Then
                    SubPuntosTrucoCompu()
                ElseIf CantoTruco = "Nada" Or CantoTruco = "Truco" Then
                    TexComputadora.Text = Str(Val(TexComputadora.Text) + 2)
                ElseIf CantoTruco = "Re-Truco" Then
                    TexComputadora.Text = Str(Val(TexComputadora.Text) + 3)
                ElseIf CantoTruco = Vale4 Then
                    TexComputadora.Text = Str(Val(TexComputadora.Text) + 4)
                End If
                ' IngresoInicialTruco chooses which cancel flag is raised and is cleared as it is
                ' consumed, so the next fold raises CancelarTruco.
                If IngresoInicialTruco = True Then
                    CancelarTruco2 = True
                    IngresoInicialTruco = False
                Else
                    CancelarTruco = True
                End If
                SubProximaRonda()
            End If
            ' Activate brings this form back to the front, even after the game has ended.
            Activate()
        End If

    End Sub

#End Region

#Region "Botones Opciones de Menú"

    Private Sub BtnJugador_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnJugador.Click
        FrmJugador.ShowDialog()
    End Sub

#End Region

#Region "Botones Opciones Conexión Remota"

    ''' <summary>
    ''' Hides the connection panel and restores the table; EstadoExperto true shows the four game
    ''' buttons and hides WebPublicidad, false does the reverse. The CType to Control reaches
    ''' Visible on WebPublicidad.
    ''' </summary>
    Private Sub BtnCerrar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCerrar.Click
        DisConexion.Visible = False

        If EstadoExperto = True Then
            CType(WebPublicidad, Control).Visible = False
            BtnNuevoJuego.Visible = True
            BtnFinJuego.Visible = True
            BtnVozPC.Visible = True
            BtnSonidoCarta.Visible = True
        Else
            CType(WebPublicidad, Control).Visible = True
            BtnNuevoJuego.Visible = False
            BtnFinJuego.Visible = False
            BtnVozPC.Visible = False
            BtnSonidoCarta.Visible = False
        End If

        BtnCarta(1).Visible = True
        BtnCarta(2).Visible = True
        BtnCarta(3).Visible = True
        ' Menus are addressed by position, so reordering the main menu changes which item this
        ' re-enables.
        MainMenu1.MenuItems.Item(2).MenuItems.Item(5).Enabled = True
        SubMensajeInicial()

    End Sub

    ''' <summary>
    ''' Client side: points ConexionIP at the typed host and port and starts the connect.
    ''' </summary>
    Private Sub BtnConectar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnConectar.Click

        Try
            With ConexionIP
                ' Closing first lets the same ConexionIP be reconfigured after an earlier listen
                ' or connect.
                .Close()
                .RemoteHost = TexIPRemota.Text
                ' CShort accepts only -32768 to 32767; text like "40000" or "abc" throws and lands
                ' in the Catch.
                .RemotePort = CShort(TexPuerto.Text)
                .Connect()
            End With

            ' Conexion is not set here; the status only says a connection is being made.
            EqtEstadoConexion.Text = "Estado: Conectando.."
            BtnConectar.Enabled = False
            BtnCerrarConexion.Enabled = True
            TexIPRemota.ReadOnly = True
            SubHabilitacionOpnConexion(False)
        Catch ex As Exception
            ' On failure the socket is closed and the buttons are left as they were, so the player
            ' can retry.
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ConexionIP.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Client-side disconnect: tells the peer when connected, then resets buttons, menus, labels
    ''' and the title bar.
    ''' </summary>
    Private Sub BtnCerrarConexion_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCerrarConexion.Click

        Try
            If Conexion = True Then
                ' "CierreConexion" is sent only while Conexion is true, and DoEvents lets pending
                ' messages be processed before Close.
                ConexionIP.SendData("CierreConexion")
                Application.DoEvents()
            End If

            ConexionIP.Close()
            BtnCerrarConexion.Enabled = False
            BtnConectar.Enabled = True
            TexIPRemota.ReadOnly = False
            MainMenu1.MenuItems(0).MenuItems.Item(2).Enabled = True

            ' New game is re-enabled only when EvaluacionActivo or EstadoExperto is true.
            If EvaluacionActivo = True Or EstadoExperto = True Then
                MenuNuevoJuego.Enabled = True
                BtnNuevoJuego.Enabled = True
            End If

            EqtEstadoConexion.Text = "Estado: Sin conexión"
            Conexion = False
            TexCanto.Enabled = True
            SubMensajeInicial()
            SubHabilitacionChat(False)
            SubHabilitacionOpnConexion(True)
            ImagenTrucoTec.Visible = False
            EqtPC.Text = ""
            EqtMesaCompu1.Text = ""
            EqtMesaCompu2.Text = ""
            EqtMesaCompu3.Text = ""

            ' Chr(34) wraps both names in double quotes; EvaluacionActivo picks which suffix the
            ' title gets.
            If EvaluacionActivo = True Then
                Text = "TelteRix® TrucoTec® 2011 - " & Chr(34) & JugadorActivoPC & Chr(34) & " jugando con " & Chr(34) & JugadorActivo & Chr(34) & " - Estado de software : con publicidad"
            Else
                Text = "TelteRix® TrucoTec® 2011 - " & Chr(34) & JugadorActivoPC & Chr(34) & " jugando con " & Chr(34) & JugadorActivo & Chr(34) & " - Estado de software : sin publicidad"
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Server side: listens on the typed port, with the same Short range for CShort as when
    ''' connecting.
    ''' </summary>
    Private Sub BtnAbrir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnAbrir.Click

        Try
            With ConexionIP
                .Close()
                .LocalPort = CShort(TexPuerto.Text)
                .Listen()
            End With

            EqtEstadoConexion.Text = "Estado: Puerto abierto.."
            BtnAbrir.Enabled = False
            BtnCerrarPuerto.Enabled = True
            SubHabilitacionOpnConexion(False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ConexionIP.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors the client disconnect for the listening side, but leaves TexIPRemota as it is, skips
    ''' SubMensajeInicial and builds the title from EstadoSoftware.
    ''' </summary>
    Private Sub BtnCerrarPuerto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCerrarPuerto.Click

        Try
            If Conexion = True Then
                ConexionIP.SendData("CierreConexion")
                Application.DoEvents()
            End If

            ConexionIP.Close()
            BtnAbrir.Enabled = True
            BtnCerrarPuerto.Enabled = False
            Conexion = False
            TexCanto.Enabled = True
            MainMenu1.MenuItems(0).MenuItems.Item(2).Enabled = True

            If EvaluacionActivo = True Or EstadoExperto = True Then
                MenuNuevoJuego.Enabled = True
                BtnNuevoJuego.Enabled = True
            End If

            EqtEstadoConexion.Text = "Estado: Sin conexión"
            SubHabilitacionChat(False)
            SubHabilitacionOpnConexion(True)
            ImagenTrucoTec.Visible = False
            EqtPC.Text = ""
            EqtMesaCompu1.Text = ""
            EqtMesaCompu2.Text = ""
            EqtMesaCompu3.Text = ""
            Text = "TelteRix® TrucoTec® 2011 - " & Chr(34) & JugadorActivoPC & Chr(34) & " jugando con " & Chr(34) & JugadorActivo & Chr(34) & " - Estado de software : " & Chr(34) & EstadoSoftware & Chr(34)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

End Class
