Friend Class TrucoTantoRemoto

    'El TrucoTantoRemoto está encargado de gestionar las respuestas al Truco,
    'Re-Truco, Vale 4 y de Hablar o No Hablar el tanto

    Private Sub TrucoTantoRemoto_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        CancelarTruco2 = False
        Visible = True
    End Sub

    Private Sub BtnSi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSi.Click
        Dim CantoP As String
        'Esto se llama cuando Querés el Truco y hay que aumentar el contador de la variable
        'y luego incrementa IRTrarActivo para que CancelarTruco corte, y la Linea de Arriba 
        'actualice correctamente
        CantoP = CantoTruco
        ' Each accept moves the bet up one level. Any value other than these three is left
        ' unchanged.
        Select Case CantoP
            Case "Nada"
                CantoTruco = "Truco"
            Case "Truco"
                CantoTruco = "Re-Truco"
            Case "Re-Truco"
                CantoTruco = "Vale 4"
        End Select

        'Esto SERVIRIA para continuar el Canto del Re-Truco y el Vale 4 que comenzó el
        'JugadorActivo (o sea el que cantó Truco)
        QuienCantaTruco = JugadorActivo

        ' The label text must have at least 7 characters, or Right gets a negative length and
        ' throws. The text after "Cantó: " is sent inside a second pair of marks, as the
        ' receiver reads it: "¡Truco!" goes as "Querer¡¡Truco!!".
        SubEnviarRemoto("Querer¡" & Microsoft.VisualBasic.Right(EqtTruco.Text, Len(EqtTruco.Text) - 7) & "!")

        If Retruque = True Then
            Retruque = False
            If TrucoTec.BtnMazo.Enabled = True Then
                TrucoTec.BarraEstado.Items(0).Text = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
            Else
                SubMensajeEstadoEsperarMensaje()
            End If
        Else
            'Esto es para que espere la carta del oponente luego de apretar "Quiero"
            SubMensajeEstadoEsperarJugada()
            SubEnviarRemoto("LuegoTrucoActivarCartas")
        End If

        Close()

    End Sub

    Private Sub BtnNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnNo.Click
        Dim mensajeTemp As String
        'Esto se llama cuando te retrucaron y abandonas la mano
        Visible = False

        TrucoTec.Activate()

        ' Mid from position 8 takes the same part of the label that BtnSi sends after "Querer".
        mensajeTemp = Mid(EqtTruco.Text, 8, Len(EqtTruco.Text) - 7) & " no querido. "

        SubEnviarRemoto("GanoRemotoCantoTrucoNoQuerido")
        TrucoTec.SubPuntosTrucoRemoto(TrucoTec.TexComputadora)

        ' When FinJuego is set, no round-end message is shown and no next round starts.
        If FinJuego = False Then
            With FrmFinRondaRemoto
                ' Rnd gives a value in [0, 1). The first matching Case wins, so 0.2 and 0.4 both
                ' fall in the second branch. Each message has about a one-in-five chance.
                Select Case CSng(Rnd())
                    Case Is < 0.2F
                        .EqtMensaje.Text = mensajeTemp & "Te achicaste!! Presiona el botón deseado, que terminó la ronda.."
                    Case 0.2F To 0.4F
                        .EqtMensaje.Text = mensajeTemp & "No te gustó?! Presiona el botón deseado, que terminó la ronda.."
                    Case 0.4F To 0.6F
                        .EqtMensaje.Text = mensajeTemp & "Te sentis bien?? Presiona el botón deseado, que terminó la ronda.."
                    Case 0.6F To 0.8F
                        .EqtMensaje.Text = mensajeTemp & "Te asustaste!! Presiona el botón deseado, que terminó la ronda.."
                    Case Else
                        .EqtMensaje.Text = mensajeTemp & "Es mucho para ti?! Presiona el botón deseado, que terminó la ronda.."
                End Select
                ' ShowDialog blocks, so the next round starts only after this message is closed.
                .ShowDialog()
            End With

            TrucoTec.SubProximaRondaRemoto()
        End If
        Close()

    End Sub

    ''' <summary>
    ''' This toggles Retruque rather than setting it, so two raises in a row leave it False.
    ''' </summary>
    Private Sub BtnReCanto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnReCanto.Click
        If Retruque = True Then
            Retruque = False
        Else
            Retruque = True
        End If
        ' This compares against the exact text, including the "&" accelerator.
        If BtnReCanto.Text = "&Re-Truco" Then
            SubEnviarRemoto("RetrucaReTruco")
            CantoTruco = "Truco"
        Else
            SubEnviarRemoto("RetrucaVale4")
            CantoTruco = "Re-Truco"
        End If
        DesactivarArrastrarCarta = True
        TrucoTec.SubHabilitarMouseCarta(Cursors.Default)
        TrucoTec.BarraEstado.Items(0).Text = "Debes esperar la contestación de " & Trim(TrucoTec.EqtPC.Text) & ".."
        Close()

    End Sub

    Private Sub BtnPrimeroTanto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPrimeroTanto.Click
        'Esto es para que cuando hablas el tanto primero, puedas
        'cantar encima de el (del tanto) el Re-Truco y el Vale 4
        CantoTantoPrimeroJugador = True

        'EsteJugador cantó el TANTO primero, PARA QUE NO LE
        'APAREZCAN LOS BOTONES Quiero, No Quiero, Re-Truco y
        'Vale 4; puesto que estaríamos asumiendo que el que
        'canta tanto primero ERA EL OTRO JUGADOR, no SUB... NO es asi!
        EsteJugadorCantoTantoPrimero = True

        With TrucoTec
            .BtnEnvido.Enabled = True
            .BtnRealEnvido.Enabled = True
            .BtnFaltaEnvido.Enabled = True
            If .MenuFlorSi.Checked = True Then .BtnFlor.Enabled = True
        End With
        Close()

    End Sub
End Class
