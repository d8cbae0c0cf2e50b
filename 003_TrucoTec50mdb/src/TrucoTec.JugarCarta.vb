' Handles the player's card play on this game window and the start of a network match. When a card
' is released, Carta_MouseUp decides whether it counts as played: either a right-click inside the
' drop area, or a card still sitting in one of the three hand slots. It records the play for the
' current hand (1, 2 or 3) in the shared Operacion object. Online, it then sends a "ManoN" message
' and hands off to SubArbitroConexion; offline, SubCerebro answers. Both Winsock handlers set
' Operacion.Conexion and raise a stored connection count.
Partial Friend Class TrucoTec
    Inherits System.Windows.Forms.Form

    Public WithEvents BtnCerrar As System.Windows.Forms.Button
    ''' <summary>
    ''' Winsock control carrying the text messages exchanged with the remote player; its connect and
    ''' connection-request events switch the form into network mode.
    ''' </summary>
    Public WithEvents ConexionIP As AxMSWinsockLib.AxWinsock
    ''' <summary>
    ''' Enabled by SubDevolverCarta after a card is dropped outside the play area.
    ''' </summary>
    Public WithEvents TiempoCarta As System.Windows.Forms.Timer
    Public WithEvents TexCanto As System.Windows.Forms.TextBox

    Private Sub Carta_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles Carta.MouseUp
        ' Carta is a control array, so the sender is mapped back to its index, which also selects
        ' the card's entry in Operacion.ValoresCartas.
        Dim Index As Short = Carta.GetIndex(eventSender)
        ' While Operacion.CantoTantoPrimeroJugador is set, releasing a card does nothing at all,
        ' not even a return to the hand.
        If Operacion.CantoTantoPrimeroJugador Then Exit Sub
        IndiceCarta = Index
        Dim PosicionCartaJugada As Integer
        ' Hand slots sit at Left 214, 317 and 421, and any other value falls to slot 3. For
        ' example, 317 gives slot 2, which is later sent as 5.
        Select Case CartaSeleccionadaIzq
            Case 214
                PosicionCartaJugada = 1
            Case 317
                PosicionCartaJugada = 2
            Case Else
                PosicionCartaJugada = 3
        End Select
        ' Checked after IndiceCarta is set, so a blocked release still changes which card the Sub
        ' helpers act on.
        If DesactivarArrastrarCarta Then Exit Sub
        With Carta(Index)
            ' A right-click only counts while a card is being dragged. A drop is accepted only if
            ' the card's top is strictly between 50 and 60 and its left strictly between 245 and
            ' 255; the same window applies for every hand.
            If eventArgs.Button = Windows.Forms.MouseButtons.Right And CartaSeleccionada Then
                CartaSeleccionada = False

                PosicionCartaX = 0
                PosicionCartaY = 0

                If NumeroMano = 1 Then
                    If .Top > 50 And .Top < 60 And .Left > 245 And .Left < 255 Then
                        Operacion.SubSonidoMovimientoCarta()

                        SubJugarCartaMano1()

                        If Operacion.Conexion Then
                            ' The slot number is shifted by 3 before sending. For example, slot 1
                            ' in the first hand sends "Mano14", and slot 3 sends "Mano16".
                            Dim Envio As String = "Mano1" & (PosicionCartaJugada + 3)

                            Operacion.SubEnviarRemoto(Envio)

                            SubHabilitarMouseCarta(Cursors.Hand)

                            ' Set before SubArbitroConexion so the local player cannot drag
                            ' another card while the peer's move is pending.
                            DesactivarArrastrarCarta = True
                            SubDesactivarCarta()
                            SubArbitroConexion()
                        Else
                            SubDesactivarCarta()
                            SubCerebro()
                        End If
                    Else
                        SubDevolverCarta()
                    End If
                ElseIf NumeroMano = 2 Then
                    If .Top > 50 And .Top < 60 And .Left > 245 And .Left < 255 Then
                        Operacion.SubSonidoMovimientoCarta()

                        SubJugarCartaMano2()

                        If Operacion.Conexion Then
                            Dim Envio As String = "Mano2" & (PosicionCartaJugada + 3)

                            Operacion.SubEnviarRemoto(Envio)

                            SubHabilitarMouseCarta(Cursors.Default)

                            DesactivarArrastrarCarta = True
                            SubDesactivarCarta()
                            SubArbitroConexion()
                        Else
                            SubDesactivarCarta()
                            SubCerebro()
                        End If
                    Else
                        SubDevolverCarta()
                    End If
                Else
                    If .Top > 50 And .Top < 60 And .Left > 245 And .Left < 255 Then
                        Operacion.SubSonidoMovimientoCarta()

                        SubJugarCartaMano3()

                        If Operacion.Conexion Then
                            Dim Envio As String = "Mano3" & (PosicionCartaJugada + 3)

                            Operacion.SubEnviarRemoto(Envio)

                            SubHabilitarMouseCarta(Cursors.Default)

                            DesactivarArrastrarCarta = True
                            SubDesactivarCarta()
                            SubArbitroConexion()
                        Else
                            SubDesactivarCarta()
                            SubCerebro()
                        End If
                    Else
                        SubDevolverCarta()
                    End If
                End If
            ' A card still at a slot position is played directly, without the drop-area test,
            ' whichever mouse button was used.
            ElseIf .Left = 214 Or .Left = 317 Or .Left = 421 Then
                Operacion.SubSonidoMovimientoCarta()

                If NumeroMano = 1 Then
                    SubJugarCartaMano1()
                    If Operacion.Conexion Then
                        Dim Envio As String = "Mano1" & (PosicionCartaJugada + 3)
                        Operacion.SubEnviarRemoto(Envio)
                    End If
                ElseIf NumeroMano = 2 Then
                    SubJugarCartaMano2()
                    If Operacion.Conexion Then
                        Dim Envio As String = "Mano2" & (PosicionCartaJugada + 3)
                        Operacion.SubEnviarRemoto(Envio)
                    End If
                Else
                    SubJugarCartaMano3()
                    If Operacion.Conexion Then
                        Dim Envio As String = "Mano3" & (PosicionCartaJugada + 3)
                        Operacion.SubEnviarRemoto(Envio)
                    End If
                End If

                ' After a direct play, the online and offline follow-ups are the same as in the
                ' drop branch.
                If Operacion.Conexion Then
                    DesactivarArrastrarCarta = True
                    SubHabilitarMouseCarta(Cursors.Default)

                    SubDesactivarCarta()
                    SubArbitroConexion()
                Else
                    SubDesactivarCarta()
                    SubCerebro()
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Stores the dropped card's current coordinates in the shared DistanciaX and DistanciaY
    ''' fields, then enables TiempoCarta, whose tick uses them.
    ''' </summary>
    Private Sub SubDevolverCarta()
        DistanciaX = Carta(IndiceCarta).Left
        DistanciaY = Carta(IndiceCarta).Top
        TiempoCarta.Enabled = True
    End Sub
    ''' <summary>
    ''' Each SubJugarCartaManoN records which slot was played and that card's value for its hand. It
    ''' moves the card with a hand-specific argument: 66, 243 or 418.
    ''' </summary>
    Private Sub SubJugarCartaMano1()
        Select Case CartaSeleccionadaIzq
            Case 214
                Operacion.NumeroCartaMano1JugadaJugador = 1
            Case 317
                Operacion.NumeroCartaMano1JugadaJugador = 2
            Case Else
                Operacion.NumeroCartaMano1JugadaJugador = 3
        End Select
        SubMoverCarta(IndiceCarta, 66)
        Operacion.ValorCartaMano1JugadaJugador = Operacion.ValoresCartas(IndiceCarta)

        ' Once the first card is played, the envido and flor buttons stay disabled for the rest of
        ' that deal here.
        BtnEnvido.Enabled = False
        BtnRealEnvido.Enabled = False
        BtnFaltaEnvido.Enabled = False
        BtnFlor.Enabled = False
    End Sub
    Private Sub SubJugarCartaMano2()
        Select Case CartaSeleccionadaIzq
            Case 214
                Operacion.NumeroCartaMano2JugadaJugador = 1
            Case 317
                Operacion.NumeroCartaMano2JugadaJugador = 2
            Case Else
                Operacion.NumeroCartaMano2JugadaJugador = 3
        End Select
        SubMoverCarta(IndiceCarta, 243)
        Operacion.ValorCartaMano2JugadaJugador = Operacion.ValoresCartas(IndiceCarta)
    End Sub
    Private Sub SubJugarCartaMano3()
        Select Case CartaSeleccionadaIzq
            Case 214
                Operacion.NumeroCartaMano3JugadaJugador = 1
            Case 317
                Operacion.NumeroCartaMano3JugadaJugador = 2
            Case Else
                Operacion.NumeroCartaMano3JugadaJugador = 3
        End Select
        SubMoverCarta(IndiceCarta, 418)
        Operacion.ValorCartaMano3JugadaJugador = Operacion.ValoresCartas(IndiceCarta)
        ' Only the third-hand play recalculates the tally shown by SubValorTantoMesa.
        SubValorTantoMesa(False)
    End Sub
    ''' <summary>
    ''' Raises a count stored in two places: the Numero column of the first Configuracion row, and
    ''' the third line of a text file in the Windows Fonts folder.
    ''' </summary>
    Private Sub SubUnaConexionMas()
        Dim LineaExtraida As String = ""
        Dim CantidadUsuariosParaAdmirar As Integer
        Dim NumeroSerieExtraido As String = ""

        Try
            ' In expert state, neither count changes.
            If Operacion.EstadoExperto = True Then Exit Sub

            Operacion.SubAbrirTblBD("SELECT * FROM Configuracion")
            With Operacion.TTbl.Rows(0)
                ' Rows(0) assumes Configuracion has at least one row. An empty table or a
                ' non-numeric Numero throws, and the Catch below reports it.
                CantidadUsuariosParaAdmirar = CInt(.Item("Numero").ToString)
                .Item("Numero") = (CantidadUsuariosParaAdmirar + 1)
            End With
            ' The database write is committed before the file is touched. If the file step later
            ' fails, the database count stays raised.
            Operacion.BDTbl.Update(Operacion.TTbl)
            Operacion.TTbl.AcceptChanges()


            FileOpen(1, IO.Path.Combine(Environment.GetEnvironmentVariable("windir"), "Fonts") & "\Vivaldii.txt", OpenMode.Input, OpenAccess.Default, OpenShare.Default)

            Input(1, LineaExtraida)
            Input(1, NumeroSerieExtraido)
            ' Reuses the variable, so the file's own value, not the database one, is what gets
            ' incremented and written back.
            Input(1, CantidadUsuariosParaAdmirar)
            ' FileClose with no arguments closes every file opened through FileOpen, including
            ' number 1.
            FileClose()


            ' Output mode recreates the file. The first two lines are written back unchanged, and
            ' only the third changes.
            FileOpen(2, IO.Path.Combine(Environment.GetEnvironmentVariable("windir"), "Fonts") & "\Vivaldii.txt", OpenMode.Output, OpenAccess.Default, OpenShare.Default)
            PrintLine(2, LineaExtraida)
            PrintLine(2, NumeroSerieExtraido)
            PrintLine(2, CantidadUsuariosParaAdmirar + 1)


            FileClose()
        Catch eccccccc As Exception
            MessageBox.Show(eccccccc.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the side that initiated the connection, once the server accepts.
    ''' </summary>
    Private Sub ConexionIP_ConnectEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ConexionIP.ConnectEvent
        EqtEstadoConexion.Text = "Estado: ¡CONECTADO AL SERVIDOR!"
        Operacion.Conexion = True
        TexCanto.Enabled = False
        ' Called after Conexion is set but without depending on it. It changes nothing when
        ' Operacion.EstadoExperto is true.
        SubUnaConexionMas()
        ImagenTrucoTec.Visible = True
        MenuContrincante.Enabled = False
        ImagenJugadorPC.Visible = False
        SubHabilitacionChat(True)
        ListaChat.Text = ""
        BtnCerrar_Click(BtnCerrar, New System.EventArgs)
        ' When a new game can start, or in expert state, the game starts at once. Otherwise the
        ' local name, points and flor setting are sent, and the status bar asks for activation.
        If MenuNuevoJuego.Enabled = True Or Operacion.EstadoExperto = True Then
            MenuNuevoJuego_Click(MenuNuevoJuego, New System.EventArgs)
        Else
            ' The name is padded with spaces to 30 characters, so "CantidadPuntos" always starts
            ' at a fixed offset after "NombreJugadorRemoto". A name over 30 characters makes Space
            ' receive a negative count.
            Dim Envio As String = "NombreJugadorRemoto" & Operacion.JugadorActivo & Space(30 - (Operacion.JugadorActivo.Length)) & "CantidadPuntos" & Operacion.CantidadPuntos & "MenuNuevoFalsoFlor" & MenuFlorSi.Checked
            Operacion.SubEnviarRemoto(Envio)
            BarraEstado.Items(0).Text = "Uno de los dos jugadores, o los dos, necesita ""activar"" TrucoTec"
        End If
    End Sub
    ''' <summary>
    ''' Runs on the listening side. The listener is closed first, because a Winsock control must not
    ''' be listening when Accept is called.
    ''' </summary>
    Private Sub ConexionIP_ConnectionRequest(ByVal eventSender As System.Object, ByVal eventArgs As AxMSWinsockLib.DMSWinsockControlEvents_ConnectionRequestEvent) Handles ConexionIP.ConnectionRequest
        Try
            ConexionIP.Close()
            ConexionIP.Accept(eventArgs.requestID)
            EqtEstadoConexion.Text = "Estado: ¡CONECTADO!"
            SubUnaConexionMas()
            ImagenTrucoTec.Visible = True
            MenuContrincante.Enabled = False
            Operacion.Conexion = True
            TexCanto.Enabled = False
            ImagenJugadorPC.Visible = False
            SubHabilitacionChat(True)
            ListaChat.Text = ""
            ' Unlike the connecting side, the accepting side blocks card dragging until the match
            ' logic enables it.
            DesactivarArrastrarCarta = True
            BtnCerrar_Click(BtnCerrar, New System.EventArgs)
        Catch eccc As Exception
            MessageBox.Show(eccc.Message, "TelteRix TrucoTec 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
