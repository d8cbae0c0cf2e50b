' Runs the player's in-round actions for a blackjack-style game (drawing a card, insurance and
' doubling), the menu options for background image, card sound and voice, and an expandable
' advertising browser. Drawing serves up to two hands: hand 1 shown in CartaJugada1 and a second
' hand in CartaJugada2, with NumeroCartaRepartida indexing the dealt cards in Cartas. Both totals
' are recomputed into text boxes after every card. Busts and automatic stands are handed on to
' BtnDetener_Click or SubNuevaJugada, and the ApuestaDoble and ApuestaDoblePar flags set by
' doubling decide when a hand stops drawing. Background choices are applied to this form and four
' other forms and saved in the first row of the Configuracion table.
Partial Friend Class RenraNex
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each click deals one card to the active hand and rebuilds that hand's total from Cartas and
    ''' ValoresCartas, counting an 11 as 1 when the total passes 21. Betting is locked as soon as a
    ''' card is requested.
    ''' </summary>
    Private Sub BtnPedir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPedir.Click
        BtnApostar.Enabled = False
        ' While the deal counter is still 1 no round has been dealt, so the click starts one
        ' instead of drawing.
        If NumeroCartaRepartida = 1 Then
            SubInicioJuego()
            CartaUltimaJugador = NumeroCartaRepartida
        Else
            Dim W1 As Integer
            Dim TextoMensaje As String
            Dim TextoMensaje1 As String
            ' NumeroCartaJugada1 holds 34 only after hand 1 has busted while a second hand exists
            ' (set further down), so from then on cards go to the second hand.
            If NumeroCartaJugada1 = 34 Then
                BtnApuestaDoble.Enabled = False
                SubGenerarCartas()
                ' NumeroCartaJugada2 points at the next free slot: the image goes there and the
                ' index advances afterwards, and a value of 1 is treated elsewhere as no second
                ' hand.
                CartaJugada2(NumeroCartaJugada2).Image = Image.FromFile((Application.StartupPath & "\Cartas\" & Cartas(NumeroCartaRepartida) & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
                CartaJugada2(NumeroCartaJugada2).Visible = True
                NumeroCartaJugada2 += 1
                CartaUltimaJugador = NumeroCartaRepartida
                ' The second hand's total is its opening card Cartas(4) plus every card dealt
                ' after CartaUltimaJugador1, the last card hand 1 received. For example, with hand
                ' 1 ending at index 6 and the deal now at 8, cards 4, 7 and 8 are counted.
                TexPuntoJugadorPar.Text = Str(ValoresCartas(Cartas(4)))
                For W1 = CartaUltimaJugador1 + 1 To NumeroCartaRepartida
                    TexPuntoJugadorPar.Text = Str(Val(TexPuntoJugadorPar.Text) + ValoresCartas(Cartas(W1)))
                Next
                ' Aces counted as 11 are demoted one at a time, 10 points each, stopping as soon
                ' as the total is 21 or less. For example, 11 + 9 + 5 = 25 becomes 15 after one
                ' demotion. The opening card Cartas(4) is checked first because the loop does not
                ' cover it.
                If Val(TexPuntoJugadorPar.Text) > 21 Then
                    If ValoresCartas(Cartas(4)) = 11 Then
                        TexPuntoJugadorPar.Text = Str(Val(TexPuntoJugadorPar.Text) - 10)
                    End If
                    If Val(TexPuntoJugadorPar.Text) > 21 Then
                        For W1 = CartaUltimaJugador1 + 1 To NumeroCartaRepartida
                            If ValoresCartas(Cartas(W1)) = 11 Then
                                TexPuntoJugadorPar.Text = Str(Val(TexPuntoJugadorPar.Text) - 10)
                                If Val(TexPuntoJugadorPar.Text) <= 21 Then Exit For
                            End If
                        Next
                    End If
                End If
                If Val(TexPuntoJugadorPar.Text) > 21 Then
                    ' The losing sound plays on about half of the busts, chosen by Rnd.
                    If Rnd() > 0.5 Then
                        TextoMensaje = "Perder"
                        SubMensajeSonoro(TextoMensaje)
                    End If
                    SubColocarGrafico("Ganar", 0)
                    TexGanador.Text = "Banca"
                    ' The message is shown only when hand 1 still carries a bet. With a bet or an
                    ' insurance bet the round goes through BtnDetener_Click, and a new round
                    ' starts directly only when neither remains.
                    If Val(TexApuesta.Text) <> 0 Then
                        TextoMensaje = "Ja! Ja! Te fuiste, perdiste! la ""Jugada 2""."
                        TextoMensaje1 = "E"
                        SubLlamarMensaje(TextoMensaje, TextoMensaje1)
                        BtnDetener_Click(BtnDetener, New System.EventArgs())
                    ElseIf Val(TexApuestaSeguro.Text) <> 0 Then
                        BtnDetener_Click(BtnDetener, New System.EventArgs())
                    Else
                        TextoMensaje1 = "Ja! Ja! Te fuiste, perdiste! la ""Jugada 2"" ¿Sabes jugar?"
                        TextoMensaje = "E"
                        SubLlamarMensaje(TextoMensaje1, TextoMensaje)
                        SubNuevaJugada()
                    End If
                ElseIf (ValoresCartas(Cartas(4)) = 11 Or ApuestaDoblePar) And NumeroCartaJugada2 = 3 Then
                    BtnDetener_Click(BtnDetener, New System.EventArgs())
                End If
            Else
                ' Once hand 1 draws, insurance, doubling and the BtnPar option stay off for the
                ' rest of this hand.
                BtnSeguro.Enabled = False
                BtnApuestaDoble.Enabled = False
                BtnPar.Enabled = False
                SubGenerarCartas()
                ' Unlike the second hand, this index is advanced before use, so it names the slot
                ' of the card just shown.
                NumeroCartaJugada1 = NumeroCartaJugada1 + 1
                CartaJugada1(NumeroCartaJugada1).Image = Image.FromFile((Application.StartupPath & "\Cartas\" & Cartas(NumeroCartaRepartida) & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
                CartaJugada1(NumeroCartaJugada1).Visible = True
                CartaUltimaJugador = NumeroCartaRepartida
                ' Recording hand 1's last deal index here is what lets the second-hand total skip
                ' hand 1's cards.
                CartaUltimaJugador1 = CShort(NumeroCartaRepartida)
                TexPuntoJugador.Text = "0"
                ' Hand 1 counts every dealt card from index 3 on, except index 4 when a second
                ' hand exists, since that card opens the second hand.
                For W1 = 3 To NumeroCartaRepartida
                    If Not (NumeroCartaJugada2 <> 1 And W1 = 4) Then
                        TexPuntoJugador.Text = Str(Val(TexPuntoJugador.Text) + ValoresCartas(Cartas(W1)))
                    End If
                Next
                If Val(TexPuntoJugador.Text) > 21 Then
                    For W1 = 3 To NumeroCartaRepartida
                        If (ValoresCartas(Cartas(W1)) = 11) And Not (NumeroCartaJugada2 <> 1 And W1 = 4) Then
                            TexPuntoJugador.Text = Str(Val(TexPuntoJugador.Text) - 10)
                            If Val(TexPuntoJugador.Text) <= 21 Then Exit For
                        End If
                    Next
                End If
                If Val(TexPuntoJugador.Text) > 21 Then
                    If Rnd() > 0.5 Then
                        TextoMensaje1 = "Perder"
                        SubMensajeSonoro(TextoMensaje1)
                    End If
                    ' Without a second hand the bust ends the round for the player. With an
                    ' insurance bet it still goes through BtnDetener_Click; otherwise a new round
                    ' starts.
                    If NumeroCartaJugada2 = 1 Then
                        TexGanador.Text = "Banca"
                        SubColocarGrafico("Ganar", 0)
                        If Val(TexApuestaSeguro.Text) <> 0 Then
                            BtnDetener_Click(BtnDetener, New System.EventArgs())
                        Else
                            TextoMensaje1 = "Jua! Jua! Perdiste! Te pasaste."
                            TextoMensaje = "E"
                            SubLlamarMensaje(TextoMensaje1, TextoMensaje)
                            SubNuevaJugada()
                        End If
                    Else
                        SubColocarGrafico("Ganar", 0)
                        TexGanador.Text = "Banca"
                        TextoMensaje1 = "Jua! Jua! Te pasaste perdiste! ""Jugada 1"" Sigue la ""Jugada 2""."
                        TextoMensaje = "E"
                        SubLlamarMensaje(TextoMensaje1, TextoMensaje)
                        If (Val(TexApuestaSeguro.Text) = 0) Then
                            For W1 = 1 To 12
                                CartaJugada1(W1).Image = Nothing
                            Next
                            TexApuesta.Text = "0"
                            TexPuntoJugador.Text = "0"
                        End If
                        SubColocarGrafico("Carta", 0)
                        NumeroCartaJugada1 = 34
                        ' The double button is offered again for the second hand when its total is
                        ' 9, 10 or 11.
                        If Val(TexPuntoJugadorPar.Text) = 9 Or Val(TexPuntoJugadorPar.Text) = 10 Or Val(TexPuntoJugadorPar.Text) = 11 Then BtnApuestaDoble.Enabled = True
                    End If
                ElseIf (((ValoresCartas(Cartas(3)) = 11 And NumeroCartaJugada2 = 2) Or ApuestaDoble) And NumeroCartaJugada1 = 3) Then
                    BtnDetener_Click(BtnDetener, New System.EventArgs())
                ElseIf ApuestaDoble And NumeroCartaJugada1 = 2 Then
                    If Val(TexPuntoJugadorPar.Text) = 9 Or Val(TexPuntoJugadorPar.Text) = 10 Or Val(TexPuntoJugadorPar.Text) = 11 Then BtnApuestaDoble.Enabled = True
                    BtnDetener_Click(BtnDetener, New System.EventArgs())
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Insurance takes two steps: this click only turns the bet button into the insurance bet and
    ''' sets ApuestaSeguro, disabling drawing and standing so the next action must be that button.
    ''' </summary>
    Private Sub BtnSeguro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSeguro.Click
        Dim TextoMensaje As String
        BtnApostar.Enabled = True
        BtnApostar.Text = "Apostar &Seguro"
        BtnPedir.Enabled = False
        BtnDetener.Enabled = False
        BtnSeguro.Enabled = False
        TextoMensaje = "Seguro"
        SubMensajeSonoro(TextoMensaje)
        ApuestaSeguro = True
    End Sub

    Private Sub BtnApuestaDoble_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnApuestaDoble.Click
        Dim TextoMensaje As String
        ' The extra stake for doubling equals the current TexApuesta amount; the string operand is
        ' converted to a number by Visual Basic. If credit is short, the whole remaining credit is
        ' added instead and credit drops to 0. For example, with credit 30 and bet 50 the bet
        ' becomes 80; with credit 100 and bet 50 it becomes 100 and credit 50.
        ' Hand 2, once hand 1 is finished, doubles its own bet.
        Dim Apuesta As TextBox = If(NumeroCartaJugada1 = 34, TexApuestaPar, TexApuesta)
        If Val(TexCredito.Text) - ((Val(Apuesta.Text) * 2) - Apuesta.Text) < 0 Then
            ' Whichever hand doubled gets its flag set, and BtnPedir_Click uses ApuestaDoble and
            ' ApuestaDoblePar to stand that hand automatically.
            If NumeroCartaJugada1 = 34 Then
                TexApuestaPar.Text = Str(Val(TexApuestaPar.Text) + Val(TexCredito.Text))
                ApuestaDoblePar = True
            Else
                TexApuesta.Text = Str(Val(TexApuesta.Text) + Val(TexCredito.Text))
                ApuestaDoble = True
            End If
            TexCredito.Text = "0"
        Else
            TexCredito.Text = Str(Val(TexCredito.Text) - ((Val(Apuesta.Text) * 2) - Apuesta.Text))
            If NumeroCartaJugada1 = 34 Then
                TexApuestaPar.Text = Str(Val(TexApuestaPar.Text) * 2)
                ApuestaDoblePar = True
            Else
                TexApuesta.Text = Str(Val(TexApuesta.Text) * 2)
                ApuestaDoble = True
            End If
        End If
        ' Doubling is allowed once per hand, and the BtnPar option is turned off along with it.
        BtnApuestaDoble.Enabled = False
        BtnPar.Enabled = False
        TextoMensaje = "Doble"
        SubMensajeSonoro(TextoMensaje)
    End Sub

    ''' <summary>
    ''' Each background option loads its image into this form and four other forms and keeps exactly
    ''' one of the four menu entries checked. It then saves a code to the configuration table: 1 to
    ''' 4 for these entries, 5 for a chosen file. The wait cursor covers the image loading.
    ''' </summary>
    Private Sub MenuImagenFondo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuImagenFondo1.Click
        Me.Cursor = Cursors.WaitCursor
        SubConfiguracionFondo("azul")
        MenuImagenFondo1.Checked = True
        MenuImagenFondo2.Checked = False
        MenuImagenFondo3.Checked = False
        MenuSinImagenFondo.Checked = False
        SubGuardarFondo(1)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The path is built with backslashes from the startup folder and then converted to the
    ''' platform's separator. Image.FromFile runs once per form, so each form gets its own Image. A
    ''' missing or unreadable file throws before any menu check is changed.
    ''' </summary>
    Private Sub SubConfiguracionFondo(ByVal Imagen As String)
        Me.BackgroundImage = Image.FromFile((Application.StartupPath & "\" & Imagen & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        frmJugador.BackgroundImage = Image.FromFile((Application.StartupPath & "\" & Imagen & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        frmMensaje.BackgroundImage = Image.FromFile((Application.StartupPath & "\" & Imagen & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        frmPregunta.BackgroundImage = Image.FromFile((Application.StartupPath & "\" & Imagen & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
        frmPuntaje.BackgroundImage = Image.FromFile((Application.StartupPath & "\" & Imagen & ".jpg").Replace("\", IO.Path.DirectorySeparatorChar))
    End Sub

    Private Sub MenuImagenFondo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuImagenFondo2.Click
        Me.Cursor = Cursors.WaitCursor
        SubConfiguracionFondo("colores")
        MenuImagenFondo1.Checked = False
        MenuImagenFondo2.Checked = True
        MenuImagenFondo3.Checked = False
        MenuSinImagenFondo.Checked = False
        SubGuardarFondo(2)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub MenuImagenFondo3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuImagenFondo3.Click
        Me.Cursor = Cursors.WaitCursor
        SubConfiguracionFondo("azul-negro")
        MenuImagenFondo1.Checked = False
        MenuImagenFondo2.Checked = False
        MenuImagenFondo3.Checked = True
        MenuSinImagenFondo.Checked = False
        SubGuardarFondo(3)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Removing the background clears the image on the same five forms and saves code 4.
    ''' </summary>
    Private Sub MenuSinImagenFondo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSinImagenFondo.Click
        Me.Cursor = Cursors.WaitCursor
        SubConfiguracionSinFondo()
        MenuImagenFondo1.Checked = False
        MenuImagenFondo2.Checked = False
        MenuImagenFondo3.Checked = False
        MenuSinImagenFondo.Checked = True
        SubGuardarFondo(4)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub SubConfiguracionSinFondo()
        Me.BackgroundImage = Nothing
        frmJugador.BackgroundImage = Nothing
        frmMensaje.BackgroundImage = Nothing
        frmPregunta.BackgroundImage = Nothing
        frmPuntaje.BackgroundImage = Nothing
    End Sub

    ''' <summary>
    ''' Only the first row of Configuracion is edited. BDTabla.Update writes the changed Skin value
    ''' back, and AcceptChanges then marks the row unchanged. An empty table or a failed write is
    ''' reported in a message box rather than thrown, so the background on screen can differ from
    ''' the stored one.
    ''' </summary>
    Private Sub SubGuardarFondo(ByVal Dato As Integer)
        Try
            SubAbrirTablaBD("SELECT * FROM Configuracion")
            Dim TF As DataRow
            TF = TTabla.Rows(0)
            TF("Skin") = Dato
            BDTabla.Update(TTabla)
            TTabla.AcceptChanges()
        Catch e As Exception
            MessageBox.Show(e.Message, "TelteRix RenraNex 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub MenuCartaSonidoSi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCartaSonidoSi.Click
        MenuCartaSonidoSi.Checked = True
        MenuCartaSonidoNo.Checked = False
    End Sub

    Private Sub MenuCartaSonidoNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuCartaSonidoNo.Click
        MenuCartaSonidoSi.Checked = False
        MenuCartaSonidoNo.Checked = True
    End Sub

    ''' <summary>
    ''' One handler serves both voice entries, telling them apart by whether the sender's ToString
    ''' ends in No. The choice is stored as the Si entry's checked state, True or False, through the
    ''' separate TTabla2 and BDTabla2 pair.
    ''' </summary>
    Private Sub MenuMultimediaVozSi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuMultimediaVozSi.Click, MenuMultimediaVozNo.Click
        Try
            If eventSender.ToString().Substring(eventSender.ToString().Length - 2) = "No" Then
                MenuMultimediaVozSi.Checked = False
                MenuMultimediaVozNo.Checked = True
            Else
                MenuMultimediaVozSi.Checked = True
                MenuMultimediaVozNo.Checked = False
            End If
            SubAbrirTablaBD2("SELECT * FROM Configuracion")
            Dim TF As DataRow
            TF = TTabla2.Rows(0)
            TF("Multimedia") = MenuMultimediaVozSi.Checked
            BDTabla2.Update(TTabla2)
            TTabla2.AcceptChanges()
        Catch e As Exception
            MessageBox.Show(e.Message, "TelteRix RenraNex 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The page opens with the system's default handler through Process.Start only if the player
    ''' answers yes in FnLlamarPregunta. A failure to start it is shown as a message.
    ''' </summary>
    Private Sub MenuDonacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuDonacion.Click
        Try
            Dim TextoMensaje As String
            TextoMensaje = "¿Desea donar dinero a TelteRix®?"
            If FnLlamarPregunta(TextoMensaje) Then
                System.Diagnostics.Process.Start("http://www.telterix.example/renranex.htm")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix RenraNex 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Moving the mouse over the form or Imagen2 enlarges the advertising browser when it has left
    ''' the banner page and GlbPublicidad allows it.
    ''' </summary>
    Private Sub RenraNex_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, Imagen2.MouseMove
        If WebPropaganda.LocationURL <> "http://www.telterix.example/propaganda3.htm" And GlbPublicidad Then SubWebPublicidad()
    End Sub

    ''' <summary>
    ''' The browser is stretched over most of the form, 5 pixels narrower and 80 shorter. The player
    ''' and status controls give way to a back button and a box showing the current address.
    ''' </summary>
    Private Sub SubWebPublicidad()
        WebPropaganda.Left = 0
        WebPropaganda.Top = 0
        WebPropaganda.Width = Me.Width - 5
        WebPropaganda.Height = Me.Height - 80
        BtnTTVolver.Visible = True
        TexURL.Visible = True
        BtnJugador.Visible = False
        TexEstado.Visible = False
        EtqEstado.Visible = False
        TexURL.Text = WebPropaganda.LocationURL
    End Sub

    ''' <summary>
    ''' Going back clears GlbPublicidad and starts Temporizador, so mouse movement cannot reopen the
    ''' large view before the timer's next tick. The browser returns to the banner page at 500 by
    ''' 64, starting 40 pixels from the left.
    ''' </summary>
    Private Sub BtnTTVolver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTTVolver.Click
        GlbPublicidad = False
        Temporizador.Enabled = True
        WebPropaganda.Navigate("http://www.telterix.example/propaganda3.htm")
        WebPropaganda.Left = 40
        WebPropaganda.Top = 0
        WebPropaganda.Width = 500
        WebPropaganda.Height = 64
        BtnTTVolver.Visible = False
        TexURL.Visible = False
        BtnJugador.Visible = True
        TexEstado.Visible = True
        EtqEstado.Visible = True
    End Sub

    ''' <summary>
    ''' OverwritePrompt is off because the dialog is used to pick an existing image rather than to
    ''' write one. FileName is emptied first, so a cancelled dialog leaves it blank and nothing is
    ''' saved.
    ''' </summary>
    Private Sub MenuImagenArchivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuImagenArchivo.Click
        Try
            With SaveFileDialog
                .FileName = ""
                .DefaultExt = "jpg"
                .Filter = "Archivos de imagen|*.jpg;*.gif;*.bmp;*.tif;*.jpeg;*.png|Todos los archivos|*.*"
                .OverwritePrompt = False
                .ShowDialog()

                If .FileName <> "" Then
                    SubAbrirTablaBD("SELECT * FROM Configuracion")
                    Dim TF As DataRow
                    TF = TTabla.Rows(0)
                    TF("ArchivoImagen") = .FileName
                    BDTabla.Update(TTabla)
                    TTabla.AcceptChanges()
                    ' The path has to be stored before code 5 is saved and before
                    ' SubImagenFondoArchivo runs, because that method reads it back from row 0 of
                    ' TTabla.
                    SubGuardarFondo(5)
                    SubImagenFondoArchivo()
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix RenraNex 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Requires TTabla to hold the configuration row with ArchivoImagen set. Any load failure
    ''' propagates to the caller, where MenuImagenArchivo_Click shows it.
    ''' </summary>
    Private Sub SubImagenFondoArchivo()
        Dim TF As DataRow
        TF = TTabla.Rows(0)
        Me.BackgroundImage = Image.FromFile(TF("ArchivoImagen").ToString)
        frmJugador.BackgroundImage = Image.FromFile(TF("ArchivoImagen").ToString)
        frmMensaje.BackgroundImage = Image.FromFile(TF("ArchivoImagen").ToString)
        frmPregunta.BackgroundImage = Image.FromFile(TF("ArchivoImagen").ToString())
        frmPuntaje.BackgroundImage = Image.FromFile(TF("ArchivoImagen").ToString)
    End Sub

    ''' <summary>
    ''' The timer acts once: it allows the advertising view again and disables itself until
    ''' BtnTTVolver_Click restarts it.
    ''' </summary>
    Private Sub Temporizador_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Temporizador.Tick
        GlbPublicidad = True
        Temporizador.Enabled = False
    End Sub
End Class
