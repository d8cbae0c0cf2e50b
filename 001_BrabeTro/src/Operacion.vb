''' <summary>
''' Shared game helpers that hold single instances of the dialog forms and the global game state,
''' and that load database tables, play sounds, compute the score and show modal messages or yes/no
''' questions. SubAbrirTablaBD and SubAbrirTablaBD2 fill separate adapter and table pairs, so two
''' queries can stay open at once. FnLlamarPregunta and SubLlamarMensaje set the main window's
''' status text, size the reused dialog and show it modally. The yes/no answer comes back through
''' RespuestaPregunta, which Pregunta's buttons set.
''' </summary>
Module Operacion
#Region "Variables Globales"
    ''' <summary>
    ''' Replaced by each successful SubAbrirTablaBD call, so callers must be done with the previous
    ''' table first.
    ''' </summary>
    Public BDTabla As OleDb.OleDbDataAdapter
    Public TTabla As DataTable
    Public BDTabla2 As OleDb.OleDbDataAdapter
    Public TTabla2 As DataTable
#End Region
#Region "Formularios"
    ''' <summary>
    ''' Created once with the module and reused by the helpers below on every ShowDialog.
    ''' </summary>
    Public frmJugador As New BrabeTro.Jugador
    Public frmMensaje As New BrabeTro.Mensaje
    Public frmPregunta As New BrabeTro.Pregunta
    Public frmPuntaje As New BrabeTro.Puntaje
    Public frmVersion As New BrabeTro.Version
#End Region
#Region "Variables Para Sonido"
    ''' <summary>
    ''' One player shared by both sound routines; each closes it before loading a new file, so their
    ''' sounds do not overlap.
    ''' </summary>
    Private WithEvents Sonido As New Reproductor
#End Region
#Region "Variables Globales"
    ''' <summary>
    ''' FnPuntaje returns 0 until this reaches 5, then divides the credit gain by it.
    ''' </summary>
    Public GlbCantidadJugadas As Integer
    Public GlbPuntajeRojo As Boolean
    Public GlbCreditoActual As Integer
    Public GlbPublicidad As Boolean = True
#End Region

