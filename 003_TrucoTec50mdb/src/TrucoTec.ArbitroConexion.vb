' Closes a finished match and referees each hand of a networked truco round on this form.
' SubFinJuego clears the table through SubInicializarVariablesFin and lays out three cards with
' SubCartasAltas or SubCartasBajas, picked from the score and the connection mode. It then opens a
' modal end-of-game dialog. SubArbitroConexion is driven by NumeroMano and by the card values
' stored for the local side (Jugador) and the remote side (Compu). It records each hand's winner
' in TexMano1..3 and sends a text command through SubEnviarRemoto. It then waits for the remote
' play, enables the local player's unplayed cards, or scores the round and starts the next one.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.Sql

Partial Class TrucoTec
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Browser control that SubFinJuego points to an advertising page, only after the end-of-game
    ''' dialog has been closed.
    ''' </summary>
    Public WithEvents WebPublicidad As AxSHDocVw.AxWebBrowser
    ''' <summary>
    ''' Switched on by SubFinJuego before the modal end-of-game dialog opens, so its ticks keep
    ''' running while that dialog is shown.
    ''' </summary>
    Public WithEvents TiempoBaile As System.Windows.Forms.Timer
    ''' <summary>
    ''' Its text is the remote player's name, used both in messages and as the winner marker written
    ''' into TexMano1..3. It must differ from JugadorActivo and from Iguales, or the winner checks
    ''' could not tell the outcomes apart.
    ''' </summary>
    Public WithEvents EqtPC As System.Windows.Forms.Label
#End Region

    ''' <summary>
    ''' Tie marker written into TexMano1..3. Later hands compare those boxes against this exact
    ''' text, so it must not change mid-round.
    ''' </summary>
    Private Const Iguales As String = "Iguales"
    ''' <summary>
    ''' Prefix used only for the all-tied message where the remote side wins by being mano. The
    ''' local-wins variant repeats the same words inline.
    ''' </summary>
    Private Const CmtTresIguales As String = "Las tres manos fueron empate!! "
    ''' <summary>
    ''' Ends the match: hides every card, resets controls, shows a result layout and sound, then
    ''' blocks on a modal dialog chosen by Conexion.
    ''' </summary>
    Public Sub SubFinJuego()
        Dim IndiceCartas As Int16
        ' The card array is indexed 0 to 39, so this loop hides all forty card pictures before the
        ' closing layout is drawn.
        For IndiceCartas = 0 To 39
            Carta(IndiceCartas).Visible = False
        Next
        BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
        SubInicializarVariablesFin()
        ' The three backs are placed at Top 226, the same row that SubCartasAltas and
        ' SubCartasBajas use for the face cards.
        With CartaFondo4
            .Top = 226
            .Visible = True
        End With
        With CartaFondo5
            .Top = 226
            .Visible = True
        End With
        With CartaFondo6
            .Top = 226
            .Visible = True
        End With
        ' SubArbitroConexion checks this flag after awarding points and skips the round-end dialog
        ' when it is True.
        FinJuego = True
        ' Val turns non-numeric text into 0. Example: with CantidadPuntos 30, TexComputadora "30"
        ' and Conexion True, the "error" sound plays and cards 37-39 are shown. With Conexion
        ' False, the same score gives "Ganar partido" and cards 0-2.
        If Val(TexComputadora.Text) >= CantidadPuntos Then
            If Conexion = True Then
                SubMensajeSonoro("error")
                SubCartasBajas()
            Else
                SubMensajeSonoro("Ganar partido")
                SubCartasAltas()
            End If
        Else
            If Conexion = True Then
                SubMensajeSonoro("menu")
                SubCartasAltas()
            Else
                SubMensajeSonoro("Perder partido")
                SubCartasBajas()
            End If
        End If
        TiempoBaile.Enabled = True
        ' ShowDialog blocks until the dialog closes. Chat is disabled for that span and re-enabled
        ' only after it returns.
        If Conexion = True Then
            MensajeCerrar = False
            FrmTantoRemoto.Visible = False
            FrmFloresRemoto.Visible = False
            Me.Activate()
            SubHabilitacionChat(False)
            FrmFinJuegosRemoto.ShowDialog()
            SubHabilitacionChat(True)
        Else
            FrmTanto.Visible = False
            FrmFlores.Visible = False
            Me.Activate()
            FrmFinJuegos.ShowDialog()
        End If
        WebPublicidad.Navigate("http://www.juegos.example/propaganda2.htm")
    End Sub
    ''' <summary>
    ''' Shows cards 0, 1 and 2 side by side at Left 214, 317 and 421 on the Top 226 row, over the
    ''' positions of the card backs.
    ''' </summary>
    Private Sub SubCartasAltas()
        With Carta(0)
            .Left = 214
            .Top = 226
            .Visible = True
        End With
        With Carta(1)
            .Left = 317
            .Top = 226
            .Visible = True
        End With
        With Carta(2)
            .Left = 421
            .Top = 226
            .Visible = True
        End With
    End Sub
    ''' <summary>
    ''' Same layout as SubCartasAltas but with the last three entries of the card array, 37 to 39.
    ''' </summary>
    Private Sub SubCartasBajas()
        With Carta(37)
            .Left = 214
            .Top = 226
            .Visible = True
        End With
        With Carta(38)
            .Left = 317
            .Top = 226
            .Visible = True
        End With
        With Carta(39)
            .Left = 421
            .Top = 226
            .Visible = True
        End With
    End Sub
    ''' <summary>
    ''' Re-enables the setup menus (connection, flor and target score), closes the sound object,
    ''' disables the form's buttons through DesactivarBtn and clears the three hand-winner boxes.
    ''' </summary>
    Private Sub SubInicializarVariablesFin()
        MenuConexion.Enabled = True
        MenuFlorSi.Enabled = True
        MenuFlorNo.Enabled = True
        MenuPuntaje15.Enabled = True
        MenuPuntaje30.Enabled = True
        Sonido.Cerrar()
        DesactivarBtn(Me)
        With TexMano1
            .Text = ""
        End With
        With TexMano2
            .Text = ""
        End With
        With TexMano3
            .Text = ""
        End With
    End Sub
    ''' <summary>
    ''' Referees the current hand in a networked round. A lower card value beats a higher one. Each
    ''' outcome is sent to the peer as a fixed command text. A round ends when one side wins two
    ''' hands, wins one hand while the other hand is tied, or wins a tie by being mano.
    ''' </summary>
    Private Sub SubArbitroConexion()
        Dim Comentario, Esperarespuesta As String
        ' Base of every "wait for the remote player" status text. The quoted hand name is appended
        ' per branch.
        Esperarespuesta = "Debes esperar que " & Trim(EqtPC.Text) & " haga su jugada en "
        If NumeroMano = 1 Then
            SubDesactivarBtnTantoTrucoTec()
            ' A remote card value of 40 means the remote side has not played this hand yet, so the
            ' local side only waits and asks the peer to play.
            If ValorCartaMano1JugadaCompu = 40 Then
                BarraEstado.Items(0).Text = Esperarespuesta & """" & "primera mano" & """"
                SubEnviarRemoto("JugarRemotoMano1")
            ElseIf ValorCartaMano1JugadaJugador > ValorCartaMano1JugadaCompu Then
                TexMano1.Text = EqtPC.Text
                NumeroMano = 2
                BarraEstado.Items(0).Text = Esperarespuesta & """" & "segunda mano" & """"
                Comentario = "JugarRemotoMano2GanadorMano1" & EqtPC.Text
                SubEnviarRemoto(Comentario)
            ElseIf ValorCartaMano1JugadaJugador = ValorCartaMano1JugadaCompu Then
                TexMano1.Text = Iguales
                NumeroMano = 2
                ' After a tied first hand, the player who is mano leads the second. When that is
                ' the local player, their two unplayed cards are enabled here.
                If QuienEsMano = JugadorActivo Then
                    ' NumeroCartaMano1JugadaJugador is the slot (1-3) played in hand one; the
                    ' other two slots are enabled. Any value other than 1 or 2 is treated as slot
                    ' 3.
                    If NumeroCartaMano1JugadaJugador = 1 Then
                        BtnCarta(2).Enabled = True
                        BtnCarta(3).Enabled = True
                        Carta(CartasRepartidas(2)).Cursor = Cursors.Hand
                        Carta(CartasRepartidas(3)).Cursor = Cursors.Hand
                    ElseIf NumeroCartaMano1JugadaJugador = 2 Then
                        BtnCarta(1).Enabled = True
                        BtnCarta(3).Enabled = True
                        Carta(CartasRepartidas(1)).Cursor = Cursors.Hand
                        Carta(CartasRepartidas(3)).Cursor = Cursors.Hand
                    Else
                        BtnCarta(1).Enabled = True
                        BtnCarta(2).Enabled = True
                        Carta(CartasRepartidas(1)).Cursor = Cursors.Hand
                        Carta(CartasRepartidas(2)).Cursor = Cursors.Hand
                    End If
                    SubActivarBtnTruco()
                    ' Lets the player drag a card again, in addition to clicking it or using the
                    ' enabled buttons.
                    DesactivarArrastrarCarta = False
                    BarraEstado.Items(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
                Else
                    NumeroMano = 2
                    BarraEstado.Items(0).Text = Esperarespuesta & """" & "segunda mano" & """"
                    Comentario = "JugarRemotoMano2GanadorMano1Iguales"
                    SubEnviarRemoto(Comentario)
                End If
            Else
                TexMano1.Text = JugadorActivo
                ' The winner's name is padded with spaces to a fixed 30-character field. A
                ' 7-character name gets 23 spaces. Space throws for a negative count, so names
                ' must be at most 30 characters.
                Comentario = "GanadorMano1" & JugadorActivo & Space(30 - JugadorActivo.Length)
                SubEnviarRemoto(Comentario)
                NumeroMano = 2
                If NumeroCartaMano1JugadaJugador = 1 Then
                    BtnCarta(2).Enabled = True
                    BtnCarta(3).Enabled = True
                    Carta(CartasRepartidas(2)).Cursor = Cursors.Hand
                    Carta(CartasRepartidas(3)).Cursor = Cursors.Hand
                ElseIf NumeroCartaMano1JugadaJugador = 2 Then
                    BtnCarta(1).Enabled = True
                    BtnCarta(3).Enabled = True
                    Carta(CartasRepartidas(1)).Cursor = Cursors.Hand
                    Carta(CartasRepartidas(3)).Cursor = Cursors.Hand
                Else
                    BtnCarta(1).Enabled = True
                    BtnCarta(2).Enabled = True
                    Carta(CartasRepartidas(1)).Cursor = Cursors.Hand
                    Carta(CartasRepartidas(2)).Cursor = Cursors.Hand
                End If
                SubActivarBtnTruco()
                DesactivarArrastrarCarta = False
                BarraEstado.Items(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
            End If
        ElseIf NumeroMano = 2 Then
            ' Same waiting rule as hand one: the remote side has not played its second card yet.
            If ValorCartaMano2JugadaCompu = 40 Then
                BarraEstado.Items(0).Text = Esperarespuesta & """" & "segunda mano" & """"
                SubEnviarRemoto("JugarRemotoMano2")
            ElseIf ValorCartaMano2JugadaJugador > ValorCartaMano2JugadaCompu Then
                TexMano2.Text = EqtPC.Text
                ' The remote side won hand two, and it also won hand one or hand one was tied,
                ' which closes the round in its favour. If the local side won hand one, play moves
                ' to hand three instead.
                If TexMano1.Text = EqtPC.Text Or TexMano1.Text = Iguales Then
                    If TexMano1.Text = EqtPC.Text Then
                        SubEnviarRemoto("GanoRemotoM1GanoM2Gano")
                    Else
                        SubEnviarRemoto("GanoRemotoM1IgualM2Gano")
                    End If
                    ' Adds the round's points to the remote score box. The command string sent
                    ' just before tells the peer which combination ended the round.
                    SubPuntosTrucoRemoto(TexComputadora)
                    ' Skips the dialog and the next round once FinJuego has been set by
                    ' SubFinJuego. Otherwise the round-end dialog blocks, then
                    ' SubProximaRondaRemoto starts the next round.
                    If FinJuego = False Then
                        SubMensajeSonoro("Error")
                        BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
                        If TexMano1.Text = EqtPC.Text Then
                            FrmFinRondaRemoto.EqtMensaje.Text = "Jua Jua!! " & Trim(EqtPC.Text) & " Te ganó sin llegar a tercera mano!! Te ganó el truco." & vbCrLf & " Presiona el botón deseado, que terminó la ronda.."
                        Else
                            FrmFinRondaRemoto.EqtMensaje.Text = Trim(EqtPC.Text) & " Te ganó en segunda! Te ganó el truco." & vbCrLf & " Presiona el botón deseado, que terminó la ronda.."
                        End If
                        FrmFinRondaRemoto.ShowDialog()
                        SubProximaRondaRemoto()
                    End If
                Else
                    NumeroMano = 3
                    BarraEstado.Items(0).Text = Esperarespuesta & """" & "tercera mano" & """"
                    Comentario = "JugarRemotoMano3GanadorMano2" & EqtPC.Text
                    SubEnviarRemoto(Comentario)
                End If
            ElseIf ValorCartaMano2JugadaJugador = ValorCartaMano2JugadaCompu Then
                TexMano2.Text = Iguales
                If TexMano1.Text = EqtPC.Text Then
                    SubEnviarRemoto("GanoRemotoM1GanoM2Iguales")
                    SubPuntosTrucoRemoto(TexComputadora)
                    If FinJuego = False Then
                        SubMensajeSonoro("Error")
                        BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
                        FrmFinRondaRemoto.EqtMensaje.Text = "No llegaste a tercera, pero no perdiste la dos primeras manos. ¡" & Trim(EqtPC.Text) & " te ganó el truco!" & vbCrLf & " Presiona el botón deseado, que terminó la ronda.."
                        FrmFinRondaRemoto.ShowDialog()
                        SubProximaRondaRemoto()
                    End If
                ElseIf TexMano1.Text = Iguales Then
                    NumeroMano = 3
                    If QuienEsMano = JugadorActivo Then
                        ' Two slots are used after two hands, so the third is enabled. Example:
                        ' slots 3 then 1 enable slot 2. Every pair not listed, such as (2,3),
                        ' enables slot 1.
                        If (NumeroCartaMano1JugadaJugador = 1 And NumeroCartaMano2JugadaJugador = 2) Or (NumeroCartaMano1JugadaJugador = 2 And NumeroCartaMano2JugadaJugador = 1) Then
                            BtnCarta(3).Enabled = True
                            Carta(CartasRepartidas(3)).Cursor = Cursors.Hand
                        ElseIf (NumeroCartaMano1JugadaJugador = 1 And NumeroCartaMano2JugadaJugador = 3) Or (NumeroCartaMano1JugadaJugador = 3 And NumeroCartaMano2JugadaJugador = 1) Then
                            BtnCarta(2).Enabled = True
                            Carta(CartasRepartidas(2)).Cursor = Cursors.Hand
                        Else
                            BtnCarta(1).Enabled = True
                            Carta(CartasRepartidas(1)).Cursor = Cursors.Hand
                        End If
                        SubActivarBtnTruco()
                        DesactivarArrastrarCarta = False
                        BarraEstado.Items(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
                    Else
                        BarraEstado.Items(0).Text = Esperarespuesta & """" & "tercera mano" & """"
                        Comentario = "JugarRemotoMano3GanadorMano2Iguales"
                        SubEnviarRemoto(Comentario)
                    End If
                Else
                    SubEnviarRemoto("GanoLocalM1GanoM2Iguales")
                    SubPuntosTrucoRemoto(TexJugador)
                    If FinJuego = False Then
                        SubMensajeSonoro("menu")
                        BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
                        FrmFinRondaRemoto.EqtMensaje.Text = "Lo lograste!! ganaste sin necesidad de tercera. ¡Le ganaste el truco a " & Trim(EqtPC.Text) & "!" & vbCrLf & " Presiona el botón deseado, que terminó la ronda.."
                        FrmFinRondaRemoto.ShowDialog()
                        SubProximaRondaRemoto()
                    End If
                End If
            Else
                TexMano2.Text = JugadorActivo
                ' The local side won hand two, and it also won hand one or hand one was tied,
                ' which closes the round in its favour.
                If TexMano1.Text = JugadorActivo Or TexMano1.Text = Iguales Then
                    If TexMano1.Text = JugadorActivo Then
                        SubEnviarRemoto("GanoLocalM1GanoM2Gano")
                    Else
                        SubEnviarRemoto("GanoLocalM1IgualM2Gano")
                    End If
                    SubPuntosTrucoRemoto(TexJugador)
                    If FinJuego = False Then
                        SubMensajeSonoro("menu")
                        BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
                        If TexMano1.Text = JugadorActivo Then
                            FrmFinRondaRemoto.EqtMensaje.Text = "Maestro, lo aplastaste!! Le ganaste primera y segunda a " & Trim(EqtPC.Text) & ". Ganaste el truco." & vbCrLf & " Presiona el botón deseado, que terminó la ronda.."
                        Else
                            FrmFinRondaRemoto.EqtMensaje.Text = "Perfecto!! Que jugador, le ganaste el truco a " & Trim(EqtPC.Text) & " en la segunda con parda la primera." & vbCrLf & " Presiona el botón deseado, que terminó la ronda.."
                        End If
                        FrmFinRondaRemoto.ShowDialog()
                        SubProximaRondaRemoto()
                    End If
                Else
                    NumeroMano = 3
                    SubEnviarRemoto("GanadorMano2" & JugadorActivo & Space(30 - JugadorActivo.Length))
                    If (NumeroCartaMano1JugadaJugador = 1 And NumeroCartaMano2JugadaJugador = 2) Or (NumeroCartaMano1JugadaJugador = 2 And NumeroCartaMano2JugadaJugador = 1) Then
                        BtnCarta(3).Enabled = True
                        Carta(CartasRepartidas(3)).Cursor = Cursors.Hand
                    ElseIf (NumeroCartaMano1JugadaJugador = 1 And NumeroCartaMano2JugadaJugador = 3) Or (NumeroCartaMano1JugadaJugador = 3 And NumeroCartaMano2JugadaJugador = 1) Then
                        BtnCarta(2).Enabled = True
                        Carta(CartasRepartidas(2)).Cursor = Cursors.Hand
                    Else
                        BtnCarta(1).Enabled = True
                        Carta(CartasRepartidas(1)).Cursor = Cursors.Hand
                    End If
                    SubActivarBtnTruco()
                    DesactivarArrastrarCarta = False
                    BarraEstado.Items(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
                End If
            End If
        ElseIf NumeroMano = 3 Then
            ' A slot number of 0 means that card has not been played. Hand three is judged only
            ' when both sides have played.
            If NumeroCartaMano3JugadaJugador <> 0 And NumeroCartaMano3JugadaCompu <> 0 Then
                ' The remote side wins hand three and with it the round. It is reached when hands
                ' one and two were split, or both tied.
                If ValorCartaMano3JugadaJugador > ValorCartaMano3JugadaCompu Then
                    TexMano3.Text = EqtPC.Text
                    SubEnviarRemoto("GanoRemotoM1M2CadaUnoM3Gano")
                    SubPuntosTrucoRemoto(TexComputadora)
                    If FinJuego = False Then
                        SubMensajeSonoro("Error")
                        BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
                        FrmFinRondaRemoto.EqtMensaje.Text = "Uff! " & Trim(EqtPC.Text) & " te ganó el truco!!" & vbCrLf & " Presiona el botón deseado, que terminó la ronda.."
                        ' The form is activated before and after the modal dialog so focus returns
                        ' to the table when it closes.
                        Me.Activate()
                        FrmFinRondaRemoto.ShowDialog()
                        Me.Activate()
                        SubProximaRondaRemoto()
                    End If
                ElseIf ValorCartaMano3JugadaJugador = ValorCartaMano3JugadaCompu Then
                    TexMano3.Text = Iguales
                    If TexMano1.Text = EqtPC.Text Then
                        SubEnviarRemoto("GanoRemotoM1GanoM3Iguales")
                        SubPuntosTrucoRemoto(TexComputadora)
                        If FinJuego = False Then
                            SubMensajeSonoro("Error")
                            BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
                            FrmFinRondaRemoto.EqtMensaje.Text = "Qué mala suerte!! Perdiste el truco por primera." & vbCrLf & " Presiona el botón deseado, que terminó la ronda.."
                            FrmFinRondaRemoto.ShowDialog()
                            SubProximaRondaRemoto()
                        End If
                    ElseIf TexMano1.Text = Iguales Then
                        ' ValorQuienMano holds the name of the player who is mano. It is compared
                        ' with EqtPC.Text to choose which side scores and which command is sent.
                        If ValorQuienMano = EqtPC.Text Then
                            SubEnviarRemoto("GanoRemotoM1M2M3IgualesMano")
                            SubPuntosTrucoRemoto(TexComputadora)
                        Else
                            SubEnviarRemoto("GanoLocalM1M2M3IgualesMano")
                            SubPuntosTrucoRemoto(TexJugador)
                        End If
                        If FinJuego = False Then
                            If ValorQuienMano = EqtPC.Text Then
                                SubMensajeSonoro("Error")
                                FrmFinRondaRemoto.EqtMensaje.Text = CmtTresIguales & Trim(EqtPC.Text) & " te ganó el truco por mano!!" & vbCrLf & " Presiona el botón deseado, que terminó la ronda.."
                            Else
                                SubMensajeSonoro("menu")
                                FrmFinRondaRemoto.EqtMensaje.Text = "Las tres manos fueron empate!! Con suerte cualquiera. Le ganaste el truco a " & Trim(EqtPC.Text) & " por mano." & vbCrLf & " Presiona el botón deseado, que terminó la ronda.."
                            End If
                            BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
                            FrmFinRondaRemoto.ShowDialog()
                            SubProximaRondaRemoto()
                        End If
                    Else
                        SubEnviarRemoto("GanoLocalM1GanoM3Iguales")
                        SubPuntosTrucoRemoto(TexJugador)
                        If FinJuego = False Then
                            SubMensajeSonoro("menu")
                            BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
                            FrmFinRondaRemoto.EqtMensaje.Text = "Genio!! Le ganaste el truco a " & Trim(EqtPC.Text) & "!!" & vbCrLf & " Presiona el botón deseado, que terminó la ronda.."
                            FrmFinRondaRemoto.ShowDialog()
                            SubProximaRondaRemoto()
                        End If
                    End If
                Else
                    ' The local side had the lower value in hand three and wins the round.
                    TexMano3.Text = JugadorActivo
                    SubEnviarRemoto("GanoLocalM1M2CadaUnoM3Gano")
                    SubPuntosTrucoRemoto(TexJugador)
                    If FinJuego = False Then
                        SubMensajeSonoro("menu")
                        BarraEstado.Items(0).Text = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
                        FrmFinRondaRemoto.EqtMensaje.Text = "Bien!! ¡Le ganaste el truco a " & Trim(EqtPC.Text) & "!." & vbCrLf & " Presiona el botón deseado, que terminó la ronda.."
                        FrmFinRondaRemoto.ShowDialog()
                        SubProximaRondaRemoto()
                    End If
                End If
            Else
                ' Only a missing remote card triggers the wait-and-notify step. If the local card
                ' is the one missing, nothing happens until it is played.
                If ValorCartaMano3JugadaCompu = 40 Then
                    BarraEstado.Items(0).Text = Esperarespuesta & """" & "tercera mano" & """"
                    SubEnviarRemoto("JugarRemotoMano3")
                End If
            End If
        End If
    End Sub

End Class
