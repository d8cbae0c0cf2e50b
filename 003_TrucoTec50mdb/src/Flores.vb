' Runs the dialog for the flor bet in a truco hand. On load it works out both flor values from the
' six dealt cards; after that, player buttons or typed phrases drive the computer's answer, the
' comparison of flor values and the end-of-game check. Control enters through the button handlers
' or through TexCanto_KeyPress, which maps typed text onto the same handlers. BtnJuego_Click and
' BtnContra_Click pick the computer's response from ValorFlorCompu and Rnd, then either close the
' form, accept through BtnAceptar_Click, or raise to contra flor and wait for the player. State
' lives in shared variables, chiefly CantoFlor, whose value selects branches and the point margin
' tested against CantidadPuntos, while QuienGanoFlor and QuienCantoFlor record the outcome. The
' form's height also acts as state: SubCantoTantoFlor grows it to 293, and typed numbers 20 to 38
' are accepted only above 205.
Option Strict Off
Option Explicit On
''' <summary>
''' TrucoTec is read as a form by name throughout, for its position, both score boxes and a menu
''' setting.
''' </summary>
Friend Class Flores
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Switches the dialog into the number-entry stage. With the action buttons off, the player can
	''' answer only by a number button or a typed number. The new height of 293 is above the 205
	''' threshold that TexCanto_KeyPress checks before accepting typed numbers.
	''' </summary>
	Private Sub SubCantoTantoFlor()
		
		'****** El jugador canto flor

		BtnAceptar.Enabled = False
		BtnJuego.Enabled = False
		BtnAchico.Enabled = False
		BtnContra.Enabled = False
        BtnAnda.Enabled = False
        BtnQueCantaste.Enabled = False

        Me.Height = 293

    End Sub

    ''' <summary>
    ''' Computer declines the player's flor bet. It records the player as the one who sang and sets
    ''' CantoFlor to FlorAchico before the end-of-game check, and the form closes on every path.
    ''' </summary>
    Private Sub SubNoQuieroFlor()

        Dim StrTextoVariable As String

        '******* No quiero flor primero ********

        StrTextoVariable = "No quiero"
        Call Operacion.SubMensajeSonoro(StrTextoVariable)

        StrTextoVariable = Exclamacion & "No quiero lo dicho."
        Call Operacion.SubLlamarMensaje(StrTextoVariable, "I")

        QuienCantoFlor = JugadorActivo
        CantoFlor = "FlorAchico"

        ' The check adds 4 to the player's score; for example 27 + 4 = 31 against a 30-point game
        ' calls SubTantoFlorGeneroFin.
        If Val(TrucoTec.TexJugador.Text) + 4 >= CantidadPuntos Then

            Call Operacion.SubTantoFlorGeneroFin()

        End If

        Me.Close()


    End Sub

    ''' <summary>
    ''' Decides the flor showdown from the number the player declared, stored in
    ''' ValorFlorJugadorDicho, and not from ValorFlorJugador computed on load.
    ''' </summary>
    Private Sub SubQuienGana(ByRef Texto As String)

        ValorFlorJugadorDicho = Texto

        ' And binds tighter than Or, so the computer wins on a strictly higher value, or on a tie
        ' when it is mano. Declared 30 against 30 goes to the computer only if QuienEsMano is
        ' Computadora; any other tie goes to the player.
        If ValorFlorJugadorDicho < ValorFlorCompu Or ValorFlorJugadorDicho = ValorFlorCompu And QuienEsMano = "Computadora" Then

            Call SubAvisoGanadorCompuFlor()
        Else

            Call SubAvisoGanadorJugadorFlor()

        End If

    End Sub

    ''' <summary>
    ''' Positions the dialog relative to TrucoTec and computes both flor values before any button
    ''' can be pressed.
    ''' </summary>
    Private Sub Flores_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Offsets are 5% of the main form's height and 10% of its width. With TrucoTec at (100,
        ' 50) and 800 by 600, the dialog lands at Left 180 and Top 80; the Double results are
        ' narrowed implicitly under Option Strict Off.
        Me.Top = TrucoTec.Location.Y + (TrucoTec.Size.Height * 0.05)
        Me.Left = TrucoTec.Location.X + (TrucoTec.Size.Width * 0.1)

        ' Cards 1 to 3 feed ValorFlorJugador and cards 4 to 6 feed ValorFlorCompu. A flor needs
        ' all three cards of one suit, tested pairwise as 1=2 and 2=3. Its value is 20 plus the
        ' three ValoresCartasTanto entries, so entries 7, 5 and 0 give 32.
        If PaloCartasTanto(CartasRepartidas(1)) = PaloCartasTanto(CartasRepartidas(2)) And PaloCartasTanto(CartasRepartidas(2)) = PaloCartasTanto(CartasRepartidas(3)) Then

            ValorFlorJugador = 20 + ValoresCartasTanto(CartasRepartidas(1)) + ValoresCartasTanto(CartasRepartidas(2)) + ValoresCartasTanto(CartasRepartidas(3))

        Else

            ValorFlorJugador = 39

        End If

        If PaloCartasTanto(CartasRepartidas(4)) = PaloCartasTanto(CartasRepartidas(5)) And PaloCartasTanto(CartasRepartidas(5)) = PaloCartasTanto(CartasRepartidas(6)) Then

            ValorFlorCompu = 20 + ValoresCartasTanto(CartasRepartidas(4)) + ValoresCartasTanto(CartasRepartidas(5)) + ValoresCartasTanto(CartasRepartidas(6))

        Else

            ' Without three matching suits the computer's value is 39, which BtnJuego_Click and
            ' BtnContra_Click place in their Case Is > 35 branches.
            ValorFlorCompu = 39

        End If

    End Sub

    ''' <summary>
    ''' Announces the computer's win, records QuienGanoFlor, runs the end-of-game check for the
    ''' current bet and closes the form.
    ''' </summary>
    Private Sub SubAvisoGanadorCompuFlor()

        Dim StrTextoVariable As String

        StrTextoVariable = Exclamacion & "Ja Ja!! " & ValorFlorCompu & " son mejores!!"
        Call Operacion.SubLlamarMensaje(StrTextoVariable, "E")

        QuienGanoFlor = "Computadora"

        With TrucoTec

            ' FlorJuego tests the computer's score plus 6. For FlorContra the added amount is
            ' CantidadPuntos minus the player's score, so the test reduces to the computer's score
            ' being at least the player's: with 30 points, computer 20 and player 18 give 20 + 12
            ' = 32, which ends the game. Other CantoFlor values, such as Flor, skip both checks.
            If CantoFlor = "FlorJuego" And Val(.TexComputadora.Text) + 6 >= CantidadPuntos Then

                Call Operacion.SubTantoFlorGeneroFin()

            ElseIf CantoFlor = "FlorContra" And Val(.TexComputadora.Text) + CantidadPuntos - Val(.TexJugador.Text) >= CantidadPuntos Then

                Call Operacion.SubTantoFlorGeneroFin()

            End If

        End With

        Me.Close()

    End Sub

    ''' <summary>
    ''' Mirrors SubAvisoGanadorCompuFlor with the roles swapped: QuienGanoFlor takes JugadorActivo
    ''' and the checks start from TexJugador.
    ''' </summary>
    Private Sub SubAvisoGanadorJugadorFlor()

        Dim StrTextoVariable As String

        StrTextoVariable = Exclamacion & "Por esta vez, Son buenas."
        Call Operacion.SubLlamarMensaje(StrTextoVariable, "I")

        QuienGanoFlor = JugadorActivo

        With TrucoTec

            ' Same margins as the computer's case. For example, a 30-point game with the player at
            ' 15 and the computer at 25 gives 15 + 5 = 20 under FlorContra, so the game does not
            ' end.
            If CantoFlor = "FlorJuego" And Val(.TexJugador.Text) + 6 >= CantidadPuntos Then

                Call Operacion.SubTantoFlorGeneroFin()

            ElseIf CantoFlor = "FlorContra" And Val(.TexJugador.Text) + CantidadPuntos - Val(.TexComputadora.Text) >= CantidadPuntos Then

                Call Operacion.SubTantoFlorGeneroFin()

            End If

        End With

        Me.Close()

    End Sub

    ''' <summary>
    ''' Computer accepts the bet, then reuses BtnAceptar_Click to move on. Callers clear
    ''' EqtFlor.Text first, so the two announcement texts can't match there, and the flow goes to
    ''' the mano question or to SubCantoTantoFlor.
    ''' </summary>
    Private Sub SubJuegoTantoFlor()

        Dim StrTextoVariable As String

        StrTextoVariable = "Quiero"
        Call Operacion.SubMensajeSonoro(StrTextoVariable)

        StrTextoVariable = Exclamacion & "¡¡Quiero!! Ahora que harás?"
        Call Operacion.SubLlamarMensaje(StrTextoVariable, "E")

        Call BtnAceptar_Click(BtnAceptar, New System.EventArgs())

    End Sub

    ''' <summary>
    ''' Computer raises to contra flor. Only Contra and Juego are disabled and the form stays open,
    ''' so the player must answer through Aceptar, Achico or their typed equivalents. CantoFlor
    ''' FlorContra then selects the contra margin in the winner checks.
    ''' </summary>
    Private Sub SubCantoContraFlor()

        Dim StrTextoVariable As String

        StrTextoVariable = "Flor contra"

        Call Operacion.SubMensajeSonoro(StrTextoVariable)

        BtnContra.Enabled = False
        BtnJuego.Enabled = False

        EqtFlor.Text = "Contra flor al resto!!"

        CantoFlor = "FlorContra"
        QuienCantoFlor = JugadorActivo

    End Sub

    ''' <summary>
    ''' Branches are tested in order: the Florcita state first, then the two exact announcement
    ''' texts, then who is mano. Testing Florcita first sends that state to SubCantoPCFalso whatever
    ''' the label shows.
    ''' </summary>
    Private Sub BtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click

        Dim StrTextoVariable As String

        If CantoFlor = "Florcita" Then

            SubCantoPCFalso()

            Me.Close()

        ElseIf EqtFlor.Text = Exclamacion & "Esta vez la suerte está de mi lado ¡¡Flor!!" Or _
                EqtFlor.Text = Exclamacion & "¡Lo qué escuchaste!" Then

            ' No values are compared on this path; the check adds 3 to the computer's score, so 27
            ' + 3 = 30 ends a 30-point game.
            If Val(TrucoTec.TexComputadora.Text) + 3 >= CantidadPuntos Then

                Call Operacion.SubTantoFlorGeneroFin()

            End If

            Me.Close()

        ElseIf QuienEsMano = "Computadora" Then

            ' When the computer is mano it states ValorFlorCompu first. A yes from the player
            ' gives the computer the win, and a no opens number entry so the player can state a
            ' value.
            StrTextoVariable = "Tengo " & ValorFlorCompu & " puntos. ¿Son buenas?"

            If Operacion.FnLlamarPregunta(StrTextoVariable) = True Then

                Call SubAvisoGanadorCompuFlor()

            Else

                Call SubCantoTantoFlor()

            End If

        Else

            ' When the player is mano, the player states a value first through number entry.
            Call SubCantoTantoFlor()

        End If

    End Sub

    ''' <summary>
    ''' Player backs down. Outside Florcita, CantoFlor becomes FlorAchico and the end-of-game check
    ''' adds 4 to the computer's score; the form closes on every path.
    ''' </summary>
    Private Sub BtnAchico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAchico.Click

        If CantoFlor = "Florcita" Then

            Call SubCantoPCFalso()

        Else

            EqtFlor.Text = ""
            CantoFlor = "FlorAchico"

            If Val(TrucoTec.TexComputadora.Text) + 4 >= CantidadPuntos Then

                Call Operacion.SubTantoFlorGeneroFin()

            End If

        End If

        Me.Close()

    End Sub

    ''' <summary>
    ''' Computer's answer to con flor juego, chosen by ValorFlorCompu bands and Rnd, which returns a
    ''' value from 0 up to but not including 1. The four bands cover every integer.
    ''' </summary>
    Private Sub BtnJuego_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnJuego.Click

        Dim NumerodeCarta As Integer

        If CantoFlor = "Florcita" Then

            Call SubCantoPCFalso()

            Me.Close()

        Else

            EqtFlor.Text = ""

            NumerodeCarta = ValorFlorCompu

            Select Case NumerodeCarta

                ' Below 25 the computer raises to contra only 10% of the time; otherwise it
                ' declines and the form closes.
                Case Is < 25

                    If Rnd() < 0.1 Then

                        Call SubCantoContraFlor()

                    Else

                        Call SubNoQuieroFlor()

                    End If

                ' From 25 to 32 it accepts or declines with equal odds, and from 33 to 35 it
                ' accepts or raises with equal odds. Accepting sets FlorJuego before
                ' SubJuegoTantoFlor so the winner checks use the 6-point margin.
                Case 25 To 32

                    If Rnd() < 0.5 Then

                        CantoFlor = "FlorJuego"

                        Call SubJuegoTantoFlor()

                    Else

                        Call SubNoQuieroFlor()

                    End If

                Case 33 To 35

                    If Rnd() < 0.5 Then

                        CantoFlor = "FlorJuego"

                        Call SubJuegoTantoFlor()

                    Else

                        Call SubCantoContraFlor()

                    End If

                ' Above 35, including the 39 set on load for a hand without three matching suits,
                ' it always raises.
                Case Is > 35

                    Call SubCantoContraFlor()

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Computer's answer to contra flor: below 30 it declines, from 30 to 35 it accepts 35% of the
    ''' time, and above 35 it accepts. Accepting sets CantoFlor to FlorContra before
    ''' SubJuegoTantoFlor so the winner checks use the contra margin.
    ''' </summary>
    Private Sub BtnContra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnContra.Click

        Dim NumerodeCarta As Integer

        If CantoFlor = "Florcita" Then

            Call SubCantoPCFalso()

            Me.Close()

        Else

            EqtFlor.Text = ""

            NumerodeCarta = ValorFlorCompu

            Select Case NumerodeCarta

                Case Is < 30

                    Call SubNoQuieroFlor()

                Case 30 To 35

                    If Rnd() < 0.35 Then

                        CantoFlor = "FlorContra"

                        Call SubJuegoTantoFlor()

                    Else

                        Call SubNoQuieroFlor()

                    End If

                Case Is > 35

                    CantoFlor = "FlorContra"

                    Call SubJuegoTantoFlor()

            End Select

        End If

    End Sub


    ''' <summary>
    ''' Lets the player type a call instead of clicking. Only Enter, character 13, triggers
    ''' processing, and the text is lowercased and trimmed before matching.
    ''' </summary>
    Private Sub TexCanto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TexCanto.KeyPress

        Dim LecturaIngresada As String
        Dim FlorBajo As Boolean

        If e.KeyChar = Chr(13) Then

            ' FlorBajo stays true while the form is at most 205 pixels tall, meaning
            ' SubCantoTantoFlor has not yet grown it. Typed numbers are refused in that state.
            FlorBajo = True

            If Me.Height > 205 Then

                FlorBajo = False

            End If

            LecturaIngresada = TexCanto.Text.ToLower.Trim

            Select Case LecturaIngresada

                Case "que cantaste?", "¿que cantaste?", "¡¿que cantaste?!", "qué cantaste?", "¿qué cantaste?", "¡¿qué cantaste?!"

                    ' Each phrase acts only if its button is enabled, so typed input follows the
                    ' same availability as the mouse; otherwise SubTuCantoDesactivado runs.
                    If BtnQueCantaste.Enabled Then

                        Call BtnQueCantaste_Click(BtnQueCantaste, New System.EventArgs())

                    Else

                        Call Operacion.SubTuCantoDesactivado()

                    End If

                Case "con flor me achico"

                    If BtnAchico.Enabled Then

                        ' Matches what BtnAchico_Click itself does in the Florcita state:
                        ' SubCantoPCFalso, then close.
                        If CantoFlor = "Florcita" Then

                            Call SubCantoPCFalso()
                            Me.Close()

                        Else

                            Call BtnAchico_Click(BtnAchico, New System.EventArgs())

                        End If

                    Else

                        Call Operacion.SubTuCantoDesactivado()

                    End If

                Case "con flor juego"

                    If BtnJuego.Enabled Then

                        If CantoFlor = "Florcita" Then

                            Call SubCantoPCFalso()
                            Me.Close()

                        Else

                            Call BtnJuego_Click(BtnJuego, New System.EventArgs())

                        End If

                    Else

                        Call Operacion.SubTuCantoDesactivado()

                    End If

                Case "contra flor al juego"

                    If BtnContra.Enabled Then

                        If CantoFlor = "Florcita" Then

                            Call SubCantoPCFalso()
                            Me.Close()

                        Else

                            Call BtnContra_Click(BtnContra, New System.EventArgs())

                        End If

                    Else

                        Call Operacion.SubTuCantoDesactivado()

                    End If

                Case "aceptar", "ok", "bien"

                    If BtnAceptar.Enabled Then

                        If CantoFlor = "Florcita" Then

                            Call SubCantoPCFalso()
                            Me.Close()
                        Else

                            Call BtnAceptar_Click(BtnAceptar, New System.EventArgs())

                        End If

                    Else

                        Call Operacion.SubTuCantoDesactivado()

                    End If

                Case "anda", "¡anda!", "¡¡anda!!", "anda!", "anda!!", "andá", _
                     "¡andá!", "¡¡andá!!", "andá!", "andá!!", "es mentira", _
                      "es mentira!", "¡¡es mentira!!", "¡es mentira!", "es mentira!!"

                    ' Unlike the other phrases, these reach BtnAnda_Click without checking
                    ' BtnAnda.Enabled.
                    Call BtnAnda_Click(BtnAnda, New System.EventArgs())

                ' Calls that belong to other stages of the hand are answered with
                ' SubTuCantoDesactivado.
                Case "quiero", "no quiero", "Envido".ToLower, _
                    "Real Envido".ToLower, "Falta Envido".ToLower, "Flor".ToLower, "Truco", "Re-Truco", "Vale 4"
                    Call Operacion.SubTuCantoDesactivado()

                Case "20"

                    If FlorBajo Then
                        Call Operacion.SubTuCantoDesactivado()
                    Else
                        ' Each number passes its matching button as sender, because
                        ' BtnNumeroTanto20_Click reads the value from the sender and not from the
                        ' typed text.
                        Call BtnNumeroTanto20_Click(BtnNumeroTanto20, New System.EventArgs())

                    End If

                Case "21"

                    If FlorBajo Then
                        Call Operacion.SubTuCantoDesactivado()
                    Else

                        Call BtnNumeroTanto20_Click(BtnNumeroTanto21, New System.EventArgs())
                    End If

                Case "22"
                    If FlorBajo Then
                        Call Operacion.SubTuCantoDesactivado()
                    Else

                        Call BtnNumeroTanto20_Click(BtnNumeroTanto22, New System.EventArgs())
                    End If

                Case "23"
                    If FlorBajo Then
                        Call Operacion.SubTuCantoDesactivado()
                    Else

                        Call BtnNumeroTanto20_Click(BtnNumeroTanto23, New System.EventArgs())
                    End If

                Case "24"
                    If FlorBajo Then
                        Call Operacion.SubTuCantoDesactivado()
                    Else

                        Call BtnNumeroTanto20_Click(BtnNumeroTanto24, New System.EventArgs())
                    End If

                Case "25"
                    If FlorBajo Then
                        Call Operacion.SubTuCantoDesactivado()
                    Else

                        Call BtnNumeroTanto20_Click(BtnNumeroTanto25, New System.EventArgs())
                    End If

                Case "26"
                    If FlorBajo Then
                        Call Operacion.SubTuCantoDesactivado()
                    Else

                        Call BtnNumeroTanto20_Click(BtnNumeroTanto26, New System.EventArgs())
                    End If

                Case "27"
                    If FlorBajo Then
                        Call Operacion.SubTuCantoDesactivado()
                    Else


                        Call BtnNumeroTanto20_Click(BtnNumeroTanto27, New System.EventArgs())
                    End If

                Case "28"
                    If FlorBajo Then
                        Call Operacion.SubTuCantoDesactivado()
                    Else

                        Call BtnNumeroTanto20_Click(BtnNumeroTanto28, New System.EventArgs())
                    End If

                Case "29"
                    If FlorBajo Then
                        Call Operacion.SubTuCantoDesactivado()
                    Else

                        Call BtnNumeroTanto20_Click(BtnNumeroTanto29, New System.EventArgs())
                    End If

                Case "30"
                    If FlorBajo Then
                        Call Operacion.SubTuCantoDesactivado()
                    Else

                        Call BtnNumeroTanto20_Click(BtnNumeroTanto30, New System.EventArgs())
                    End If

                Case "31"
                    If FlorBajo Then
                        Call Operacion.SubTuCantoDesactivado()
                    Else

                        Call BtnNumeroTanto20_Click(BtnNumeroTanto31, New System.EventArgs())
                    End If

                Case "32"
                    If FlorBajo Then
                        Call Operacion.SubTuCantoDesactivado()
                    Else

                        Call BtnNumeroTanto20_Click(BtnNumeroTanto32, New System.EventArgs())
                    End If

                Case "33"
                    If FlorBajo Then
                        Call Operacion.SubTuCantoDesactivado()
                    Else


                        Call BtnNumeroTanto20_Click(BtnNumeroTanto33, New System.EventArgs())
                    End If

                Case "34"
                    If FlorBajo Then
                        Call Operacion.SubTuCantoDesactivado()
                    Else

                        Call BtnNumeroTanto20_Click(BtnNumeroTanto34, New System.EventArgs())
                    End If

                Case "35"
                    If FlorBajo Then
                        Call Operacion.SubTuCantoDesactivado()
                    Else

                        Call BtnNumeroTanto20_Click(BtnNumeroTanto35, New System.EventArgs())
                    End If

                Case "36"
                    If FlorBajo Then
                        Call Operacion.SubTuCantoDesactivado()
                    Else

                        Call BtnNumeroTanto20_Click(BtnNumeroTanto36, New System.EventArgs())
                    End If

                Case "37"
                    If FlorBajo Then
                        Call Operacion.SubTuCantoDesactivado()
                    Else

                        Call BtnNumeroTanto20_Click(BtnNumeroTanto37, New System.EventArgs())
                    End If

                Case "38"
                    If FlorBajo Then
                        Call Operacion.SubTuCantoDesactivado()
                    Else

                        Call BtnNumeroTanto20_Click(BtnNumeroTanto38, New System.EventArgs())
                    End If

                ' Unmatched text is passed on in the same lowercased, trimmed form.
                Case Else

                    'Si el canto no es ninguno de los anteriores...
                    Call Operacion.SubLecturaEscritura(TexCanto.Text.ToLower.Trim)

            End Select

        End If

    End Sub

    ''' <summary>
    ''' In the Florcita state, calling it out changes CantoFlor to FlorcitaSeDioCuenta and closes
    ''' the form. In any other state the form stays open after the reply.
    ''' </summary>
    Private Sub BtnAnda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnda.Click

        Dim StrTextoVariable As String

        If CantoFlor = "Florcita" Then

            CantoFlor = "FlorcitaSeDioCuenta"

            StrTextoVariable = Exclamacion & "No te agarro mas!! ¿O si?"
            Call Operacion.SubLlamarMensaje(StrTextoVariable, "E")

            Me.Close()

        Else

            StrTextoVariable = "Ehh"
            Call Operacion.SubMensajeSonoro(StrTextoVariable)

            StrTextoVariable = Exclamacion & "Ehh!! Estoy hablando en serio."
            Call Operacion.SubLlamarMensaje(StrTextoVariable, "E")

        End If

    End Sub

    ''' <summary>
    ''' Replays the computer's call. EqtFlor.Text must hold at least four characters here, since
    ''' Substring with a negative start throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub BtnQueCantaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnQueCantaste.Click

        Dim StrTextoVariable As String
        Dim StrSub As String
        Dim StrInicioHora As Date

        StrTextoVariable = "Ehh"
        Call Operacion.SubMensajeSonoro(StrTextoVariable)

        StrSub = EqtFlor.Text.Substring(EqtFlor.Text.Length - 4)

        ' Only a label ending in "ste!", as in "¡Lo qué escuchaste!", triggers the replay, and
        ' only CantoFlor Flor or Florcita plays a sound; other values pass through the Select with
        ' nothing played.
        If StrSub = "ste!" Then

            ' This loop waits until the clock has moved on by two seconds before replaying the
            ' call. The UI thread does nothing else meanwhile.
            StrInicioHora = Now
            Do
            Loop While DateDiff(DateInterval.Second, StrInicioHora, Now) <= 1

            Select Case CantoFlor

                Case "Flor"

                    StrTextoVariable = "Flor"
                    Call Operacion.SubMensajeSonoro(StrTextoVariable)

                Case "Florcita"

                    StrTextoVariable = "Florcita"
                    Call Operacion.SubMensajeSonoro(StrTextoVariable)

            End Select

        Else

            StrTextoVariable = Exclamacion & "Ehh!! Lo que está en pantalla."
            Call Operacion.SubLlamarMensaje(StrTextoVariable, "E")

        End If

    End Sub

    ''' <summary>
    ''' Shared handler for the nineteen number buttons 20 to 38. The declared value comes from the
    ''' sender, so one handler serves them all.
    ''' </summary>
    Private Sub BtnNumeroTanto20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    BtnNumeroTanto20.Click, BtnNumeroTanto21.Click, BtnNumeroTanto22.Click, _
    BtnNumeroTanto23.Click, BtnNumeroTanto24.Click, BtnNumeroTanto25.Click, _
    BtnNumeroTanto26.Click, BtnNumeroTanto27.Click, BtnNumeroTanto28.Click, _
    BtnNumeroTanto29.Click, BtnNumeroTanto30.Click, BtnNumeroTanto31.Click, _
    BtnNumeroTanto32.Click, BtnNumeroTanto33.Click, BtnNumeroTanto34.Click, _
    BtnNumeroTanto35.Click, BtnNumeroTanto36.Click, BtnNumeroTanto37.Click, _
    BtnNumeroTanto38.Click

        Dim StrTextoVariable As String

        ' With MenuConfirmarTantoFlor checked, the player must confirm the number before it is
        ' compared.
        If TrucoTec.MenuConfirmarTantoFlor.Checked = True Then

            StrTextoVariable = "¿Seguro? ¿Tienes " & sender.ToString & " puntos?"

            If Operacion.FnLlamarPregunta(StrTextoVariable) = True Then

                ' Button.ToString ends with ", Text: " followed by the button's Text, so the last
                ' two characters are its number; a button showing 27 yields "27". Each button's
                ' Text must end in exactly two digits for this to work.
                Call SubQuienGana(sender.ToString.Substring(sender.ToString.Length - 2))

            Else

                Exit Sub

            End If

        Else

            Call SubQuienGana(sender.ToString.Substring(sender.ToString.Length - 2))

        End If

        ' Declining the confirmation returns above, so the dialog stays open for another number.
        Me.Close()

    End Sub

End Class
