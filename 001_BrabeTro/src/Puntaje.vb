' Shows a ten-row high-score table read from the Puntajes table, highest Puntaje first, and lets
' the user erase it. On load, all fifty text boxes are blanked and the rows are copied into slots
' 1 to 10 in order. When the shared flag GlbPuntajeRojo is set, the first row whose five values
' equal the current game's values shown on the RenraNex form is painted red, and the flag is
' cleared. Closing the form paints every box black and clears the flag, so a highlight lasts for
' one showing only. The reset button deletes the rows through the shared TTabla and BDTabla
' objects, which the load step has already filled.
Option Strict Off
Option Explicit On

''' <summary>
''' Each slot N (1 to 10) is a set of five text boxes, TexNombreN, TexPuntajeN, TexCreditoN,
''' TexCreditoInicialN and TexJugadasN, and each block of code below repeats one step for all ten
''' slots. A change to one slot must be copied to the other nine.
''' </summary>
Friend Class Puntaje
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Row index for the load loop; it is kept as a field, but nothing else in this form reads it.
    ''' </summary>
    Private Ciclo As Integer



    ''' <summary>
    ''' Undoes any red highlight from the load step, because the colours would otherwise carry over
    ''' to the next showing of this form instance. The text is left in place; the next load blanks
    ''' it through SubInicializar.
    ''' </summary>
    Private Sub Puntaje_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        TexNombre1.ForeColor = Color.Black
        TexPuntaje1.ForeColor = Color.Black
        TexCredito1.ForeColor = Color.Black
        TexCreditoInicial1.ForeColor = Color.Black
        TexJugadas1.ForeColor = Color.Black

        TexNombre2.ForeColor = Color.Black
        TexPuntaje2.ForeColor = Color.Black
        TexCredito2.ForeColor = Color.Black
        TexCreditoInicial2.ForeColor = Color.Black
        TexJugadas2.ForeColor = Color.Black

        TexNombre3.ForeColor = Color.Black
        TexPuntaje3.ForeColor = Color.Black
        TexCredito3.ForeColor = Color.Black
        TexCreditoInicial3.ForeColor = Color.Black
        TexJugadas3.ForeColor = Color.Black

        TexNombre4.ForeColor = Color.Black
        TexPuntaje4.ForeColor = Color.Black
        TexCredito4.ForeColor = Color.Black
        TexCreditoInicial4.ForeColor = Color.Black
        TexJugadas4.ForeColor = Color.Black

        TexNombre5.ForeColor = Color.Black
        TexPuntaje5.ForeColor = Color.Black
        TexCredito5.ForeColor = Color.Black
        TexCreditoInicial5.ForeColor = Color.Black
        TexJugadas5.ForeColor = Color.Black

        TexNombre6.ForeColor = Color.Black
        TexPuntaje6.ForeColor = Color.Black
        TexCredito6.ForeColor = Color.Black
        TexCreditoInicial6.ForeColor = Color.Black
        TexJugadas6.ForeColor = Color.Black

        TexNombre7.ForeColor = Color.Black
        TexPuntaje7.ForeColor = Color.Black
        TexCredito7.ForeColor = Color.Black
        TexCreditoInicial7.ForeColor = Color.Black
        TexJugadas7.ForeColor = Color.Black

        TexNombre8.ForeColor = Color.Black
        TexPuntaje8.ForeColor = Color.Black
        TexCredito8.ForeColor = Color.Black
        TexCreditoInicial8.ForeColor = Color.Black
        TexJugadas8.ForeColor = Color.Black

        TexNombre9.ForeColor = Color.Black
        TexPuntaje9.ForeColor = Color.Black
        TexCredito9.ForeColor = Color.Black
        TexCreditoInicial9.ForeColor = Color.Black
        TexJugadas9.ForeColor = Color.Black

        TexNombre10.ForeColor = Color.Black
        TexPuntaje10.ForeColor = Color.Black
        TexCredito10.ForeColor = Color.Black
        TexCreditoInicial10.ForeColor = Color.Black
        TexJugadas10.ForeColor = Color.Black

        ' Clearing the flag here as well covers the case where no row matched during load. Without
        ' it, a later showing would still try to highlight a row for a game that has already been
        ' shown once.
        GlbPuntajeRojo = False
    End Sub

    ''' <summary>
    ''' Fills the ten slots from the database in descending score order and, if GlbPuntajeRojo is
    ''' set, marks the current game's row in red. Any exception stops the loop and shows its
    ''' message. Slots filled before the failure keep their values, and the rest stay blank.
    ''' </summary>
    Private Sub Puntaje_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try
            Dim TFila As DataRow

            ' Blanking first ensures that slots with no matching row show nothing. For example,
            ' with 3 rows in the table, slots 4 to 10 stay empty instead of keeping old text.
            SubInicializar()

            ' The ORDER BY makes row index 0 the highest score, so slot 1 is first place. Rows
            ' with equal Puntaje come back in whatever order the database returns them.
            SubAbrirTablaBD("SELECT * FROM Puntajes ORDER BY Puntaje DESC")
            ' The loop runs over every row, but only indexes 0 to 9 match a Case. With 12 rows,
            ' indexes 10 and 11 are read and skipped, so the board shows the top ten only.
            For Ciclo = 0 To TTabla.Rows.Count - 1
                TFila = TTabla.Rows.Item(Ciclo)
                ' Each Case copies one row into its slot as text, then runs the same highlight
                ' test on that slot's boxes.
                Select Case Ciclo
                    Case 0
                        TexNombre1.Text = TFila("Nombre").ToString
                        TexPuntaje1.Text = TFila("Puntaje").ToString
                        TexCredito1.Text = TFila("Credito").ToString
                        TexCreditoInicial1.Text = TFila("CreditoInicial").ToString
                        TexJugadas1.Text = TFila("Jugadas").ToString

                        ' The flag is tested again on each row because a match clears it. If two
                        ' rows are identical in all five fields, only the higher-ranked one turns
                        ' red.
                        If GlbPuntajeRojo Then
                            ' The test compares the text just written against the current game:
                            ' the initial credit against GlbCreditoActual, the name against
                            ' JugadorActivo with spaces trimmed on both sides, and Jugadas,
                            ' Puntaje and Credito against the RenraNex boxes. Numbers go through
                            ' CSng, so "150" and "150.0" compare equal. VB's And evaluates all
                            ' five parts, so a non-numeric value in any of these boxes raises a
                            ' conversion error. That error jumps to the Catch and stops filling
                            ' the remaining slots.
                            If CInt(TexCreditoInicial1.Text) = GlbCreditoActual And CSng(TexJugadas1.Text) = CSng(RenraNex.TexJugada.Text) And Trim(TexNombre1.Text) = Trim(JugadorActivo) And CSng(TexPuntaje1.Text) = CSng(RenraNex.TexPuntaje.Text) And CSng(TexCredito1.Text) = CSng(RenraNex.TexCredito.Text) Then
                                TexNombre1.ForeColor = Color.Red
                                TexPuntaje1.ForeColor = Color.Red
                                TexCredito1.ForeColor = Color.Red
                                TexCreditoInicial1.ForeColor = Color.Red
                                TexJugadas1.ForeColor = Color.Red
                                ' Clearing the flag at the first match ends all further
                                ' highlighting for this load and for later loads, until other code
                                ' sets the flag again.
                                GlbPuntajeRojo = False
                            End If
                        End If

                    ' This and the following Cases repeat the slot 1 steps for slots 2 to 10,
                    ' differing only in the boxes they use.
                    Case 1
                        TexNombre2.Text = TFila("Nombre").ToString
                        TexPuntaje2.Text = TFila("Puntaje").ToString
                        TexCredito2.Text = TFila("Credito").ToString
                        TexCreditoInicial2.Text = TFila("CreditoInicial").ToString
                        TexJugadas2.Text = TFila("Jugadas").ToString

                        If GlbPuntajeRojo Then
                            If CInt(TexCreditoInicial2.Text) = GlbCreditoActual And CSng(TexJugadas2.Text) = CSng(RenraNex.TexJugada.Text) And Trim(TexNombre2.Text) = Trim(JugadorActivo) And CSng(TexPuntaje2.Text) = CSng(RenraNex.TexPuntaje.Text) And CSng(TexCredito2.Text) = CSng(RenraNex.TexCredito.Text) Then
                                TexNombre2.ForeColor = Color.Red
                                TexPuntaje2.ForeColor = Color.Red
                                TexCredito2.ForeColor = Color.Red
                                TexCreditoInicial2.ForeColor = Color.Red
                                TexJugadas2.ForeColor = Color.Red
                                GlbPuntajeRojo = False
                            End If
                        End If

                    Case 2
                        TexNombre3.Text = TFila("Nombre").ToString
                        TexPuntaje3.Text = TFila("Puntaje").ToString
                        TexCredito3.Text = TFila("Credito").ToString
                        TexCreditoInicial3.Text = TFila("CreditoInicial").ToString
                        TexJugadas3.Text = TFila("Jugadas").ToString

                        If GlbPuntajeRojo Then
                            If CInt(TexCreditoInicial3.Text) = GlbCreditoActual And CSng(TexJugadas3.Text) = CSng(RenraNex.TexJugada.Text) And Trim(TexNombre3.Text) = Trim(JugadorActivo) And CSng(TexPuntaje3.Text) = CSng(RenraNex.TexPuntaje.Text) And CSng(TexCredito3.Text) = CSng(RenraNex.TexCredito.Text) Then
                                TexNombre3.ForeColor = Color.Red
                                TexPuntaje3.ForeColor = Color.Red
                                TexCredito3.ForeColor = Color.Red
                                TexCreditoInicial3.ForeColor = Color.Red
                                TexJugadas3.ForeColor = Color.Red
                                GlbPuntajeRojo = False
                            End If
                        End If

                    Case 3
                        TexNombre4.Text = TFila("Nombre").ToString
                        TexPuntaje4.Text = TFila("Puntaje").ToString
                        TexCredito4.Text = TFila("Credito").ToString
                        TexCreditoInicial4.Text = TFila("CreditoInicial").ToString
                        TexJugadas4.Text = TFila("Jugadas").ToString

                        If GlbPuntajeRojo Then
                            If CInt(TexCreditoInicial4.Text) = GlbCreditoActual And CSng(TexJugadas4.Text) = CSng(RenraNex.TexJugada.Text) And Trim(TexNombre4.Text) = Trim(JugadorActivo) And CSng(TexPuntaje4.Text) = CSng(RenraNex.TexPuntaje.Text) And CSng(TexCredito4.Text) = CSng(RenraNex.TexCredito.Text) Then
                                TexNombre4.ForeColor = Color.Red
                                TexPuntaje4.ForeColor = Color.Red
                                TexCredito4.ForeColor = Color.Red
                                TexCreditoInicial4.ForeColor = Color.Red
                                TexJugadas4.ForeColor = Color.Red
                                GlbPuntajeRojo = False
                            End If
                        End If

                    Case 4
                        TexNombre5.Text = TFila("Nombre").ToString
                        TexPuntaje5.Text = TFila("Puntaje").ToString
                        TexCredito5.Text = TFila("Credito").ToString
                        TexCreditoInicial5.Text = TFila("CreditoInicial").ToString
                        TexJugadas5.Text = TFila("Jugadas").ToString

                        If GlbPuntajeRojo Then
                            If CInt(TexCreditoInicial5.Text) = GlbCreditoActual And CSng(TexJugadas5.Text) = CSng(RenraNex.TexJugada.Text) And Trim(TexNombre5.Text) = Trim(JugadorActivo) And CSng(TexPuntaje5.Text) = CSng(RenraNex.TexPuntaje.Text) And CSng(TexCredito5.Text) = CSng(RenraNex.TexCredito.Text) Then
                                TexNombre5.ForeColor = Color.Red
                                TexPuntaje5.ForeColor = Color.Red
                                TexCredito5.ForeColor = Color.Red
                                TexCreditoInicial5.ForeColor = Color.Red
                                TexJugadas5.ForeColor = Color.Red
                                GlbPuntajeRojo = False

                            End If
                        End If

                    Case 5
                        TexNombre6.Text = TFila("Nombre").ToString
                        TexPuntaje6.Text = TFila("Puntaje").ToString
                        TexCredito6.Text = TFila("Credito").ToString
                        TexCreditoInicial6.Text = TFila("CreditoInicial").ToString
                        TexJugadas6.Text = TFila("Jugadas").ToString

                        If GlbPuntajeRojo Then
                            If CInt(TexCreditoInicial6.Text) = GlbCreditoActual And CSng(TexJugadas6.Text) = CSng(RenraNex.TexJugada.Text) And Trim(TexNombre6.Text) = Trim(JugadorActivo) And CSng(TexPuntaje6.Text) = CSng(RenraNex.TexPuntaje.Text) And CSng(TexCredito6.Text) = CSng(RenraNex.TexCredito.Text) Then
                                TexNombre6.ForeColor = Color.Red
                                TexPuntaje6.ForeColor = Color.Red
                                TexCredito6.ForeColor = Color.Red
                                TexCreditoInicial6.ForeColor = Color.Red
                                TexJugadas6.ForeColor = Color.Red
                                GlbPuntajeRojo = False
                            End If
                        End If

                    Case 6
                        TexNombre7.Text = TFila("Nombre").ToString
                        TexPuntaje7.Text = TFila("Puntaje").ToString
                        TexCredito7.Text = TFila("Credito").ToString
                        TexCreditoInicial7.Text = TFila("CreditoInicial").ToString
                        TexJugadas7.Text = TFila("Jugadas").ToString

                        If GlbPuntajeRojo Then
                            If CInt(TexCreditoInicial7.Text) = GlbCreditoActual And CSng(TexJugadas7.Text) = CSng(RenraNex.TexJugada.Text) And Trim(TexNombre7.Text) = Trim(JugadorActivo) And CSng(TexPuntaje7.Text) = CSng(RenraNex.TexPuntaje.Text) And CSng(TexCredito7.Text) = CSng(RenraNex.TexCredito.Text) Then
                                TexNombre7.ForeColor = Color.Red
                                TexPuntaje7.ForeColor = Color.Red
                                TexCredito7.ForeColor = Color.Red
                                TexCreditoInicial7.ForeColor = Color.Red
                                TexJugadas7.ForeColor = Color.Red
                                GlbPuntajeRojo = False

                            End If
                        End If

                    Case 7
                        TexNombre8.Text = TFila("Nombre").ToString
                        TexPuntaje8.Text = TFila("Puntaje").ToString
                        TexCredito8.Text = TFila("Credito").ToString
                        TexCreditoInicial8.Text = TFila("CreditoInicial").ToString
                        TexJugadas8.Text = TFila("Jugadas").ToString

                        If GlbPuntajeRojo Then
                            If CInt(TexCreditoInicial8.Text) = GlbCreditoActual And CSng(TexJugadas8.Text) = CSng(RenraNex.TexJugada.Text) And Trim(TexNombre8.Text) = Trim(JugadorActivo) And CSng(TexPuntaje8.Text) = CSng(RenraNex.TexPuntaje.Text) And CSng(TexCredito8.Text) = CSng(RenraNex.TexCredito.Text) Then
                                TexNombre8.ForeColor = Color.Red
                                TexPuntaje8.ForeColor = Color.Red
                                TexCredito8.ForeColor = Color.Red
                                TexCreditoInicial8.ForeColor = Color.Red
                                TexJugadas8.ForeColor = Color.Red
                                GlbPuntajeRojo = False

                            End If
                        End If

                    Case 8
                        TexNombre9.Text = TFila("Nombre").ToString
                        TexPuntaje9.Text = TFila("Puntaje").ToString
                        TexCredito9.Text = TFila("Credito").ToString
                        TexCreditoInicial9.Text = TFila("CreditoInicial").ToString
                        TexJugadas9.Text = TFila("Jugadas").ToString

                        If GlbPuntajeRojo Then
                            If CInt(TexCreditoInicial9.Text) = GlbCreditoActual And CSng(TexJugadas9.Text) = CSng(RenraNex.TexJugada.Text) And Trim(TexNombre9.Text) = Trim(JugadorActivo) And CSng(TexPuntaje9.Text) = CSng(RenraNex.TexPuntaje.Text) And CSng(TexCredito9.Text) = CSng(RenraNex.TexCredito.Text) Then
                                TexNombre9.ForeColor = Color.Red
                                TexPuntaje9.ForeColor = Color.Red
                                TexCredito9.ForeColor = Color.Red
                                TexCreditoInicial9.ForeColor = Color.Red
                                TexJugadas9.ForeColor = Color.Red
                                GlbPuntajeRojo = False
                            End If
                        End If

                    ' Index 9 is the last slot. Every later index falls through the Select without
                    ' any effect.
                    Case 9
                        TexNombre10.Text = TFila("Nombre").ToString
                        TexPuntaje10.Text = TFila("Puntaje").ToString
                        TexCredito10.Text = TFila("Credito").ToString
                        TexCreditoInicial10.Text = TFila("CreditoInicial").ToString
                        TexJugadas10.Text = TFila("Jugadas").ToString

                        If GlbPuntajeRojo Then
                            If CInt(TexCreditoInicial10.Text) = GlbCreditoActual And CSng(TexJugadas10.Text) = CSng(RenraNex.TexJugada.Text) And Trim(TexNombre10.Text) = Trim(JugadorActivo) And CSng(TexPuntaje10.Text) = CSng(RenraNex.TexPuntaje.Text) And CSng(TexCredito10.Text) = CSng(RenraNex.TexCredito.Text) Then
                                TexNombre10.ForeColor = Color.Red
                                TexPuntaje10.ForeColor = Color.Red
                                TexCredito10.ForeColor = Color.Red
                                TexCreditoInicial10.ForeColor = Color.Red
                                TexJugadas10.ForeColor = Color.Red
                                GlbPuntajeRojo = False

                            End If
                        End If

                End Select
            Next Ciclo

        Catch ex As Exception
            ' The message box is the only error handling, and the form stays open showing whatever
            ' was filled before the failure.
            MessageBox.Show(ex.Message, "TelteRix RenraNex 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    ''' <summary>
    ''' Erases every saved score after the user confirms. It works on the TTabla rows loaded by
    ''' Puntaje_Load and writes the deletions back to the database through BDTabla.
    ''' </summary>
    Private Sub BtnReestablecer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReestablecer.Click
        Try

            ' Nothing is touched unless FnLlamarPregunta returns True for the warning. Declining
            ' leaves both the table and the display unchanged.
            If FnLlamarPregunta("Si restableces los valores de puntajes, perderás todos los valores guardados. ¿Desea continuar?") Then

                Dim TFila As DataRow
                Dim NumLimite As Integer


                ' Rows loaded from the database are only marked Deleted by DataRow.Delete and stay
                ' in the collection. Because of that, Rows.Count and the indexes remain valid
                ' while this loop moves forward.
                For NumLimite = 0 To TTabla.Rows.Count - 1
                    TFila = TTabla.Rows.Item(NumLimite)
                    TFila.Delete()
                Next NumLimite


                ' The adapter sends one delete per row marked Deleted. This must come before
                ' AcceptChanges, which removes Deleted rows from the table and would leave Update
                ' nothing to send.
                BDTabla.Update(TTabla)
                ' After the database has accepted the deletes, this drops the deleted rows from
                ' TTabla so the in-memory table matches the now-empty database table.
                TTabla.AcceptChanges()

                ' Only the text is blanked here. A red highlight from the load step keeps its
                ' colour until the form closes.
                SubInicializar()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "TelteRix RenraNex 2010", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the Text of all fifty boxes to an empty string. Puntaje_Load calls it before filling
    ''' the slots, and the reset button calls it after deleting the rows.
    ''' </summary>
    Private Sub SubInicializar()

        TexNombre1.Text = ""
        TexPuntaje1.Text = ""
        TexCredito1.Text = ""
        TexCreditoInicial1.Text = ""
        TexJugadas1.Text = ""

        TexNombre2.Text = ""
        TexPuntaje2.Text = ""
        TexCredito2.Text = ""
        TexCreditoInicial2.Text = ""
        TexJugadas2.Text = ""

        TexNombre3.Text = ""
        TexPuntaje3.Text = ""
        TexCredito3.Text = ""
        TexCreditoInicial3.Text = ""
        TexJugadas3.Text = ""

        TexNombre4.Text = ""
        TexPuntaje4.Text = ""
        TexCredito4.Text = ""
        TexCreditoInicial4.Text = ""
        TexJugadas4.Text = ""

        TexNombre5.Text = ""
        TexPuntaje5.Text = ""
        TexCredito5.Text = ""
        TexCreditoInicial5.Text = ""
        TexJugadas5.Text = ""

        TexNombre6.Text = ""
        TexPuntaje6.Text = ""
        TexCredito6.Text = ""
        TexCreditoInicial6.Text = ""
        TexJugadas6.Text = ""

        TexNombre7.Text = ""
        TexPuntaje7.Text = ""
        TexCredito7.Text = ""
        TexCreditoInicial7.Text = ""
        TexJugadas7.Text = ""

        TexNombre8.Text = ""
        TexPuntaje8.Text = ""
        TexCredito8.Text = ""
        TexCreditoInicial8.Text = ""
        TexJugadas8.Text = ""

        TexNombre9.Text = ""
        TexPuntaje9.Text = ""
        TexCredito9.Text = ""
        TexCreditoInicial9.Text = ""
        TexJugadas9.Text = ""

        TexNombre10.Text = ""
        TexPuntaje10.Text = ""
        TexCredito10.Text = ""
        TexCreditoInicial10.Text = ""
        TexJugadas10.Text = ""


    End Sub
End Class