#Region "Variables Locales"
    Public JugadorActivo As String
    ''' <summary>
    ''' Written by Pregunta's buttons and read by FnLlamarPregunta after the dialog closes.
    ''' </summary>
    Public RespuestaPregunta As Boolean
#End Region

#Region "Constantes"

    ''' <summary>
    ''' Tipo codes for SubLlamarMensaje, each choosing a different icon; the sound routines report
    ''' errors with EC.
    ''' </summary>
    Public Const EE = "E"
    Public Const EI = "I"
    Public Const EC = "C"
    Public Const TipoArchivoImagen = ".jpg"
    Public Const LeyendaVentanaCentral = "El juego se trasladó a la ventana central, presiona los Botones activos de la ventana"
    Public Const LeyendaJuego = "Tienes apostar o pedir carta, realizando clic sobre los Botones habilitados"
    Public Const LeyendaInicioJuego = "Con F5 o menú ""Juego>Nuevo juego"" comienzas el juego"
    Public Const LeyendaTituloMensaje = "TelteRix RenraNex 2010"
    Public Const LeyendaError = "Ocurrió un error al buscar un archivo en la computadora. Se recomienda reinstalar o reparar el software. " & _
                                " Error : "
#End Region

#Region "Funciones Generales"
    ''' <summary>
    ''' The score is the average credit change per play plus 180, times 100, truncated. For example,
    ''' a start of 80, a credit box of 100 and 10 plays give ((100-80)/10+180)*100 = 18200. Val
    ''' reads a blank or non-numeric box as 0.
    ''' </summary>
    Public Function FnPuntaje() As Single
        Dim Division As Integer
        Dim Multiplicador As Single
        Dim Resultado As Single
        'Selección Divisor
        If GlbCreditoActual = 80 Then
            Division = 1
            Multiplicador = 1
        ElseIf GlbCreditoActual = 120 Then
            Division = 2
            Multiplicador = 3
        Else
            Division = 2
            Multiplicador = 4.5
        End If
        'Punto de quiebre
        'Cálculo
        If GlbCantidadJugadas < 5 Then
            Resultado = 0
        Else
            Resultado = Int((((Val(RenraNex.TexCredito.Text) - GlbCreditoActual) / GlbCantidadJugadas) + 180) * 100)

        End If
        Return Resultado
    End Function

    ''' <summary>
    ''' Returns 80 or 120 when that menu item is checked, and 180 otherwise, including when neither
    ''' is checked.
    ''' </summary>
    Public Function FnCreditoInicial() As Integer
        If RenraNex.MenuCredito80.Checked = True Then
            FnCreditoInicial = 80
        ElseIf RenraNex.MenuCredito120.Checked = True Then
            FnCreditoInicial = 120
        Else : FnCreditoInicial = 180
        End If
    End Function

    ''' <summary>
    ''' Opens the database beside the executable, fills a new TTabla and prepares update, insert and
    ''' delete commands so BDTabla.Update can write changes back. Bracket quoting copes with names
    ''' that have spaces or are reserved words. The builder throws if the query returns no key.
    ''' Errors only show a message box, so TTabla may not hold the new query.
    ''' </summary>
    Public Sub SubAbrirTablaBD(ByVal SeleccionSQL As String)
        Try
            BDTabla = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Application.StartupPath & "\RenraNex.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
            Dim sqlBuilder As New OleDb.OleDbCommandBuilder(BDTabla)
            sqlBuilder.QuotePrefix = "[" : sqlBuilder.QuoteSuffix = "]"
            BDTabla.UpdateCommand = sqlBuilder.GetUpdateCommand
            BDTabla.InsertCommand = sqlBuilder.GetInsertCommand
            BDTabla.DeleteCommand = sqlBuilder.GetDeleteCommand
            TTabla = New DataTable
            BDTabla.Fill(TTabla)
        Catch ex As Exception
            MessageBox.Show(ex.Message, LeyendaTituloMensaje, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as SubAbrirTablaBD, but it fills BDTabla2 and TTabla2 and leaves the first pair
    ''' untouched.
    ''' </summary>
    Public Sub SubAbrirTablaBD2(ByVal SeleccionSQL As String)
        Try
            BDTabla2 = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Application.StartupPath & "\RenraNex.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
            Dim sqlBuilder As New OleDb.OleDbCommandBuilder(BDTabla2)
            sqlBuilder.QuotePrefix = "[" : sqlBuilder.QuoteSuffix = "]"
            BDTabla2.UpdateCommand = sqlBuilder.GetUpdateCommand
            BDTabla2.InsertCommand = sqlBuilder.GetInsertCommand
            BDTabla2.DeleteCommand = sqlBuilder.GetDeleteCommand
            TTabla2 = New DataTable
            BDTabla2.Fill(TTabla2)
        Catch ex As Exception
            MessageBox.Show(ex.Message, LeyendaTituloMensaje, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Only controls placed directly on the form are visited, so buttons inside panels or group
    ''' boxes keep their state.
    ''' </summary>
    Public Sub DesactivarBtn(ByVal Formulario As Form)
        Dim Ctl As Control
        For Each Ctl In Formulario.Controls
            If TypeOf Ctl Is System.Windows.Forms.Button And Ctl.Name <> "BtnJugador" And Ctl.Name <> "BtnAcercaDe" Then
                Ctl.Enabled = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Plays Sonido\&lt;Archivo&gt;.wav when the voice menu is on; a missing file is reported
    ''' through SubLlamarMensaje instead of being raised.
    ''' </summary>
    Public Sub SubMensajeSonoro(ByRef Archivo As String)
        Try
            If RenraNex.MenuMultimediaVozSi.Checked = True Then
                Sonido.Cerrar()
                Sonido.NombreDeArchivo = System.Windows.Forms.Application.StartupPath & "\Sonido\" & Archivo & ".wav"
                Sonido.Reproducir()
            End If
        Catch ex As Exception
            Call SubLlamarMensaje(LeyendaError & Err.Description, EC)
        End Try
    End Sub

    Public Sub SubSonidoMovimientoCarta()
        Try
            If RenraNex.MenuCartaSonidoSi.Checked = True Then
                Sonido.Cerrar()
                Sonido.NombreDeArchivo = System.Windows.Forms.Application.StartupPath & "\Mover.wav"
                Sonido.Reproducir()

            End If
        Catch ex As Exception
            Call SubLlamarMensaje(LeyendaError & Err.Description, EC)
        End Try
    End Sub

    ''' <summary>
    ''' RespuestaPregunta is cleared before showing, so closing the window without a button counts
    ''' as No.
    ''' </summary>
    Public Function FnLlamarPregunta(ByRef Mensaje As String) As Boolean
        RenraNex.TexEstado.Text = LeyendaVentanaCentral
        With frmPregunta
            .EtqMensaje.Text = Mensaje
            ' Sizes the dialog to the text and centres both buttons as a 195-wide pair with BtnNo
            ' 114 to the right; a width of 395 puts them at 100 and 214.
            .Width = .EtqMensaje.Width + 100
            .BtnSi.Left = ((.Width) - 195) / 2
            .BtnNo.Left = 114 + ((.Width - 195) / 2)
            RespuestaPregunta = False
            .ShowDialog()
        End With
        If RespuestaPregunta = True Then
            FnLlamarPregunta = True
        Else
            FnLlamarPregunta = False
        End If
    End Function

    Public Sub SubLlamarMensaje(ByRef Mensaje As String, ByRef Tipo As String)
        Try
            RenraNex.TexEstado.Text = LeyendaVentanaCentral
            With frmMensaje
                ' Any other Tipo leaves the previous icon on the reused form.
                Select Case Tipo
                    Case EC : .Imagen.BackgroundImage = Image.FromFile((Application.StartupPath & "\2.ico").Replace("\", IO.Path.DirectorySeparatorChar))
                    Case EI : .Imagen.BackgroundImage = Image.FromFile((Application.StartupPath & "\APPS Info.ico").Replace("\", IO.Path.DirectorySeparatorChar))
                    Case EE : .Imagen.BackgroundImage = Image.FromFile((Application.StartupPath & "\warning.ico").Replace("\", IO.Path.DirectorySeparatorChar))
                End Select

                .EtqMensaje.Text = Mensaje
                ' Centres the dialog over the main window: a main window at X 100 and 800 wide
                ' with a 400-wide dialog gives Left 300.
                .Width = .EtqMensaje.Width + 130
                .Left = (RenraNex.Location.X) + ((RenraNex.Size.Width / 2) - ((.Size.Width / 2)))
                .BtnAceptar.Left = (.Width / 2) - (.BtnAceptar.Width / 2)
                .ShowDialog()
            End With
            ' After the dialog closes, the status shows the playing hint once a credit is
            ' displayed, and the how-to-start hint otherwise.
            If RenraNex.TexCredito.Text <> "" Then
                RenraNex.TexEstado.Text = LeyendaJuego
            Else
                RenraNex.TexEstado.Text = LeyendaInicioJuego
            End If
        Catch ex As Exception
            ' A missing icon file lands here before ShowDialog, so only this plain box appears.
            MessageBox.Show(ex.Message, LeyendaTituloMensaje, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

End Module
