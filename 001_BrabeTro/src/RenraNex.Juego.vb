' Runs one hand-based card game on the form: starting a game, drawing cards, dealing the opening
' hand, taking bets and insurance, and ending a game with its score. MenuNuevo_Click sets the
' starting credit and calls SubNuevaJugada, which resets the table and card counters before cards
' are dealt through SubGenerarCartas. The score, credit and hand totals are stored in the form's
' text boxes, and later steps read them back with Val. Card draws must run in order, because each
' one moves the shared counter NumeroCartaRepartida to the new card. Ending a game can save the
' score to a Puntajes table that is kept to at most ten rows.
Option Strict Off
Option Explicit On

Partial Friend Class RenraNex
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one new card into the next slot of Cartas and advances NumeroCartaRepartida to it.
    ''' SubNuevaJugada sets the counter to 1, so the first card of a hand goes into slot 2. The draw
    ''' is repeated until its value differs from every card already dealt in the hand.
    ''' </summary>
    Public Sub SubGenerarCartas()
        Dim Repetida As Boolean

        NumeroCartaRepartida = NumeroCartaRepartida + 1
        Do
            Repetida = False
            ' Int(Rnd()*100) gives 0 to 99, and dividing by 99/51 (about 1.94) scales that to 0 to
            ' 51, which matches the indexes of ValoresCartas. For example, 99 becomes 51 and 50
            ' becomes about 25.76 before it is stored.
            Cartas(NumeroCartaRepartida) = Int(Rnd() * 100) / (99 / 51)
            ' The check covers slots 2 through the previous slot, which are all the cards dealt so
            ' far. For the first card the range is 2 To 1, so the loop does not run.
            For Variable As Integer = 2 To CByte(NumeroCartaRepartida - 1)
                If Cartas(NumeroCartaRepartida) = Cartas(Variable) Then Repetida = True
            Next Variable
            If Repetida = False Then Exit Do
        Loop

        SubSonidoMovimientoCarta()
    End Sub

    ''' <summary>
    ''' Paints the winner's box green and the loser's red; the box that does not play stays plain.
    ''' </summary>
    Private Sub SubFondoGanador(ByRef TexGanador As TextBox, ByRef TexPerdedor As TextBox, ByRef TexNoJuega As TextBox)

        ' Each box is passed ByRef, so the colours are set on the form's own controls.
        TexGanador.BackColor = System.Drawing.Color.LightGreen
        TexPerdedor.BackColor = System.Drawing.Color.LightSalmon
        TexNoJuega.BackColor = System.Drawing.SystemColors.Window

    End Sub

    ''' <summary>
    ''' Shows the named picture in ImagenJugadorPC, places it at a fixed spot for that picture, and
    ''' colours the score boxes to match the outcome.
    ''' </summary>
    Private Sub SubColocarGrafico(ByRef Grafico As String, Optional ByRef Jugada2 As Boolean = False)

        Try
            With ImagenJugadorPC
                .Visible = False
                ' The path is built with backslashes and then changed to the platform's separator
                ' character. If the file cannot be loaded, the picture stays hidden because
                ' Visible was set to False before the load.
                .Image = Image.FromFile((Application.StartupPath() & "\" & Grafico & ".gif").Replace("\", IO.Path.DirectorySeparatorChar))
                .Visible = True
                Select Case Grafico
                    Case "Ganar"
                        .Left = 625
                        .Top = 5
                        ' For "Ganar", the bank's score box is marked as the winner and the main
                        ' hand's box as the loser.
                        SubFondoGanador(TexPuntoBanca, TexPuntoJugador, TexPuntoJugadorPar)
                    Case "Perder"
                        .Left = 632
                        .Top = 25
                        ' For "Perder", Jugada2 decides which hand is marked green: the main hand
                        ' by default, or the pair hand when Jugada2 is True.
                        If Jugada2 = False Then
                            SubFondoGanador(TexPuntoJugador, TexPuntoBanca, TexPuntoJugadorPar)
                        Else
                            SubFondoGanador(TexPuntoJugadorPar, TexPuntoBanca, TexPuntoJugador)
                        End If
                    Case "Fin"
                        .Left = 637
                        .Top = 16
                    ' Any other picture name, such as "Carta" from SubNuevaJugada, also clears all
                    ' three outcome colours.
                    Case Else
                        .Left = 611
                        .Top = 5

                        TexPuntoJugador.BackColor = System.Drawing.SystemColors.Window
                        TexPuntoBanca.BackColor = System.Drawing.SystemColors.Window
                        TexPuntoJugadorPar.BackColor = System.Drawing.SystemColors.Window
                End Select
            End With

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix RenraNex 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' If a game is still in progress, closing the window goes through the normal end-of-game
    ''' prompt first.
    ''' </summary>
    Private Sub RenraNex_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If MenuFin.Enabled = True Then
            ' Salir makes MenuFin_Click ask about quitting, and MenuFin_Click sets it back to
            ' False.
            Salir = True
            MenuFin_Click(MenuFin, New System.EventArgs())
            ' MenuFin stays enabled only when the user declines, because SubInicializacionJuego
            ' disables it on confirmation. In that case the close is cancelled.
            If MenuFin.Enabled = True Then e.Cancel = True
        End If

    End Sub

    Private Sub RenraNex_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try

            Dim Fila As DataRow

            Cursor = Cursors.WaitCursor

            ' Seeds the random generator from the current milliseconds so that each run draws a
            ' different sequence of cards.
            Randomize(System.DateTime.Now.Millisecond)

            WebPropaganda.Navigate("http://www.telterix.example/propaganda3.htm")

            SubAbrirTablaBD("SELECT * FROM Configuracion")
            ' Only the first row of Configuracion is read. The Multimedia text must convert to a
            ' Boolean, and the Skin text must convert to an Integer.
            Fila = TTabla.Rows(0)

            MenuMultimediaVozSi.Checked = CType(Fila("Multimedia").ToString(), Boolean)
            MenuMultimediaVozNo.Checked = Not CType(Fila("Multimedia").ToString(), Boolean)

            ' A Skin value outside 1 to 4 leaves the background as it is.
            Select Case CType(Fila("Skin").ToString(), Integer)
                Case 1
                    MenuImagenFondo1_Click(MenuImagenFondo1, New System.EventArgs())
                Case 2
                    MenuImagenFondo2_Click(MenuImagenFondo2, New System.EventArgs())
                Case 3
                    MenuImagenFondo3_Click(MenuImagenFondo3, New System.EventArgs())
                Case 4
                    MenuSinImagenFondo_Click(MenuSinImagenFondo, New System.EventArgs())
            End Select

            ' The main form is shown before the modal player dialog so it appears behind that
            ' dialog.
            Show()

            frmJugador.ShowDialog()
            BtnJugador.Focus()

            TexEstado.Text = "Con F5 o menú ""Juego>Nuevo juego"" comienzas el juego"

            ' Card scores for indexes 0 to 51 are stored as four runs of 13. Within each run the
            ' values are 2 to 10, then 11, then three more 10s. For example, index 22 is the tenth
            ' entry of the second run and scores 11, and index 25 scores 10.
            ValoresCartas(0) = 2
            ValoresCartas(1) = 3
            ValoresCartas(2) = 4
            ValoresCartas(3) = 5
            ValoresCartas(4) = 6
            ValoresCartas(5) = 7
            ValoresCartas(6) = 8
            ValoresCartas(7) = 9
            ValoresCartas(8) = 10
            ValoresCartas(9) = 11
            ValoresCartas(10) = 10
            ValoresCartas(11) = 10
            ValoresCartas(12) = 10
            ValoresCartas(13) = 2
            ValoresCartas(14) = 3
            ValoresCartas(15) = 4
            ValoresCartas(16) = 5
            ValoresCartas(17) = 6
            ValoresCartas(18) = 7
            ValoresCartas(19) = 8
            ValoresCartas(20) = 9
            ValoresCartas(21) = 10
            ValoresCartas(22) = 11
            ValoresCartas(23) = 10
            ValoresCartas(24) = 10
            ValoresCartas(25) = 10
            ValoresCartas(26) = 2
            ValoresCartas(27) = 3
            ValoresCartas(28) = 4
            ValoresCartas(29) = 5
            ValoresCartas(30) = 6
            ValoresCartas(31) = 7
            ValoresCartas(32) = 8
            ValoresCartas(33) = 9
            ValoresCartas(34) = 10
            ValoresCartas(35) = 11
            ValoresCartas(36) = 10
            ValoresCartas(37) = 10
            ValoresCartas(38) = 10
            ValoresCartas(39) = 2
            ValoresCartas(40) = 3
            ValoresCartas(41) = 4
            ValoresCartas(42) = 5
            ValoresCartas(43) = 6
            ValoresCartas(44) = 7
            ValoresCartas(45) = 8
            ValoresCartas(46) = 9
            ValoresCartas(47) = 10
            ValoresCartas(48) = 11
            ValoresCartas(49) = 10
            ValoresCartas(50) = 10
            ValoresCartas(51) = 10

            ' F1 help on this form opens the table of contents of Ayuda.chm in the startup folder.
            Ayuda.HelpNamespace = Application.StartupPath & "\Ayuda.chm"
            Ayuda.SetHelpNavigator(Me, HelpNavigator.TableOfContents)

            Cursor = Cursors.Default

        Catch ex As Exception
            Cursor = Cursors.Default

            MessageBox.Show(ex.Message, "TelteRix RenraNex 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' If loading fails, the voice option is turned off and the second background is used,
            ' so the form is still usable.
            MenuMultimediaVozNo.Checked = True
            MenuMultimediaVozSi.Checked = False

            MenuImagenFondo2_Click(MenuImagenFondo2, New System.EventArgs())
        End Try

    End Sub

    Public Sub MenuAcerca_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuAcerca.Click
        frmVersion.ShowDialog()
    End Sub

    Public Sub MenuAyuda_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuAyuda.Click
        Try
            Help.ShowHelp(Me, "file://" & Application.StartupPath & "\Ayuda.chm")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix RenraNex 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all three credit menu items. The clicked item's text identifies it, and
    ''' the last 12 characters are compared, for example "&amp;80 créditos".
    ''' </summary>
    Public Sub MenuCredito80_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuCredito80.Click, MenuCredito120.Click, MenuCredito180.Click

        MenuCredito80.Checked = False
        MenuCredito120.Checked = False
        MenuCredito180.Checked = False

        If eventSender.ToString.Substring(eventSender.ToString.Length - 12) = "&80 créditos" Then
            MenuCredito80.Checked = True
        ElseIf eventSender.ToString.Substring(eventSender.ToString.Length - 12) = "120 créditos" Then
            MenuCredito120.Checked = True
        Else
            MenuCredito180.Checked = True
        End If

        ' The current credit is recalculated after the check marks change.
        GlbCreditoActual = FnCreditoInicial()

    End Sub

    Public Sub MenuFin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuFin.Click

        Dim ContadorTabla As Integer
        Dim Mensaje As String
        Dim PuntajeJugador As Integer
        Dim FilaTabla As DataRow

        ' SeRegistro is cleared so that only a score saved during this call can open the score
        ' table afterwards.
        SeRegistro = False

        TexEstado.Text = "Has decidido finalizar el juego. Presiona el botón deseado."

        Try
            If Salir Then
                Mensaje = "¿Deseas Finalizar el juego en curso y Salir?"
            Else
                Mensaje = "¿Deseas Finalizar el juego en curso?"
            End If

            If FnLlamarPregunta(Mensaje) = True Then

                SubAbrirTablaBD("SELECT * FROM Puntajes ORDER BY Puntaje DESC")

                ' A score is saved only when more than one hand was played and the score box is
                ' not zero.
                If GlbCantidadJugadas > 1 And Val(TexPuntaje.Text) <> 0 Then

                    PuntajeJugador = TexPuntaje.Text

                    ' With fewer than ten saved scores, the new score is always added.
                    If TTabla.Rows.Count < 10 Then
                        SubRegistrarPuntaje(PuntajeJugador)
                        GlbPuntajeRojo = True
                        frmPuntaje.ShowDialog()
                    Else
                        ' The rows are sorted from highest to lowest score, so the first row lower
                        ' than the player's score means the score earns a place. Only one row is
                        ' added before the loop ends. The loop begins at row 1, so row 0 is not
                        ' compared.
                        For ContadorTabla = 1 To TTabla.Rows.Count - 1
                            FilaTabla = TTabla.Rows(ContadorTabla)
                            If CType(FilaTabla("Puntaje").ToString(), Integer) < PuntajeJugador Then
                                SubRegistrarPuntaje(PuntajeJugador)
                                Exit For
                            End If
                        Next ContadorTabla

                        ' The new row can bring the table to 11 rows. SubRegistrarPuntaje reloads
                        ' the table in id order, so it is loaded again by score, which puts the
                        ' lowest score last.
                        If TTabla.Rows.Count > 10 Then
                            SubAbrirTablaBD("SELECT * FROM Puntajes ORDER BY Puntaje DESC")
                            Do
                                FilaTabla = TTabla.Rows(TTabla.Rows.Count - 1)
                                ' Delete only marks the row. Update writes the deletion to the
                                ' database, and AcceptChanges removes the row from Rows so that
                                ' Count goes down and the loop can end. For example, 11 rows take
                                ' one pass to reach 10.
                                FilaTabla.Delete()
                                BDTabla.Update(TTabla)
                                TTabla.AcceptChanges()
                            Loop While TTabla.Rows.Count > 10
                        End If

                        If SeRegistro Then
                            GlbPuntajeRojo = True
                            frmPuntaje.ShowDialog()
                        End If

                    End If
                End If

                ' The player's data is saved before this reset, because SubRegistrarPuntaje reads
                ' the credit and hand count from the text boxes that the reset clears.
                SubInicializacionJuego()

                TexGanador.Text = ""
                TexApuesta.Text = "0"
                TexApuestaPar.Text = "0"
                TexApuestaSeguro.Text = "0"
                TexPuntoJugador.Text = "0"
                TexPuntoJugadorPar.Text = "0"
                TexPuntoBanca.Text = "0"

                ImagenJugadorPC.Visible = False

            Else

                TexEstado.Text = "Tienes apostar o pedir carta, realizando clic sobre los Botones habilitados"

            End If

            Salir = False
            Exit Sub

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix RenraNex 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the form to its idle state. Disabling MenuFin here is how FormClosing can tell that
    ''' no game is in progress.
    ''' </summary>
    Private Sub SubInicializacionJuego()

        BtnPedir.Enabled = False
        BtnDetener.Enabled = False
        BtnPar.Enabled = False
        BtnSeguro.Enabled = False
        BtnApostar.Enabled = False
        BtnApuestaDoble.Enabled = False
        MenuNuevo.Enabled = True
        MenuCreditos.Enabled = True
        MenuFin.Enabled = False
        CartaFondo.Visible = False

        TexJugada.Text = ""
        TexCredito.Text = ""
        TexPuntaje.Text = ""
        TexEstado.Text = "Con F5 o menú ""Juego>Nuevo juego"" comienzas el juego"
    End Sub

    ''' <summary>
    ''' Adds one score row and writes it to the database. SeRegistro becomes True only when the
    ''' write succeeds. The argument is passed ByRef but is not changed.
    ''' </summary>
    Private Sub SubRegistrarPuntaje(ByRef VariablePuntaje As Integer)

        Try
            Dim IdMayor As Integer
            Dim FilaTT As DataRow
            Dim FilaTabla As DataRow

            IdMayor = 0

            ' Sorting by idNumeric from highest down puts the largest id in row 0. The new id is
            ' that value plus one, for example 7 gives 8, and an empty table starts at 1.
            SubAbrirTablaBD("SELECT * FROM Puntajes ORDER BY idNumeric DESC")
            FilaTabla = TTabla.NewRow
            If TTabla.Rows.Count <> 0 Then
                FilaTT = TTabla.Rows(0)
                IdMayor = CType(FilaTT("idNumeric").ToString(), Integer)
            End If

            FilaTabla("idNumeric") = IdMayor + 1
            FilaTabla("Puntaje") = VariablePuntaje
            FilaTabla("Nombre") = JugadorActivo
            ' Credit and hand count are read from the text boxes, so both must still hold numeric
            ' text when this runs.
            FilaTabla("Credito") = CType(TexCredito.Text, Single)
            FilaTabla("CreditoInicial") = GlbCreditoActual
            FilaTabla("Jugadas") = CType(TexJugada.Text, Single)

            TTabla.Rows.Add(FilaTabla)

            BDTabla.Update(TTabla)
            TTabla.AcceptChanges()

            SeRegistro = True

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix RenraNex 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Public Sub MenuTelteRix_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuTelteRix.Click
        Try
            Call Process.Start("http://www.juegos.example/")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix RenraNex 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a game: it sets the starting credit and counter, switches the menus to the playing
    ''' state, and opens the first hand.
    ''' </summary>
    Public Sub MenuNuevo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuNuevo.Click
        TexCredito.Text = Str(FnCreditoInicial())
        GlbCreditoActual = FnCreditoInicial()
        TexEstado.Text = "Tienes apostar o pedir carta, realizando clic sobre los Botones habilitados"
        ' The counter is set to 0 here because SubNuevaJugada adds one, so the first hand is
        ' number 1.
        GlbCantidadJugadas = 0
        MenuNuevo.Enabled = False
        MenuFin.Enabled = True
        CartaFondo.Visible = True

        SubNuevaJugada()
    End Sub

    ''' <summary>
    ''' Opens the next hand, or ends the game when the credit is zero. Both paths then clear the
    ''' outcome colours and the bet and total boxes.
    ''' </summary>
    Private Sub SubNuevaJugada()

        If Val(TexCredito.Text) = 0 Then
            SubColocarGrafico("Fin")
            SubLlamarMensaje("Quedaste sin crédito. Perdiste! Je! Je!", "E")
            SubBorrarCartas()
            SubInicializacionJuego()
        Else
            ' The hand counter and score shown here are later used by MenuFin_Click when it
            ' decides whether to save a score.
            GlbCantidadJugadas = GlbCantidadJugadas + 1
            TexJugada.Text = Str(GlbCantidadJugadas)
            TexPuntaje.Text = Str(FnPuntaje())
            EtqMesaJugador2.Text = ""
            EtqJugador.Text = "Tanto " & JugadorActivo

            ' Resetting the caption makes BtnApostar_Click treat the next clicks as main-bet
            ' clicks.
            BtnApostar.Text = "&Apostar"
            BtnApuestaDoble.Enabled = False
            BtnPar.Enabled = False

            ApuestaSeguro = False
            ApuestaDoble = False
            ApuestaDoblePar = False

            BtnPedir.Enabled = False
            BtnDetener.Enabled = False

            MenuCreditos.Enabled = False

            ApuestaDoble = False

            ' Slot 1 is the starting point, so the first SubGenerarCartas call puts a card in slot
            ' 2. Each hand's picture counter also starts at its first of 12 boxes.
            NumeroCartaRepartida = 1

            NumeroCartaJugada1 = 1
            NumeroCartaJugada2 = 1
            NumeroCartaBanca = 1

            SubBorrarCartas()
            SubColocarGrafico("Carta")

            BtnApostar.Enabled = True
            SubMensajeSonoro("Apostar")
        End If

        TexPuntoJugador.BackColor = System.Drawing.SystemColors.Window
        TexPuntoJugadorPar.BackColor = System.Drawing.SystemColors.Window
        TexPuntoBanca.BackColor = System.Drawing.SystemColors.Window

        TexGanador.Text = ""
        TexApuesta.Text = "0"
        TexApuestaPar.Text = "0"
        TexApuestaSeguro.Text = "0"
        TexPuntoJugador.Text = "0"
        TexPuntoJugadorPar.Text = "0"
        TexPuntoBanca.Text = "0"

    End Sub

    ''' <summary>
    ''' Hides and clears all 12 card boxes of the bank, the main hand and the pair hand. Each
    ''' control array is indexed from 1 to 12.
    ''' </summary>
    Private Sub SubBorrarCartas()
        Dim Contador As Short

        For Contador = 1 To 12
            CartaBanca(Contador).Image = Nothing
            CartaBanca(Contador).Visible = False
        Next Contador

        For Contador = 1 To 12
            CartaJugada1(Contador).Image = Nothing
            CartaJugada1(Contador).Visible = False
        Next Contador

        For Contador = 1 To 12
            CartaJugada2(Contador).Image = Nothing
            CartaJugada2(Contador).Visible = False
        Next Contador
    End Sub

    ''' <summary>
    ''' Deals the opening cards: one to the bank, then two to the main hand. After each
    ''' SubGenerarCartas call, NumeroCartaRepartida points at the card just drawn, and its index
    ''' also names the card's picture file, for example Cartas\17.jpg.
    ''' </summary>
    Private Sub SubInicioJuego()

        SubGenerarCartas()

        CartaBanca(NumeroCartaBanca).Image = Image.FromFile((Application.StartupPath() & "\Cartas\" & Cartas(NumeroCartaRepartida) & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        CartaBanca(NumeroCartaBanca).Visible = True

        ' Insurance is offered only when the bank's first card scores 11 and some credit is left.
        If Val(TexCredito.Text) <> 0 And ValoresCartas(Cartas(NumeroCartaRepartida)) = 11 Then BtnSeguro.Enabled = True

        TexPuntoBanca.Text = Str(ValoresCartas(Cartas(NumeroCartaRepartida)))

        SubGenerarCartas()

        CartaJugada1(NumeroCartaJugada1).Image = Image.FromFile((Application.StartupPath() & "\Cartas\" & Cartas(NumeroCartaRepartida) & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        CartaJugada1(NumeroCartaJugada1).Visible = True

        SubGenerarCartas()

        NumeroCartaJugada1 = NumeroCartaJugada1 + 1
        CartaJugada1(NumeroCartaJugada1).Image = Image.FromFile((Application.StartupPath() & "\Cartas\" & Cartas(NumeroCartaRepartida) & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        CartaJugada1(NumeroCartaJugada1).Visible = True

        ' The last two cards drawn are the player's, so their scores are added. For example,
        ' indexes 9 and 22 score 11 each.
        TexPuntoJugador.Text = Str(ValoresCartas(Cartas(NumeroCartaRepartida)) + ValoresCartas(Cartas(NumeroCartaRepartida - 1)))

        ' Two cards scoring 11 would total 22, so that total is shown as 12.
        If Val(TexPuntoJugador.Text) = 22 Then TexPuntoJugador.Text = "12"

        ' Doubling is offered only on an opening total of 9, 10 or 11.
        If Val(TexCredito.Text) <> 0 And (Val(TexPuntoJugador.Text) = 9 Or Val(TexPuntoJugador.Text) = 10 Or Val(TexPuntoJugador.Text) = 11) Then BtnApuestaDoble.Enabled = True

        ' A pair split is offered when the two cards have equal scores, not only equal indexes.
        ' For example, indexes 10 and 23 both score 10.
        If Val(TexCredito.Text) <> 0 And ValoresCartas(Cartas(NumeroCartaRepartida)) = ValoresCartas(Cartas(NumeroCartaRepartida - 1)) Then BtnPar.Enabled = True

    End Sub

    Public Sub MenuPuntaje_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuPuntaje.Click
        frmPuntaje.ShowDialog()
    End Sub

    ''' <summary>
    ''' End stops the program at once, so FormClosing and its end-of-game prompt do not run.
    ''' </summary>
    Public Sub MenuSalir_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuSalir.Click
        End
    End Sub

    ''' <summary>
    ''' One button takes both kinds of bet, and its caption decides which kind. With "&amp;Apostar"
    ''' each click moves 2 from the credit to the main bet. With any other caption each click moves
    ''' 1 to insurance.
    ''' </summary>
    Private Sub BtnApostar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnApostar.Click
        If BtnApostar.Text = "&Apostar" Then
            ' When less than 2 credit is left, all of it is bet and the button is disabled. For
            ' example, credit 1 makes the bet grow by 1 and leaves credit 0.
            If Val(TexCredito.Text) - 2 < 0 Then
                TexApuesta.Text = Str(Val(TexApuesta.Text) + Val(TexCredito.Text))
                TexCredito.Text = "0"
                BtnApostar.Enabled = False
            Else
                TexApuesta.Text = Str(Val(TexApuesta.Text) + 2)
                TexCredito.Text = Str(Val(TexCredito.Text) - 2)
            End If

            ' Hitting or standing becomes possible only once something has been bet.
            If Val(TexApuesta.Text) <> 0 Then BtnPedir.Enabled = True
            If Val(TexApuesta.Text) <> 0 Then BtnDetener.Enabled = True

        Else

            ' With no credit left, no more insurance can be added.
            If Val(TexCredito.Text) - 1 < 0 Then
                BtnApostar.Enabled = False
            Else
                TexApuestaSeguro.Text = Str(Val(TexApuestaSeguro.Text) + 1)
                TexCredito.Text = Str(Val(TexCredito.Text) - 1)
            End If

            ' Insurance stops when it reaches half the main bet, e.g. bet 6 allows insurance 3 and bet 5 allows 2.
            If Val(TexApuestaSeguro.Text) >= Int(Val(TexApuesta.Text) / 2) Then BtnApostar.Enabled = False

            BtnPedir.Enabled = True
            BtnDetener.Enabled = True
        End If

    End Sub
End Class
