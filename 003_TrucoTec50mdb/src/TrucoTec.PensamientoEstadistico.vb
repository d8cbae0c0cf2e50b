' Uses the player's recorded history and the points at stake to decide how the computer answers
' the player's tanto and truco calls. SubPensamientoEstadistico reads TTbl, fills the Estadistica
' form with experience, win, lie and average-tanto figures, and shows that form modally. It then
' accepts, raises, or hands over to SubVerificarTantoPorPuntosEstadistica, depending on how often
' ValorTantoCompu beats the recorded tanto. SubVerificarTodoTrucoPorPuntos adds the points the
' player would already earn from flor or tanto this round, and accepts truco only when refusing
' would hand over the game. Otherwise it ends the round. SubCartasPorTanto resets
' ValorTrucoPosible to 14, then feeds the player's declared tanto and played cards into the
' card-deduction routines.
Partial Friend Class TrucoTec
    Inherits System.Windows.Forms.Form

#Region "variables y constantes"
    'valor de constante de truco
#End Region

    ''' <summary>
    ''' Expects TTbl to hold at least one row: row 0 is read at once, and every percentage divides
    ''' by Rows.Count.
    ''' </summary>
    Private Sub SubPensamientoEstadistico()
        Dim TanteDeJugador As Integer
        Dim NumeroFila As Long
        Dim MostrarFilaJugador, MostrarFilaPromedioTanto, MostrarFilaCantoPuntos As DataRow
        Dim RelacionCartaComputadora As Single

        Dim FrmPensj As Estadistica = FrmEstadistica
        ' Row 0's Tipo is treated as the call being answered, and the same row is read again for
        ' the final decision. Here the code is trimmed before it is mapped to ComoSeCantoTanto.
        MostrarFilaJugador = TTbl.Rows(0)
        Select Case MostrarFilaJugador.Item("Tipo").ToString().Trim
            Case "FE"
                ComoSeCantoTanto = "Falta Envido"
                FrmPensj.TexTanto.Text = "Falta Envido"
            Case "RE"
                ComoSeCantoTanto = "Real Envido"
                FrmPensj.TexTanto.Text = "Real Envido"
            Case "E"
                ComoSeCantoTanto = "Envido"
                FrmPensj.TexTanto.Text = "Envido"
        End Select

        '''''''''
        'grado de experiencia
        ''''''''
        FrmPensj.TexJugado.Text = Str(TTbl.Rows.Count)
        ' The first matching Case wins, so the boundary counts go to the lower bracket: 50 is a
        ' beginner, 100 is a regular player and 200 is a frequent player.
        Select Case TTbl.Rows.Count
            Case Is <= 50
                FrmPensj.TexComentarioJugado.Text = "Principiante de TrucoTec® 2011"
            Case 50 To 100
                FrmPensj.TexComentarioJugado.Text = "Jugador de TrucoTec® 2011"
            Case 100 To 200
                FrmPensj.TexComentarioJugado.Text = "Jugador frecuente de TrucoTec® 2011"
            Case Is >= 200
                FrmPensj.TexComentarioJugado.Text = "Fanático de TrucoTec® 2011"
        End Select

        '''''''''''''
        'grado de ganador
        '''''''''''''
        While NumeroFila <= TTbl.Rows.Count - 1
            ' Counts the rows whose GanoJugador text converts to True.
            MostrarFilaPromedioTanto = TTbl.Rows(NumeroFila)
            If CBool(MostrarFilaPromedioTanto("GanoJugador").ToString()) Then
                TanteDeJugador = TanteDeJugador + 1
            End If
            NumeroFila = NumeroFila + 1
        End While
        ' Gives a percentage truncated to two decimals. For example, 7 wins in 20 rows gives 0.35
        ' × 10000 = 3500, then Int(3500) / 100 = 35.
        FrmPensj.TexGanado.Text = Str(Int(TanteDeJugador / TTbl.Rows.Count * 10000) / 100)
        ' The brackets share their ends, so the earlier Case takes an exact 5, 25, 50 or 75.
        Select Case Int(TanteDeJugador / TTbl.Rows.Count * 10000) / 100
            Case Is <= 5
                FrmPensj.TexComentarioGanado.Text = "un simple chip piensa mas......"
            Case 5 To 25
                FrmPensj.TexComentarioGanado.Text = "un pobre desempeño......"
            Case 25 To 50
                FrmPensj.TexComentarioGanado.Text = "estás en la lucha......"
            Case 50 To 75
                FrmPensj.TexComentarioGanado.Text = "sos un jugador destacado"
            Case 75 To 100
                FrmPensj.TexComentarioGanado.Text = "estás para campeonatos!!"

        End Select

        '''''''''''''''
        'grado de mentiroso
        ''''''''''''
        TanteDeJugador = 0
        ' The counter and the row index are reset because both are reused for each statistic.
        NumeroFila = 0
        While NumeroFila <= TTbl.Rows.Count - 1
            MostrarFilaJugador = TTbl.Rows(NumeroFila)
            If CBool(MostrarFilaJugador("MintioJugador").ToString()) Then
                TanteDeJugador = TanteDeJugador + 1
            End If
            NumeroFila = NumeroFila + 1
        End While
        ' Uses the same truncated-percentage formula as the win rate, here applied to rows flagged
        ' MintioJugador.
        FrmPensj.TexMentira.Text = Str(Int(TanteDeJugador / TTbl.Rows.Count * 10000) / 100)
        Select Case Int(TanteDeJugador / TTbl.Rows.Count * 10000) / 100
            Case Is <= 5
                FrmPensj.TexComentarioMentira.Text = "sos un ejemplo"
            Case 5 To 25
                FrmPensj.TexComentarioMentira.Text = "....una mentirita de vez en cuando...."
            Case 25 To 50
                FrmPensj.TexComentarioMentira.Text = "sos un mentiroso!!"
            Case 50 To 75
                FrmPensj.TexComentarioMentira.Text = "una larga terapia te hará bien...."
            Case 75 To 100
                FrmPensj.TexComentarioMentira.Text = "estás para el neuropsiquiátrico...."
        End Select

        '''''''''
        'promedio de lo que tiene en la mano
        '''''''''
        TanteDeJugador = 0
        NumeroFila = 0
        While NumeroFila <= TTbl.Rows.Count - 1
            MostrarFilaCantoPuntos = TTbl.Rows(NumeroFila)
            ' Adds up the tanto value recorded for each row. Every Numero must be numeric text, or
            ' CInt throws.
            TanteDeJugador = TanteDeJugador + CInt(MostrarFilaCantoPuntos("Numero").ToString())
            NumeroFila = NumeroFila + 1
        End While
        ' Stores the average in the shared PromedioTantoJugador, truncated to two decimals. For
        ' example, three rows totalling 80 give 26.666…, which becomes 2666 and then 26.66.
        PromedioTantoJugador = Int(TanteDeJugador / CShort(TTbl.Rows.Count) * 100) / 100
        FrmPensj.TexPromedio.Text = Str(PromedioTantoJugador)
        '
        Select Case PromedioTantoJugador
            ' An average above 33 matches no Case and leaves TexComentarioPromedio unchanged.
            Case Is <= 20
                FrmPensj.TexComentarioPromedio.Text = "te lanzas a la pileta!!"
            Case 20 To 25
                FrmPensj.TexComentarioPromedio.Text = "sos un arriesgado"
            Case 25 To 28
                FrmPensj.TexComentarioPromedio.Text = "un jugador prudente"
            Case 28 To 33
                FrmPensj.TexComentarioPromedio.Text = "sin cartas no sabes jugar .."
        End Select

        TanteDeJugador = 0
        NumeroFila = 0
        While NumeroFila <= TTbl.Rows.Count - 1
            MostrarFilaPromedioTanto = TTbl.Rows(NumeroFila)
            ' Counts the past tantos that ValorTantoCompu would beat. A tie counts only when the
            ' computer is mano, because the mano wins equal tantos.
            If (ValorTantoCompu > CByte(MostrarFilaPromedioTanto("Numero").ToString()) Or
                (CByte(MostrarFilaPromedioTanto("Numero").ToString()) = ValorTantoCompu And QuienEsMano = "Computadora")) Then

                TanteDeJugador = TanteDeJugador + 1
            End If
            NumeroFila = NumeroFila + 1
        End While
        ' Gives a fraction from 0 to 1. For example, beating 12 of 16 recorded tantos gives 0.75,
        ' which falls in the 0.65 To 0.85 band below.
        RelacionCartaComputadora = TanteDeJugador / CShort(TTbl.Rows.Count)
        Me.Cursor = Cursors.Default
        ' The statistics window is modal, so the decision below runs only after the player closes
        ' it.
        FrmPensj.ShowDialog()
        FrmPensj = Nothing
        ' Applies when at least four hands have been played, tanto was sung in at least 60% of
        ' them, and the player is more than 2 points from CantidadPuntos. For example, 10 hands
        ' with 6 calls gives 6 >= 6.0.
        If CantidadManos >= 4 And CantidadCantoTanto >= CantidadManos * 0.6 And CantidadPuntos - 2 > Val(TexJugador.Text) Then
            Call SubCantoFacil()
        End If
        ''''''''
        'decide si quiero o no el tanto
        ''''''''
        MostrarFilaJugador = TTbl.Rows(0)

        ' The bands share their ends, and the earlier Case takes a boundary value: 0.15 and 0.35
        ' fall in 0.15 To 0.35, 0.65 falls in 0.35 To 0.65, and 0.85 falls in 0.65 To 0.85.
        Select Case RelacionCartaComputadora
            Case Is < 0.15
                If MostrarFilaJugador("Tipo").ToString() = "E" Then
                    ' Even with weak odds, the computer bluffs a raise to Real Envido on a quarter
                    ' of plain Envido calls.
                    If Rnd() < 0.25 Then
                        Call SubCantoRealEnvido("Envido Real Envido", "")
                    Else
                        Call SubVerificarTantoPorPuntosEstadistica()
                    End If
                Else
                    Call SubVerificarTantoPorPuntosEstadistica()
                End If
            Case 0.15 To 0.35
                If Rnd() < 0.5 Then
                    Call SubCantoQuieroTantoEstadistico(MostrarFilaJugador("Tipo").ToString())
                Else
                    Call SubVerificarTantoPorPuntosEstadistica()
                End If
            Case 0.35 To 0.65
                Call SubCantoQuieroTantoEstadistico(MostrarFilaJugador("Tipo").ToString())
            Case 0.65 To 0.85
                If MostrarFilaJugador("Tipo").ToString() = "E" Then
                    Call SubCantoRealEnvido("Envido Real Envido", "")
                Else
                    Call SubCantoQuieroTantoEstadistico(MostrarFilaJugador("Tipo").ToString())
                End If
            Case Is > 0.85
                If MostrarFilaJugador("Tipo").ToString() = "E" Then
                    ' Goes to Falta Envido only while the player still needs more than 2 points.
                    ' For example, in a 30-point game with the player at 25, 30 − 25 = 5.
                    If CantidadPuntos - Val(TexJugador.Text) > 2 Then
                        Call SubCantoFaltaEnvido("Envido Falta Envido", "")
                    Else
                        Call SubCantoQuieroTantoEstadistico(MostrarFilaJugador("Tipo").ToString())
                    End If
                ElseIf MostrarFilaJugador("Tipo").ToString() = "RE" Then
                    If CantidadPuntos - Val(TexJugador.Text) > 3 Then
                        Call SubCantoFaltaEnvido("Real Envido Falta Envido", "")
                    Else
                        Call SubCantoQuieroTantoEstadistico(MostrarFilaJugador("Tipo").ToString())
                    End If
                Else
                    Call SubCantoQuieroTantoEstadistico(MostrarFilaJugador("Tipo").ToString())
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Accepts the call: it plays the "Quiero" sound, shows one of four random taunts, records who
    ''' sang and what, and then lets SubCantarTanto settle the tanto.
    ''' </summary>
    Private Sub SubCantoQuieroTantoEstadistico(ByRef ValorTanto As String)
        Dim ValorQuiero As String = "Quiero"
        SubMensajeSonoro(ValorQuiero)
        ' Rnd returns a value from 0 up to 1, so each message has roughly a quarter of the chance.
        ' An exact 0.25, 0.5 or 0.75 goes to the later range.
        Select Case Rnd()
            Case Is < 0.25
                Call SubLlamarMensaje(Exclamacion & "A ver..a ver: ¡¡Quiero!! Ahora que harás?", "I")
            Case 0.25 To 0.5
                Call SubLlamarMensaje(Exclamacion & "Solo por curiosidad: ¡¡Quiero!! Ahora que harás?", "I")
            Case 0.5 To 0.75
                Call SubLlamarMensaje(Exclamacion & "¿Tendrás algo? ¡¡Quiero!! Ahora que harás?", "I")
            Case Is > 0.75
                Call SubLlamarMensaje(Exclamacion & "¿Estás mintiendo?: ¡¡Quiero!! Ahora que harás?", "I")
        End Select

        ' Maps the Tipo code to both CantoTanto and ComoSeCantoTanto before SubCantarTanto runs.
        ' An unmatched code leaves their previous values in place.
        QuienCantoTanto = JugadorActivo
        Select Case ValorTanto.Trim
            Case "E"
                ComoSeCantoTanto = "Envido"
                CantoTanto = "Envido"
            Case "RE"
                ComoSeCantoTanto = "Real Envido"
                CantoTanto = "Real Envido"
            Case "FE"
                ComoSeCantoTanto = "Falta Envido"
                CantoTanto = "Falta Envido"
        End Select
        Call SubCantarTanto()
    End Sub


    ''' <summary>
    ''' Used when the statistics do not justify accepting. It accepts only when the score forces it,
    ''' raises to Falta Envido when the computer is close to winning, and otherwise declines.
    ''' </summary>
    Private Sub SubVerificarTantoPorPuntosEstadistica()
        Dim FrmTantoAux As Tanto
        Dim MostrarFilaAux As DataRow

        'quiere el tanto que quedan pocos puntos
        QuienCantoTanto = JugadorActivo
        BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
        ' "Falta Envido" is 12 characters long, so Right(..., 12) matches any call chain that ends
        ' in Falta Envido. The call is accepted when the player needs only one more point, or when
        ' the computer is within 2 points and a Falta Envido is already sung.
        If Val(TexJugador.Text) = CantidadPuntos - 1 Or (CantidadPuntos - Val(TexComputadora.Text) < 2 And Microsoft.VisualBasic.Right(ComoSeCantoTanto, 12) = "Falta Envido") Then
            SubMensajeSonoro("Quiero")
            If Val(TexJugador.Text) = CantidadPuntos - 1 Then
                Call SubLlamarMensaje(Exclamacion & "Te falta un punto: Quiero.", "I")
            Else
                Call SubLlamarMensaje(Exclamacion & "De todos modos valdría un punto: ¡¡Quiero!! Ahora que harás?", "I")
            End If

            FrmTantoAux = FrmTanto
            MostrarFilaAux = TTbl.Rows(0)

            Select Case MostrarFilaAux("Tipo").ToString()
                Case "E"
                    CantoTanto = "Envido"
                Case "RE"
                    CantoTanto = "Real Envido"
                Case "FE"
                    CantoTanto = "Falta Envido"
            End Select

            ' Clears the tanto text box on FrmTanto before SubCantarTanto runs.
            FrmTantoAux.EqtTanto.Text = ""
            Call SubCantarTanto()
            FrmTantoAux = Nothing
            Exit Sub
        End If

        ' When the computer needs fewer than 2 points and no Falta Envido has been sung, it
        ' appends Falta Envido to the current chain instead of accepting.
        If CantidadPuntos - Val(TexComputadora.Text) < 2 And Microsoft.VisualBasic.Right(ComoSeCantoTanto, 12) <> "Falta Envido" Then
            Call SubCantoFaltaEnvido(ComoSeCantoTanto & " Falta Envido", "De todos modos valdría un punto: ")
            Exit Sub
        End If

        SubMensajeSonoro("No quiero")
        Call SubLlamarMensaje(Exclamacion & "No quiero lo dicho.", "I")
        Call SubDesactivarBtnTantoTrucoTec()
        ' After declining, it checks whether adding one point to the player's score reaches
        ' CantidadPuntos. If so, SubTantoFlorGeneroFin closes the game.
        If Val(TexJugador.Text) + 1 >= CantidadPuntos Then
            Call SubTantoFlorGeneroFin()
        End If
    End Sub

    ''' <summary>
    ''' Decides on the player's truco call. It first projects PuntosTeoricos, the player's score
    ''' plus what this round's flor or tanto would give them, and then accepts only when refusing
    ''' would let the player reach the game total.
    ''' </summary>
    Private Sub SubVerificarTodoTrucoPorPuntos()
        ' The player's score text is converted implicitly to an Integer, so the box must hold a
        ' number.
        Dim PuntosTeoricos As Integer = TexJugador.Text
        Dim ValorTantoDicho As String

        'cantos de flor
        If CantoFlor <> "Nada" Then
            ' A won FlorJuego or FlorContra counts only when the flor value the player announced
            ' equals their real one.
            If QuienGanoFlor = JugadorActivo And (CantoFlor = "FlorJuego" Or CantoFlor = "FlorContra") Then
                If ValorFlorJugador = ValorFlorJugadorDicho Then
                    Call SubDarPuntosTeoricosJugadorFlor(PuntosTeoricos)
                End If
            ElseIf QuienCantoFlor = JugadorActivo And CantoFlor = "Flor" Then
                ' A sung Flor or FlorAchico counts only if all three of the player's dealt cards
                ' share the same suit.
                If PaloCartasTanto(CartasRepartidas(1)) = PaloCartasTanto(CartasRepartidas(2)) And PaloCartasTanto(CartasRepartidas(2)) = PaloCartasTanto(CartasRepartidas(3)) Then
                    Call SubDarPuntosTeoricosJugadorFlor(PuntosTeoricos)
                End If
            ElseIf CantoFlor = "FlorAchico" And QuienCantoFlor = JugadorActivo Then
                If PaloCartasTanto(CartasRepartidas(1)) = PaloCartasTanto(CartasRepartidas(2)) And PaloCartasTanto(CartasRepartidas(2)) = PaloCartasTanto(CartasRepartidas(3)) Then
                    Call SubDarPuntosTeoricosJugadorFlor(PuntosTeoricos)
                End If
            End If
        Else
            'cantos de tanto
            If CantoTanto <> "Nada" Then
                If QuienGanoTanto = JugadorActivo Then
                    ' Tanto points are projected only when the player won and announced their true
                    ' value.
                    If ValorTantoJugadorDicho = ValorTantoJugador Then
                        ValorTantoDicho = ComoSeCantoTanto
                        Select Case ValorTantoDicho
                            Case "Falta Envido", "Envido Falta Envido", "Real Envido Falta Envido", "Envido Real Envido Falta Envido"
                                ' Any Falta chain is worth the points the computer still lacks.
                                ' For example, in a 30-point game with the computer at 22, the
                                ' player gains 8.
                                PuntosTeoricos = CByte(PuntosTeoricos + CantidadPuntos - Val(TexComputadora.Text))
                            Case "Envido Real Envido"
                                PuntosTeoricos = CByte(PuntosTeoricos + 5)
                            Case "Envido Envido"
                                PuntosTeoricos = CByte(PuntosTeoricos + 4)
                            Case "Real Envido"
                                PuntosTeoricos = CByte(PuntosTeoricos + 3)
                            Case "Envido"
                                PuntosTeoricos = CByte(PuntosTeoricos + 2)
                        End Select
                    End If
                End If
            End If
        End If

        ' When the player sang tanto and it was not accepted, the points for the refused call are
        ' added.
        If QuienCantoTanto = JugadorActivo And CantoTanto = "Nada" And CantoFlor = "Nada" Then
            If (ComoSeCantoTanto = "Envido") Then
                PuntosTeoricos = CByte(PuntosTeoricos + 1)
            ElseIf (ComoSeCantoTanto = "Real Envido" Or ComoSeCantoTanto = "Falta Envido") Then
                PuntosTeoricos = CByte(PuntosTeoricos + 1)
            ElseIf (ComoSeCantoTanto = "Envido Envido") Then
                PuntosTeoricos = CByte(PuntosTeoricos + 2)
            ElseIf (ComoSeCantoTanto = "Envido Real Envido" Or ComoSeCantoTanto = "Envido Falta Envido") Then
                PuntosTeoricos = CByte(PuntosTeoricos + 2)
            ElseIf (ComoSeCantoTanto = "Real Envido Falta Envido") Then
                PuntosTeoricos = CByte(PuntosTeoricos + 3)
            ElseIf (ComoSeCantoTanto = "Envido Real Envido Falta Envido") Then
                PuntosTeoricos = CByte(PuntosTeoricos + 5)
            End If
        End If

        'pone cartas en la mesa
        If ((PuntosTeoricos = CantidadPuntos - 1) And (CantoTruco = "Nada") _
            Or ((PuntosTeoricos >= CantidadPuntos - 2) And CantoTruco = "Truco") _
            Or ((PuntosTeoricos >= CantidadPuntos - 3) And (CantoTruco = "Re-Truco"))) _
            And (JugadorActivoPC <> "Los Dinosaurios") Then

            ' This point is reached when the projected score is CantidadPuntos − 1 before any
            ' truco, at least CantidadPuntos − 2 under Truco, or at least CantidadPuntos − 3 under
            ' Re-Truco, and the opponent is not "Los Dinosaurios". For example, in a 30-point
            ' game, a projection of 28 under Truco gives 28 >= 28, so the computer accepts.
            SubMensajeSonoro("Quiero")
            QuienCantaTruco = "Computadora"
            ' Acceptance moves the bet up one step, Nada to Truco to Re-Truco to Vale4, and
            ' disables the button for the step just taken.
            Select Case CantoTruco   ' Evalue expression.
                Case "Nada"
                    Call SubLlamarMensaje(Exclamacion & "Si no acepto ganarías: Truco Querido.", "I")
                    CantoTruco = "Truco"
                    BtnTruco.Enabled = False
                Case "Truco"
                    Call SubLlamarMensaje(Exclamacion & "Si no acepto ganarías: Quiero.", "I")
                    CantoTruco = "Re-Truco"
                    BtnRetruco.Enabled = False
                Case "Re-Truco"
                    Call SubLlamarMensaje(Exclamacion & "Si no acepto ganarías: Quiero.", "I")
                    CantoTruco = Vale4
                    BtnVale4.Enabled = False
            End Select
            Call SubDesactivarBtnTantoTrucoTec()
        Else
            SubMensajeSonoro("No quiero")
            If CantoTruco = "Nada" Then
                Call SubLlamarMensaje(Exclamacion & "No quiero el truco cantado.", "I")
            Else
                Call SubLlamarMensaje(Exclamacion & "No quiero lo dicho.", "I")
            End If

            With FrmFinRonda
                ' A random closing remark is shown in the modal FrmFinRonda before the round ends.
                Select Case Rnd()
                    Case Is < 0.2
                        .EqtMensaje.Text = Exclamacion & "con mejores cartas cualquiera. " & "Presiona el botón deseado, que terminó la ronda.."
                    Case 0.2 To 0.4
                        .EqtMensaje.Text = Exclamacion & "la próxima veremos.. " & "Presiona el botón deseado, que terminó la ronda.."
                    Case 0.4 To 0.6
                        .EqtMensaje.Text = Exclamacion & "esta vez tuviste suerte. " & "Presiona el botón deseado, que terminó la ronda.."
                    Case 0.6 To 0.8
                        .EqtMensaje.Text = Exclamacion & "¡¿¿me habrás apurado??! " & "Presiona el botón deseado, que terminó la ronda.."
                    Case Else
                        .EqtMensaje.Text = Exclamacion & "¡¿¿qué cartas tienes??! " & "Presiona el botón deseado, que terminó la ronda.."
                End Select
                .ShowDialog()
            End With
            ' The first refusal after IngresoInicialTruco sets CancelarTruco2 and clears that
            ' flag. Any later refusal sets CancelarTruco.
            If IngresoInicialTruco Then
                CancelarTruco2 = True
                IngresoInicialTruco = False
            Else
                CancelarTruco = True
            End If
            ' The truco points go to the player and the next round is dealt only if the game has
            ' not already ended.
            If Not FinJuego Then
                Call SubPuntosTrucoJugador()
                Call SubProximaRonda()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds to the caller's PuntosTeoricos in place, through ByRef, the flor points the player
    ''' would earn. FlorAchico counts only when the player sang it.
    ''' </summary>
    Private Sub SubDarPuntosTeoricosJugadorFlor(ByRef PuntosTeoricos As Integer)
        Select Case CantoFlor
            Case "Flor"
                PuntosTeoricos = PuntosTeoricos + 3
            Case "FlorAchico"
                If QuienCantoFlor = JugadorActivo Then
                    PuntosTeoricos = CByte(PuntosTeoricos + 4)
                End If
            Case "FlorJuego"
                PuntosTeoricos = PuntosTeoricos + 6
            Case Else
                ' The remaining case, FlorContra as reached from SubVerificarTodoTrucoPorPuntos,
                ' is worth the points the computer still lacks, the same as a Falta Envido.
                PuntosTeoricos = PuntosTeoricos + CantidadPuntos - Val(TexComputadora.Text)
        End Select
    End Sub

    Private Sub SubCartasPorTanto(Optional ByRef PrimeraCartaRestante As Integer = 0)
        ' ValorTrucoPosible is reset to 14 before any deduction, and stays at 14 when no deduction
        ' applies.
        ValorTrucoPosible = 14
        'la computadora tiene que decidir con 
        '1-la carta de tanto jugada por el único jugador
        '2- la carta dicha o jugada por algun tanto del único jugador
        '3- en algunos casos, posibles posiciones en la que se encuentre el 
        'jugador, en la que el computador puede decidir en jugar o no.
        'no puede ser que el único jugador jugia 34 de tanto..para qué seguiria el juego
        If ValorTantoJugadorDicho <> 34 And JugadorActivoPC <> "Los Dinosaurios" And JugadorMintioFin = False Then
            ' When NumeroMano is 2, the player has played one card; when it is 3, the
            ' remaining-card index supplied by the caller is passed to the deduction routine.
            If NumeroMano = 2 Then
                If NumeroCartaMano2JugadaJugador = 0 Then
                    If ValorTantoJugadorDicho >= 20 Then
                        ' A declared tanto of 20 or more comes from two cards of the same suit, 20
                        ' plus their values. Subtracting the first played card gives the other
                        ' one. For example, declaring 27 with a played 4 gives 3.
                        Dim Deducido As Integer = ValorTantoJugadorDicho - 20 - ValoresCartasTanto(CartasRepartidas(NumeroCartaMano1JugadaJugador))
                        ' The deduced value must lie in the 0–7 tanto range and differ from the
                        ' played card. Even then, it is used only half the time.
                        If 0 <= Deducido And Deducido <= 7 And Deducido <> ValoresCartasTanto(CartasRepartidas(NumeroCartaMano1JugadaJugador)) Then
                            If Rnd() < 0.5 Then
                                SubValorTrucoPosible2Cartas(Deducido, ValorTrucoPosible, NumeroCartaMano1JugadaJugador)
                            End If
                        End If
                    Else
                        ' A tanto below 20 is a single card's value. If that value is not the card
                        ' already played, the card must still be in the player's hand.
                        If ValorTantoJugadorDicho <> ValoresCartasTanto(CartasRepartidas(NumeroCartaMano1JugadaJugador)) Then
                            SubValorTrucoPosible1Carta()
                        End If
                    End If
                Else
                    ' Once the player has also played their second card, both played cards are
                    ' used for the deduction.
                    Call SubDeducirCarta2Cartas()
                End If
            ElseIf NumeroMano = 3 Then
                Call SubDeducirCarta2Cartas(PrimeraCartaRestante)
            End If
        End If
    End Sub
End Class
