' Module-wide state and helpers shared by the game's forms: public fields hold the round, the
' scores' context and the remote-play flags, and single instances of every dialog are created when
' the module loads and then reused. Database access goes through three adapter/table pairs over a
' Jet file; TTbl is refilled by several methods, so whatever it held before a call to them is
' lost. A tanto request flows from SubVerificarTantoPorPuntos or SubCantoQuieroTanto into
' SubCantarTanto and then SubIngresarTantoJugador, while remote results pass through the
' SubAvisoGanador*Remoto methods, an end-of-game check and SubContinuarJuego. The software state
' is worked out by SubExpansionExperto calling FnEstadoPrograma, which relies on FnCodigoEstado
' and FnPathWin, a marker file and registry values.
Imports TrucoTec50mdb.Sonido
Imports AxSHDocVw

Module Operacion
#Region " Variables para BD "
    ''' <summary>
    ''' One player instance is shared by voice messages and card sounds; each play closes whatever
    ''' was playing, so a card sound cuts off a voice clip still running.
    ''' </summary>
    Private WithEvents Sonido As New Reproductor
    Private hashMusica As New Hashtable
    ''' <summary>
    ''' Filled by SubAbrirTblBD and replaced on every call to it; SubRegistroTanto,
    ''' SubRegistroRegistros and SubVerificarActualizacion all reload it. FnEstadoPrograma reads row
    ''' 0, column "Valor", from it, so that table must be loaded into TTbl just before that call.
    ''' </summary>
    Public BDTbl As OleDb.OleDbDataAdapter
    Public TTbl As DataTable
    'Lectura y Configuración
    Public BDTbl2 As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' The second and third pairs let FnEstadoPrograma keep Configuracion and TantoJugador open
    ''' together without touching TTbl.
    ''' </summary>
    Public TTbl2 As DataTable
    Public BDTbl3 As OleDb.OleDbDataAdapter
    Public TTbl3 As DataTable
#End Region
#Region " Formularios Modales "
    ''' <summary>
    ''' Each dialog exists once for the whole run and is hidden rather than closed, so its controls
    ''' keep their text and enabled state between showings; code that shows one resets what it
    ''' needs, as SubIngresarTantoJugador does with EqtTanto.
    ''' </summary>
    Public FrmVersion As New Version
    Public FrmActivar As New Activar
    Public FrmMensaje As New Mensaje
    Public FrmPregunta As New Pregunta
    Public FrmCantoTrucos As New CantoTrucos
    Public FrmFinRonda As New FinRonda
    Public FrmFinRondaRemoto As New FinRondaRemoto
    Public FrmFinJuegos As New FinJuegos
    Public FrmFinJuegosRemoto As New FinJuegosRemoto
    Public FrmFlores As New Flores
    Public FrmFloresRemoto As New FloresRemoto
    Public FrmTanto As New Tanto
    Public FrmTrucoTantoPrimero As New TrucoTantoPrimero
    Public FrmTrucoTantoRemoto As New TrucoTantoRemoto
    Public FrmTantoRemoto As New TantoRemoto
    Public FrmJugador As New Jugador
    Public FrmConfiguracionVoz As New ConfiguracionVoz
    Public FrmEstadistica As New Estadistica
    Public FrmSeleccionContrincante As New SeleccionContrincante
    Public FrmActualizacion As New Actualizacion
    Public FrmPublicidad As New Publicidad
#End Region
#Region " Variables "
    Public EstadoSoftware As String
    Public Conexion As Boolean
    ''' <summary>
    ''' Upper bound 39 gives 40 entries, indexed by card number 0 to 39; ValoresCartas is looked up
    ''' through CartasRepartidas when a card is played.
    ''' </summary>
    Public PaloCartasTanto(39) As String
    ''' <summary>
    ''' Upper bound 6 gives indices 0 to 6; the code uses slots 1 to 6, and slots 4 to 6 are the
    ''' ones SubJugarPrimera and SubJugarSegunda play and that have face-down backs CartaFondo4 to
    ''' CartaFondo6.
    ''' </summary>
    Public CartasRepartidas(6) As Short
    Public ValoresCartasTanto(39) As Int32
    Public ValoresCartas(39) As Int32
    ''' <summary>
    ''' Holds the whole chain of calls joined by spaces, such as "Envido Real Envido"; every scoring
    ''' method matches it as an exact string, so a chain not listed in a Select falls through with
    ''' no points.
    ''' </summary>
    Public ComoSeCantoTanto As String
    Public ValorTantoJugadorDicho As Int32
    Public ValorTantoJugador As Int32
    Public ValorTantoCompuDicho As Int32
    Public ValorTantoCompu As Int32
    Public ValorQuienMano As String
    Public ValorTantoCompuAntiguo As Int32
    Public ValorFlorJugadorDicho As Int32
    Public ValorFlorJugador As Int32
    Public ValorFlorCompuDicho As Int32
    Public ValorFlorCompu As Int32
    Public ValorCartaMano1JugadaCompu, ValorCartaMano2JugadaCompu, ValorCartaMano3JugadaCompu, NumeroCartaMano1JugadaCompu, NumeroCartaMano2JugadaCompu, NumeroCartaMano3JugadaCompu As Int32
    Public ValorCartaMano1JugadaJugador, ValorCartaMano2JugadaJugador, ValorCartaMano3JugadaJugador, NumeroCartaMano1JugadaJugador, NumeroCartaMano2JugadaJugador, NumeroCartaMano3JugadaJugador As Int32
    ''' <summary>
    ''' Target score of the match; every end check tests whether a score plus the points at stake
    ''' reaches or passes it.
    ''' </summary>
    Public CantidadPuntos As Int32
    Public QuienCantaTruco, CantoTruco, CantoTanto, QuienCantoTanto As String
    Public CartasUsadasTanto As Int32
    Public QuienGanoTanto, CantoFlor, QuienCantoFlor, QuienGanoFlor, QuienEsMano As String
    ''' <summary>
    ''' SubVerificarTantoPorPuntos compares CantidadCantoTanto with 90 percent of CantidadManos to
    ''' decide whether the player calls tanto too often.
    ''' </summary>
    Public CantidadCantoTanto, CantidadManos As Int32
    Public JugadorActivo, JugadorActivoPC As String
    Public ErrorDriverDatos, FinJuego, CancelarTruco, CancelarTruco2, CancelarReCantoTruco, IngresoInicialTruco As Boolean
    Public CantidadEntradaTanto, CantidadFaltaEnvido As Int32
    Public CantoTantoPrimeroJugador, EsteJugadorCantoTantoPrimero As Boolean
    Public ContrincanteSeleccionInicio As Int32
    Public EstadoExperto, EvaluacionActivo As Boolean
    ''' <summary>
    ''' FnLlamarPregunta returns RespuestaPregunta after its dialog returns, so this flag carries
    ''' the yes/no answer; BtnFinalizarJuego is true only while an end-of-game dialog is open.
    ''' </summary>
    Public RespuestaPregunta, BtnFinalizarJuego, Retruque, MensajeCerrar, EsperarVerificacion, RepartirCartasPendiente As Boolean
    Public DatoGlobal As String
    'Configuraciones remotas
    Public NoActivarCartasPorTantoOFlor As Boolean
    Public NoActivarCartasNoAceptoJugadorRemoto, NoActivoCartasJugadorLocal As Boolean
    Public DesactivarArrastrarCarta As Boolean
    Public MostrarCartaFlorRemoto As Boolean
    ''' <summary>
    ''' When true, SubIngresarTantoJugador does not call ShowDialog again on the tanto dialog.
    ''' </summary>
    Public VentanaTantoAbierta As Boolean = False
    'Configuraciones de actualización
    Public ActualizacionVersionSi As Boolean = True
    Public ActualizacionSoftwareSi As Boolean = True
    'Verificación de publicidad
    Public GlbPublicidad As Boolean = True
    Public JugadorMintioFin As Boolean
    Public ErrorBaseDatos As Boolean
    'Variables de calidad visual
    Public CantoVale4 As Boolean
    Public Exclamacion As String
    'Corrección visual
    Public VentanaBaja As Boolean
    Public SonidoPorDefecto As Boolean
#End Region
#Region " Constantes "
    Private Const CmtIncompatibilidad As String = "ATENCION: Ha ocurrido una incompatibilidad de datos en la verificación de ""activación"" del software TrucoTec. La ""activación"" tuvo un error, verifique posibles soluciones."
    Private Const CmtGracias As String = "Gracias por utilizar el software TrucoTec® 2011. "
    Public Const Ex As String = "E"
    Public Const I As String = "I"
    Public Const C As String = "C"
    Public Const TE As String = "E"
    Public Const TRE As String = "RE"
    Public Const TFE As String = "FE"
    Public Const Vale4 As String = "Vale 4"
    Public Const ReTruco As String = "Re-Truco"
    Public Const Nada As String = "Nada"
    ''' <summary>
    ''' Compared with QuienEsMano and ValorQuienMano in local play; in remote play the opponent is
    ''' identified by the text of EqtPC instead.
    ''' </summary>
    Public Const Computadora As String = "Computadora"
    Public Const Envidito As String = "Envidito"
    Public Const Envido As String = "Envido"
    Public Const RealEnvido As String = "Real Envido"
    Public Const FaltaEnvido As String = "Falta Envido"
    Public Const SeDioCuenta As String = "SeDioCuenta"
    Public Const Truco As String = "Truco"
    Public Const WWW As String = "http://www.juegosdecartas.example"
    Public Const CmtDatoRequerido As String = "Falta dato/s requerido/s."
    ''' <summary>
    ''' ANSI volume-information call; FnCodigoEstado uses only the serial number it returns through
    ''' lpVolumeSerialNumber.
    ''' </summary>
    Private Declare Function GetVolumeInformation Lib "kernel32" Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, ByVal pVolumeNameBuffer As String, ByVal nVolumeNameSize As Integer, ByRef lpVolumeSerialNumber As Integer, ByRef lpMaximumComponentLength As Integer, ByRef lpFileSystemFlags As Integer, ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Integer) As Integer
    Declare Function GetWindowsDirectory Lib "kernel32" Alias "GetWindowsDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer
    Private Ver, WinVer As Integer
    'mail
    Public Const CmtMailto As String = "mailto:"
    Public Const CmtNoQuiero As String = "No quiero lo dicho."
    Public Const CmtQuiero As String = "¡¡Quiero!! Ahora que harás?"
    Public Const CmtCantoFacil As String = "Ehh!! Cantás facilmente el tanto...?"
    Public Const CmtCantoApure As String = "Ehh!! Estás apurando...?"
    Public Const CmtArchivoQuiero As String = "Quiero"
    Public Const CmtArchivoNoQuiero As String = "No quiero"
    Public Const CmtFlor As String = "Esta vez la suerte está de mi lado ¡¡Flor!!"
    Public Const CmtInicioJuego As String = "Presiona F5, F9, ""Nuevo juego"" o ""Conexión jugador remoto"" del menú, si quieres comenzar"
    Public Const CmtInicioJuegoLimitado As String = "Presiona F5, o la opcion ""Nuevo juego"" del menú, si quieres comenzar el juego"
    Public Const CmtJugando As String = " jugando con "
    Public Const CmtErrorActivacion As String = "ATENCION: Ha ocurrido un error de datos que no permitiría la ""activación"" del software TrucoTec, que permite no mostrar publicidad."
    Public Const CmtErrorActivacion2 As String = "El software se ejecutara con limitaciones."
    Public Const CmtErrorActivacion3 As String = "ATENCION: Ha ocurrido una incompatibilidad de datos, para poder jugar con TrucoTec® 2011 será necesario realizar la Activación."
    Public Const CmtFinRonda As String = " Presiona el botón deseado, que terminó la ronda.."
    Public Const CmtEspera As String = "Debes esperar la contestación de "
    Public Const CmtContinuar As String = "¿Deseas continuar?"
    Public Const CmtAtencionSalir As String = "ATENCION: Salir de la ventana por el botón cerrar, puede alterar el transcurrir de la partida."
    Public Const CmtEsperarContestacion As String = "Debes esperar la contestación.."
    Public Const CmtNoJuegoRemoto As String = "Uno de los dos jugadores, o los dos, necesita ""activar"" TrucoTec"
    Public Const CmtTantoCorrecto As String = "Felicitaciones, Tu tanto es correcto!!"
    Public Const CmtFlorCorrecta As String = "Felicitaciones, Tu flor es correcta!!"
    Public Const CmtTituloMensaje As String = "TelteRix TrucoTec 2010"
    Public Const CmtTituloEstado As String = " - Estado de software : "
    Public Const CmtRespuestaEnvidito As String = "!! Estás cargado, solo era envidito!! Lo tendré en cuenta. ¿Mientes?"
    Public Const CmtRespuestaFlorcita As String = "!! Debes estar mas atento Solo era florcita!!"
    Public Const CmtJugadorSeDioCuenta As String = "No te agarro mas!! ¿O si?"
    Public Const CmtJugadorEquivocado As String = "!! Estoy hablando en serio."
    Public Const CmtPreguntaFinJuego As String = "Has decidido finalizar el juego en curso. Selecciona la opción deseada."
    Public Const CmtFinalizarJuego As String = "&Finalizar juego"
    Public Const CmtLoQueEscuchaste As String = "¡Lo qué escuchaste!"
    Public Const CmtNoActualizacion As String = "En la actualidad no hay disponibles actualizaciones de "
    Public Const CmtActualizacion As String = "En la actualidad se encuentra disponible al menos una actualización de "
    Public Const CmtConfigActualizacion As String = "Puede deshabilitar la notificación automática de nuevas actualizaciones de versión y/o software de TrucoTec 2011 en ""Actualizaciones TrucoTec 2011""."
    Public Const CmtPreguntaActualizacion As String = "¿Desea consultar las actualizaciones en línea?"
    Public Const CmtActualizaciones As String = "En la actualidad se encuentran disponibles actualizaciones de software y versión de TrucoTec 2011."
    Public Const CmtNoActualizaciones As String = "No hay información disponible de nuevas actualizaciones en la actualidad. Error : "
    Public Const CmtNoAutomaticaActualizacion As String = "No hay comprobaciones automáticas de actualizaciones configuradas."
    Public Const CmtJugadorLista As String = "Selecciona un ""jugador"" de la lista."
    Public Const CmtIndicaEstadoMsgbox As String = "El juego se trasladó a la ventana central, realiza clic en los botones activos de dicha ventana"
    Public Const CmtIndicaEstadoForms As String = "Tienes que cantar o jugar una carta, haciendo click sobre ella, o con los Btnes habilitados"
    Public Const CmtTantoPrimero As String = "Primero está "
    Public Const CmtNoCondicion1 As String = "Vamos mal así!! Algo de esto ocurre: Los dos tienen el mismo nombre, no coincide la cantidad de puntos a jugar,"
    Public Const CmtNoCondicion2 As String = "O no coincide la opción ""Flor"". Deben ponerse de acuerdo en estos valores para comenzar el megajuego...Je Je!!"
    Public Const CmtEstadoNoCoincide As String = "Alguno de los datos iniciales del partido no son correctos"
    Public Const CmtBuscaOtro As String = "Búscate a otro!! "
    Public Const CmtGanarPuntos As String = "Ganaste los puntos jugados por el tanto mas 5 puntos mas."
    Public Const CmtGanarPuntosFlor As String = "Ganaste los puntos jugados por el tanto de la flor mas 5 puntos mas."
    Public Const CmtEsperarBuenas As String = "Debes esperar si son buenas.."
    Public Const CmtPerderPuntos As String = "Perdiste los puntos en cuestión, que son ganados por tu contrincante y cinco puntos mas."
    Public Const CmtMentiraMesa As String = "Sabiendo tus cartas en mesa, no certificas el tanto."
    Public Const CmtMentiraFlor As String = "Te equivocaste o mentiste, dijiste tener flor, y tus cartas no son del mismo palo."
    Public Const CmtNoMesa As String = "Te equivocaste o mentiste!! Con las cartas en mesa no certificas el tanto cantado."
    ''' <summary>
    ''' The two state strings FnEstadoPrograma returns and SubExpansionExperto switches on; the main
    ''' form's title shows them.
    ''' </summary>
    Public Const Evaluacion As String = "con publicidad"
    Public Const Experto As String = "sin publicidad"
    Public Const Ehh As String = "Ehh"
    Public Const Flor As String = "Flor"
    Public Const Florcita As String = "Florcita"
    ''' <summary>
    ''' Opponent names compared with JugadorActivoPC to choose the voice folder in SubMensajeSonoro
    ''' and to exclude some strategies in SubVerificarTantoPorPuntos.
    ''' </summary>
    Public Const Dinosaurio As String = "Los Dinosaurios"
    Public Const Abuelo As String = "El Abuelo"
    Public Const Bulldog As String = "El Bulldog"
    Public Const TrucoTec2011 As String = "TelteRix® TrucoTec® 2011"
    Public Const FormaRemota As String = " en forma remota"
#End Region
    ''' <summary>
    ''' Returns True only when the opponent is Bulldog, the first-hand box on the main form reads
    ''' Computadora, ValorQuienMano is Computadora and the given third-card value is greater than
    ''' the player's first-hand card value; plain And evaluates every operand, and the ByRef
    ''' argument is not changed.
    ''' </summary>
    Public Function FnTerceraJugadorMejor(ByRef ValorTerceraCartaCompu As Int32) As Boolean
        Dim Num As Boolean = False
        If JugadorActivoPC = Bulldog AndAlso (TrucoTec.TexMano1.Text = Computadora And ValorQuienMano = Computadora And ValorTerceraCartaCompu > ValorCartaMano1JugadaJugador) Then
            Num = True
        End If
        Return Num
    End Function
#Region " Rutinas de funciones "
    ''' <summary>
    ''' Returns Experto or Evaluacion and, as side effects, shows or hides the main form's buttons
    ''' and sets EstadoExperto and EvaluacionActivo. CmtNo suppresses the numbered incompatibility
    ''' messages of the evaluation branch but not the one in the activation branch.
    ''' </summary>
    Public Function FnEstadoPrograma(Optional ByVal CmtNo As Boolean = False) As String
        Dim CodigoNumerico, CodigoSemana As Integer
        Dim Estado, CodigoDiaNumerico, Semana As String
        Dim TTbl2Reg As DataRow
        ' Compares the stored "Valor" text with a code from FnCodigoEstado, shifted by a fixed
        ' amount; VB converts the integer side for the comparison, and a missing row 0 throws,
        ' since this method has no Try.
        If TTbl.Rows(0)("Valor").ToString = (FnCodigoEstado() - 8045) Then
            ' Second check: the registry value under Cotru50/Clave/Serie plus the first digit of
            ' Valor must equal Valor; an absent setting reads as "" and Val gives 0.
            If Val(GetSetting("Cotru50", "Clave", "Serie", "")) + Val(Left(Trim(TTbl.Rows(0)("Valor").ToString), 1)) = TTbl.Rows(0)("Valor").ToString Then
                Estado = Experto
                EstadoExperto = True
                TrucoTec.WebPublicidad.Visible = False
                TrucoTec.BtnFinJuego.Visible = True
                TrucoTec.BtnNuevoJuego.Visible = True
                TrucoTec.BtnSonidoCarta.Visible = True
                TrucoTec.BtnVozPC.Visible = True
                TrucoTec.MenuActivacion.Enabled = False
                TrucoTec.TiempoPublicidad.Enabled = False
            Else
                SubLlamarMensaje(CmtIncompatibilidad, I)
                Estado = Evaluacion
                EstadoExperto = False
            End If
        Else
            ' Evaluation path: it counts TantoJugador rows and reads Numero from Configuracion row
            ' 0, then keeps a three-line marker file in the Windows Fonts folder; any check that
            ' finds the stored numbers inconsistent disables new games and clears
            ' EvaluacionActivo.
            Estado = Evaluacion
            EstadoExperto = False
            ' Evaluation stays active unless one of the checks below finds the marker altered.
            EvaluacionActivo = True
            CodigoDiaNumerico = ""
            Semana = ""
            SubAbrirTblBD2("SELECT * FROM Configuracion")
            SubAbrirTblBD3("SELECT * FROM TantoJugador")
            TTbl2Reg = TTbl2.Rows(0)
            ' First run on this machine: the marker file is created and seeded, and the registry
            ' Chafe value is written only if it is still 0; an existing non-zero value with no
            ' file is treated as an incompatibility.
            If Not System.IO.File.Exists(System.IO.Path.Combine(System.Environment.GetEnvironmentVariable("windir"), "Fonts") & "\Vivaldii.txt") Then
                FileOpen(2, System.IO.Path.Combine(System.Environment.GetEnvironmentVariable("windir"), "Fonts") & "\Vivaldii.txt", OpenMode.Output)
                ' Builds the day code from the text of Today: the field before the first "/" plus
                ' 136, the field between the slashes plus 10, then either the last two characters
                ' (short dates) or the four-digit tail doubled minus 262; the result depends on
                ' the system's date format using "/".
                If Len(Today) <= 8 And InStr(Today, "/") = 3 Or Len(Today) < 8 Then
                    CodigoDiaNumerico = Trim(Str(Val(Left(Today, InStr(Today, "/") - 1)) + 136)) & Trim(Str(Val(Mid(Today, InStr(Today, "/") + 1, InStr(4, CStr(Today), "/") - InStr(Today, "/") - 1)) + 10)) & Trim(Right(Today, 2))
                Else
                    CodigoDiaNumerico = Trim(Str(Val(Left(Today, InStr(Today, "/") - 1)) + 136)) & Trim(Str(Val(Mid(Today, InStr(Today, "/") + 1, InStr(4, CStr(Today), "/") - InStr(Today, "/") - 1)) + 10)) & Trim(Str((Val(Right(Today, 4)) * 2) - 262))
                End If
                ' The line written is the TantoJugador row count plus 34; Str adds a leading
                ' space, so 10 rows are written as " 44", which Val reads back as 44.
                Semana = Str(TTbl3.Rows.Count + 34)
                CodigoSemana = CShort(Val(TTbl2Reg("Numero").ToString) + 12)
                PrintLine(2, CodigoDiaNumerico)
                PrintLine(2, Semana)
                PrintLine(2, CodigoSemana)
                ' GetSetting returns its default 0 when the key is absent, which is what separates
                ' a first run from a missing marker file.
                CodigoNumerico = GetSetting("Cotru50", "Chafe", "Serie", 0)
                If CodigoNumerico = 0 Then
                    Call SaveSetting("Cotru50", "Chafe", "Serie", Val(CodigoDiaNumerico) - 157)
                Else
                    If Not CmtNo Then SubLlamarMensaje(CmtIncompatibilidad & " 1", I)
                    TrucoTec.MenuNuevoJuego.Enabled = False
                    TrucoTec.BtnNuevoJuego.Enabled = False
                    EvaluacionActivo = False
                End If
                ' FileClose with no arguments closes every file opened with FileOpen, here file
                ' number 2.
                FileClose()
            Else
                ' Later runs read back the day code, the stored counter and the stored Numero
                ' code, in the order they were written.
                FileOpen(1, System.IO.Path.Combine(System.Environment.GetEnvironmentVariable("windir"), "Fonts") & "\Vivaldii.txt", OpenMode.Input)
                Input(1, CodigoDiaNumerico)
                Input(1, Semana)
                Input(1, CodigoSemana)
                ' The row count may only grow: with " 44" stored, a table now holding 8 rows gives
                ' 42 < 44 and new games are disabled.
                If TTbl3.Rows.Count + 34 < Val(Semana) Then
                    If Not CmtNo Then SubLlamarMensaje(CmtIncompatibilidad & " 2", I)
                    TrucoTec.MenuNuevoJuego.Enabled = False
                    TrucoTec.BtnNuevoJuego.Enabled = False
                    EvaluacionActivo = False
                    FileClose()
                Else
                    ' The file is rewritten with the current row count, so the stored counter
                    ' follows every newly recorded tanto.
                    FileClose()
                    FileOpen(2, System.IO.Path.Combine(System.Environment.GetEnvironmentVariable("windir"), "Fonts") & "\Vivaldii.txt", OpenMode.Output)
                    PrintLine(2, CodigoDiaNumerico)
                    PrintLine(2, Str(TTbl3.Rows.Count + 34))
                    PrintLine(2, CodigoSemana)
                    Semana = Str(TTbl3.Rows.Count + 34)
                    CodigoNumerico = GetSetting("Cotru50", "Chafe", "Serie", 0)
                    ' The stored day code must equal the registry Chafe value plus 157, the
                    ' inverse of the subtraction done when it was saved on the first run.
                    If Not CodigoDiaNumerico = Trim(Str(CodigoNumerico + 157)) Then
                        If Not CmtNo Then SubLlamarMensaje(CmtIncompatibilidad & " 3", I)
                        TrucoTec.MenuNuevoJuego.Enabled = False
                        TrucoTec.BtnNuevoJuego.Enabled = False
                        EvaluacionActivo = False
                        FileClose()
                    Else
                        ' Numero in Configuracion may not exceed the stored code minus 12; if it
                        ' does, the method returns early after closing the file.
                        If CodigoSemana - 12 < Val(TTbl2Reg("Numero").ToString) Then
                            If Not CmtNo Then SubLlamarMensaje(CmtIncompatibilidad & " 4", I)
                            TrucoTec.MenuNuevoJuego.Enabled = False
                            TrucoTec.BtnNuevoJuego.Enabled = False
                            EvaluacionActivo = False
                            FileClose()
                            Return Estado
                        End If
                    End If
                End If
                FileClose()
            End If
        End If
        Return Estado
    End Function
    ''' <summary>
    ''' Derives an integer from the serial number of the volume holding Windows: it takes the
    ''' absolute serial, formats it with Str and drops the last two characters. A serial of
    ''' 123456789 gives " 123456789", and taking its first 8 characters leaves 1234567.
    ''' </summary>
    Public Function FnCodigoEstado() As Integer
        Dim VolName As String = Space(256)
        Dim SerNum As String = Space(256)
        Dim MaxLen As Integer
        Dim flags As Integer
        Dim VolNum As Integer = 0
        Dim CodigoNumFinal As Integer
        Try
            ' Set the RootPathName to the drive letter
            Dim PathWin As String = ""
            ' The first three characters of the Windows folder, such as "C:\", form the root path
            ' the API needs.
            PathWin = Mid(FnPathWin(), 1, 3)
            GetVolumeInformation(PathWin, VolName, 256, VolNum, MaxLen, flags, SerNum, 256)
            ' A serial below 10 leaves an empty string after dropping two characters, and an
            ' absolute value that overflows throws; either case ends in the Catch.
            CodigoNumFinal = Left(Str(Math.Abs(VolNum)), Len(Str(Math.Abs(VolNum))) - 2)
        Catch excepcion As Exception
            MessageBox.Show(excepcion.Message, CmtTituloMensaje, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On any failure an error box is shown and a fixed fallback code is returned, so
            ' callers always get a number.
            CodigoNumFinal = 1234567766
        End Try
        Return CodigoNumFinal
    End Function
    ''' <summary>
    ''' Returns the Windows folder path from a 1024-space buffer. The API writes the path and a
    ''' terminating null, Trim strips the trailing spaces but not the null, and the last Mid drops
    ''' that one character, so "C:\Windows" plus a null becomes "C:\Windows".
    ''' </summary>
    Public Function FnPathWin() As String
        Dim PathWin As String = Space(1024)
        GetWindowsDirectory(PathWin, Len(PathWin))
        PathWin = Mid(Trim(PathWin), 1)
        Return Mid(PathWin, 1, Len(PathWin) - 1)
    End Function
    ''' <summary>
    ''' Builds a text code from FnCodigoEstado by picking one of four offsets at random and
    ''' appending a matching digit; the result starts with a space because Str reserves one for the
    ''' sign.
    ''' </summary>
    Public Function FnCodigoEstadoVisual() As String
        Dim CodigoNumFinal As String
        Dim Sem As System.DateTime
        Dim Aleatorio As Single
        Sem = Date.Now
        ' Seeding with the current millisecond gives at most 1000 distinct sequences.
        Randomize(Sem.Millisecond)
        Aleatorio = Rnd()
        ' The branches split Rnd into quarters; a value of exactly 0.75 or 0.5 goes to the second
        ' branch and exactly 0.25 to the third, because the first matching ElseIf wins.
        If Aleatorio > 0.75 Then
            CodigoNumFinal = Str(FnCodigoEstado() - 421) & "9"
        ElseIf Aleatorio >= 0.5 AndAlso Aleatorio <= 0.75 Then
            CodigoNumFinal = Str(FnCodigoEstado() - 759) & "8"
        ElseIf Aleatorio >= 0.25 AndAlso Aleatorio <= 0.5 Then
            CodigoNumFinal = Str(FnCodigoEstado() - 481) & "5"
        Else
            CodigoNumFinal = Str(FnCodigoEstado() - 483) & "2"
        End If
        Return CodigoNumFinal
    End Function
    ''' <summary>
    ''' Refreshes the counter line of the marker file after tanto records change: it reloads
    ''' TantoJugador into TTbl, which discards whatever TTbl held, and rewrites the file keeping the
    ''' first and third lines. A missing file raises an exception that only shows an error box.
    ''' </summary>
    Public Sub SubRegistroRegistros()
        Dim Punto As String = ""
        Dim CodigoNumerico As Integer
        Dim ContadorSemana As String = ""
        Try
            If ErrorBaseDatos = False Then
                SubAbrirTblBD("SELECT * FROM TantoJugador")
                FileOpen(1, System.IO.Path.Combine(System.Environment.GetEnvironmentVariable("windir"), "Fonts") & "\Vivaldii.txt", OpenMode.Input)
                Input(1, Punto)
                Input(1, ContadorSemana)
                Input(1, CodigoNumerico)
                ' In evaluation state a row count lower than the stored counter blocks new games
                ' and leaves the file unchanged; in Experto state the file is always rewritten.
                If TTbl.Rows.Count + 34 < Val(ContadorSemana) And EstadoExperto = False Then
                    SubLlamarMensaje(CmtErrorActivacion3, I)
                    TrucoTec.MenuNuevoJuego.Enabled = False
                    TrucoTec.BtnNuevoJuego.Enabled = False
                Else
                    FileClose()
                    ' File 1 is closed before file 2 reopens the same path for output, since both
                    ' cannot hold it at once.
                    FileOpen(2, System.IO.Path.Combine(System.Environment.GetEnvironmentVariable("windir"), "Fonts") & "\Vivaldii.txt", OpenMode.Output)
                    PrintLine(2, Punto)
                    PrintLine(2, Str(TTbl.Rows.Count + 34))
                    PrintLine(2, CodigoNumerico)
                    ContadorSemana = Str(TTbl.Rows.Count + 34)
                End If
                FileClose()
            End If
        Catch excepcion As Exception
            MessageBox.Show(excepcion.Message, CmtTituloMensaje, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Opens a query on the Jet file in the startup folder and fills a new TTbl. The command
    ''' builder derives update, insert and delete commands so BDTbl.Update can save changes to TTbl
    ''' later; ADO.NET requires the query to return a primary key for the update and delete
    ''' commands, otherwise GetUpdateCommand throws and the Catch shows the message.
    ''' </summary>
    Public Sub SubAbrirTblBD(ByVal SeleccionSQL As String)
        Dim BDComandLototo As OleDb.OleDbCommandBuilder 'New toma todos los datos de la BD, gracias a esto realiza el insert en la BD
        Dim excepcion As Exception
        Try
            BDTbl = New OleDb.OleDbDataAdapter(SeleccionSQL, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Application.StartupPath & "\TrucoTec.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
            BDComandLototo = New OleDb.OleDbCommandBuilder(BDTbl)
            ' Brackets quote table and column names in the generated SQL, so names that clash with
            ' Jet keywords still work.
            BDComandLototo.QuotePrefix = "["
            BDComandLototo.QuoteSuffix = "]"
            BDTbl.UpdateCommand = BDComandLototo.GetUpdateCommand
            BDTbl.InsertCommand = BDComandLototo.GetInsertCommand
            BDTbl.DeleteCommand = BDComandLototo.GetDeleteCommand
            ' TTbl is replaced before Fill, so if Fill fails TTbl is an empty table; if an earlier
            ' step fails, TTbl keeps the previous table.
            TTbl = New DataTable
            BDTbl.Fill(TTbl)
        Catch excepcion
            MessageBox.Show(excepcion.Message, CmtTituloMensaje, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Same as SubAbrirTblBD, filling the BDTbl2/TTbl2 pair.
    ''' </summary>
    Public Sub SubAbrirTblBD2(ByVal SeleccionSQL2 As String)
        Dim BDComandLototo2 As OleDb.OleDbCommandBuilder 'New toma todos los datos de la BD, gracias a esto realiza el insert en la BD
        Dim excepcion As Exception
        Try
            BDTbl2 = New OleDb.OleDbDataAdapter(SeleccionSQL2, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Application.StartupPath & "\TrucoTec.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
            BDComandLototo2 = New OleDb.OleDbCommandBuilder(BDTbl2)
            BDComandLototo2.QuotePrefix = "["
            BDComandLototo2.QuoteSuffix = "]"
            BDTbl2.UpdateCommand = BDComandLototo2.GetUpdateCommand
            BDTbl2.InsertCommand = BDComandLototo2.GetInsertCommand
            BDTbl2.DeleteCommand = BDComandLototo2.GetDeleteCommand
            TTbl2 = New DataTable
            BDTbl2.Fill(TTbl2)
        Catch excepcion
            MessageBox.Show(excepcion.Message, CmtTituloMensaje, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Same as SubAbrirTblBD, filling the BDTbl3/TTbl3 pair.
    ''' </summary>
    Public Sub SubAbrirTblBD3(ByVal SeleccionSQL3 As String)
        Dim BDComandLototo3 As OleDb.OleDbCommandBuilder 'New toma todos los datos de la BD, gracias a esto realiza el insert en la BD
        Dim excepcion As Exception
        Try
            BDTbl3 = New OleDb.OleDbDataAdapter(SeleccionSQL3, "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & Application.StartupPath & "\TrucoTec.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
            BDComandLototo3 = New OleDb.OleDbCommandBuilder(BDTbl3)
            BDComandLototo3.QuotePrefix = "["
            BDComandLototo3.QuoteSuffix = "]"
            BDTbl3.UpdateCommand = BDComandLototo3.GetUpdateCommand
            BDTbl3.InsertCommand = BDComandLototo3.GetInsertCommand
            BDTbl3.DeleteCommand = BDComandLototo3.GetDeleteCommand
            TTbl3 = New DataTable
            BDTbl3.Fill(TTbl3)
        Catch excepcion
            MessageBox.Show(excepcion.Message, CmtTituloMensaje, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Moves the opponent's picture to X, Y and loads the named GIF from the Imagen folder; the
    ''' ByRef arguments are not changed.
    ''' </summary>
    Public Sub SubGifJugadorPC(ByRef Archivo As String, ByRef Y As Int32, ByRef X As Int32)
        Dim JugadorPC As PictureBox
        JugadorPC = TrucoTec.ImagenJugadorPC
        With JugadorPC
            .Top = Y
            .Left = X
            ' Backslashes are swapped for the platform's separator so the same relative path also
            ' resolves where "\" is not the separator.
            .Image = Bitmap.FromFile((Application.StartupPath & "\Imagen\" & Archivo & ".gif").Replace("\", IO.Path.DirectorySeparatorChar))
        End With
    End Sub
    ''' <summary>
    ''' Disables every button held directly in the form's Controls except the listed names; For Each
    ''' does not descend into panels or group boxes, so buttons inside containers keep their state.
    ''' </summary>
    Public Sub DesactivarBtn(ByVal Formulario As Form)
        Dim ctrl As Control
        For Each ctrl In Formulario.Controls
            If TypeOf ctrl Is Button And ctrl.Name <> "BtnNuevoJuego" And ctrl.Name <> "BtnFinJuego" And ctrl.Name <> "BtnVozPC" And ctrl.Name <> "BtnSonidoCarta" And ctrl.Name <> "BtnAbrir" And ctrl.Name <> "BtnConectar" And ctrl.Name <> "BtnCerrar" And ctrl.Name <> "BtnCerrarPuerto" And ctrl.Name <> "BtnCerrarConexion" And ctrl.Name <> "BtnJugador" And ctrl.Name <> "BtnAcercaDe" And ctrl.Name <> "BtnTTVolver" Then
                ctrl.Enabled = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Plays the "Ehh" clip, then shows the warning that tanto is called too easily.
    ''' </summary>
    Public Sub SubCantoFacil()
        SubMensajeSonoro(Ehh)
        SubLlamarMensaje(Exclamacion & CmtCantoFacil, Ex)
    End Sub
    Public Sub SubCantoApure()
        SubMensajeSonoro(Ehh)
        SubLlamarMensaje(Exclamacion & CmtCantoApure, Ex)
    End Sub
    ''' <summary>
    ''' After an Envidito or a Florcita the tanto buttons stay enabled; otherwise the four tanto
    ''' buttons are disabled and, in local play only, the status bar tells the player to sing or
    ''' play a card.
    ''' </summary>
    Public Sub SubDesactivarBtnTantoTrucoTec()
        If Not ComoSeCantoTanto = Envidito And Not CantoFlor = Florcita Then
            With TrucoTec
                .BtnEnvido.Enabled = False
                .BtnRealEnvido.Enabled = False
                .BtnFaltaEnvido.Enabled = False
                .BtnFlor.Enabled = False
            End With
            If Not Conexion Then
                TrucoTec.BarraEstado.Items(0).Text = CmtIndicaEstadoForms
            End If
        End If
    End Sub
    ''' <summary>
    ''' Plays a voice clip named by Archivo when the voice menu is checked; the clip's path is
    ''' chosen by the opponent and the play mode.
    ''' </summary>
    Public Sub SubMensajeSonoro(ByRef Archivo As String)
        Dim Carpeta As String = ""
        Dim FechaSonora As DateTime
        Try
            If TrucoTec.MenuVozPCSi.Checked Then
                Sonido.Cerrar()
                ' With default sound or in remote play, Dinosaurio and Abuelo in local play get
                ' the letter "D" or "A" written before the file name, and every other case uses
                ' the startup folder itself; otherwise clips come from the Sonido folder.
                If SonidoPorDefecto Or Conexion Then
                    If JugadorActivoPC = Dinosaurio And Not Conexion Then
                        Carpeta = "D"
                    ElseIf JugadorActivoPC = Abuelo And Not Conexion Then
                        Carpeta = "A"
                    End If
                Else
                    Carpeta = "Sonido\"
                End If
                Sonido.NombreDeArchivo = Application.StartupPath & "\" & Carpeta & Archivo & ".wav"
                FechaSonora = Now
                ' Busy-waits on the UI thread until DateDiff in seconds exceeds 0.8; DateDiff
                ' returns a whole number, so this means at least 1, and the window does not
                ' respond meanwhile.
                Do
                Loop Until DateDiff(DateInterval.Second, FechaSonora, Now) > 0.8
                Sonido.Reproducir()
            End If
        Catch excepcion As Exception
            MessageBox.Show(excepcion.Message, CmtTituloMensaje, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Plays the card-move sound when its menu option is checked, stopping any clip already
    ''' playing.
    ''' </summary>
    Public Sub SubSonidoMovimientoCarta()
        Try
            If TrucoTec.MenuSonidoCartaSi.Checked Then
                Sonido.Cerrar()
                Sonido.NombreDeArchivo = Application.StartupPath & "\Mover.wav"
                Sonido.Reproducir()
            End If
        Catch excepcion As Exception
            MessageBox.Show(excepcion.Message, CmtTituloMensaje, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Status text telling the player to wait for the opponent's move, using the opponent's
    ''' displayed name.
    ''' </summary>
    Public Sub SubMensajeEstadoEsperarJugada()
        TrucoTec.BarraEstado.Items(0).Text = "Debes esperar que " & TrucoTec.EqtPC.Text.Trim & " haga su jugada"
    End Sub
    Public Sub SubMensajeEstadoEsperarMensaje()
        TrucoTec.BarraEstado.Items(0).Text = "Debes esperar que " & TrucoTec.EqtPC.Text.Trim & " acepte el mensaje de estado"
    End Sub
    ''' <summary>
    ''' Plays the computer's card from slot NumeroCarta (4 to 6) in the first hand: it moves that
    ''' card's picture to position (17, 33), reveals it and records its value and slot for later
    ''' comparisons.
    ''' </summary>
    Public Sub SubJugarPrimera(ByRef NumeroCarta As Int32)
        Dim CartaJugarCompu As PictureBox
        SubSonidoMovimientoCarta()
        ' CartasRepartidas maps the slot to a card number, and Carta returns that card's picture.
        CartaJugarCompu = TrucoTec.Carta(CartasRepartidas(NumeroCarta))
        CartaJugarCompu.Left = 17
        CartaJugarCompu.Top = 33
        ' Only in local play is the face-down back of that slot hidden; remote play does not show
        ' them.
        If Not Conexion Then
            Select Case NumeroCarta
                Case 4
                    TrucoTec.CartaFondo4.Visible = False
                Case 5
                    TrucoTec.CartaFondo5.Visible = False
                Case 6
                    TrucoTec.CartaFondo6.Visible = False
            End Select
        End If
        CartaJugarCompu.Visible = True
        CartaJugarCompu = Nothing
        ' The value recorded here is what the trick comparisons read, such as
        ' FnTerceraJugadorMejor and SubContinuarJuego.
        ValorCartaMano1JugadaCompu = ValoresCartas(CartasRepartidas(NumeroCarta))
        NumeroCartaMano1JugadaCompu = NumeroCarta
    End Sub
    ''' <summary>
    ''' Same as SubJugarPrimera for the second hand, placing the card at (191, 33) and filling the
    ''' Mano2 fields.
    ''' </summary>
    Public Sub SubJugarSegunda(ByRef NumeroCarta As Int32)
        Dim CartaJugarCompu As PictureBox
        SubSonidoMovimientoCarta()
        CartaJugarCompu = TrucoTec.Carta(CartasRepartidas(NumeroCarta))
        CartaJugarCompu.Left = 191
        CartaJugarCompu.Top = 33
        If Not Conexion Then
            Select Case NumeroCarta
                Case 4
                    TrucoTec.CartaFondo4.Visible = False
                Case 5
                    TrucoTec.CartaFondo5.Visible = False
                Case 6
                    TrucoTec.CartaFondo6.Visible = False
            End Select
        End If
        CartaJugarCompu.Visible = True
        CartaJugarCompu = Nothing
        ValorCartaMano2JugadaCompu = ValoresCartas(CartasRepartidas(NumeroCarta))
        NumeroCartaMano2JugadaCompu = NumeroCarta
    End Sub
    ''' <summary>
    ''' Plays in the first hand the slot whose card has the largest ValoresCartas value; on a tie
    ''' the lower slot wins, because slot 4 is tested first with &gt;=.
    ''' </summary>
    Public Sub SubJugarPrimeraMenor()
        Dim NumeroCarta As Int32
        If ValoresCartas(CartasRepartidas(4)) >= ValoresCartas(CartasRepartidas(5)) And ValoresCartas(CartasRepartidas(4)) >= ValoresCartas(CartasRepartidas(6)) Then
            NumeroCarta = 4
            SubJugarPrimera(NumeroCarta)
        ElseIf ValoresCartas(CartasRepartidas(5)) >= ValoresCartas(CartasRepartidas(4)) And ValoresCartas(CartasRepartidas(5)) >= ValoresCartas(CartasRepartidas(6)) Then
            NumeroCarta = 5
            SubJugarPrimera(NumeroCarta)
        ElseIf ValoresCartas(CartasRepartidas(6)) >= ValoresCartas(CartasRepartidas(4)) And ValoresCartas(CartasRepartidas(6)) >= ValoresCartas(CartasRepartidas(5)) Then
            NumeroCarta = 6
            SubJugarPrimera(NumeroCarta)
        End If
    End Sub
    ''' <summary>
    ''' Clears the cancel flag for the stage currently in progress: CancelarTruco2 while
    ''' IngresoInicialTruco is set, otherwise CancelarTruco; the status bar then points to the
    ''' central window.
    ''' </summary>
    Public Sub SubInicializarCancelar()
        If IngresoInicialTruco Then
            CancelarTruco2 = False
        Else
            CancelarTruco = False
        End If
        TrucoTec.BarraEstado.Items(0).Text = CmtIndicaEstadoMsgbox
    End Sub
    ''' <summary>
    ''' Decides the computer's answer to the player's tanto call in local play. NumTanto is the
    ''' number of points the player would get if the computer declined, and AutorTanto the call
    ''' stored in CantoTanto if it accepts.
    ''' </summary>
    Public Sub SubVerificarTantoPorPuntos()
        Dim NumTanto As Integer
        Dim AutorTanto As String = ""
        ' A chain not listed leaves NumTanto at 0 and AutorTanto empty.
        Select Case ComoSeCantoTanto
            Case Envido
                NumTanto = 1
                AutorTanto = Envido
            Case RealEnvido
                NumTanto = 1
                AutorTanto = RealEnvido
            Case FaltaEnvido
                NumTanto = 1
                AutorTanto = FaltaEnvido
            Case "Envido Envido"
                NumTanto = 2
                AutorTanto = "Envido Envido"
            Case "Envido Real Envido"
                NumTanto = 2
                AutorTanto = RealEnvido
            Case "Envido Falta Envido"
                NumTanto = 2
                AutorTanto = FaltaEnvido
            Case "Real Envido Falta Envido"
                NumTanto = 3
                AutorTanto = FaltaEnvido
            Case "Envido Real Envido Falta Envido"
                NumTanto = 5
                AutorTanto = FaltaEnvido
        End Select
        QuienCantoTanto = JugadorActivo
        TrucoTec.BarraEstado.Items(0).Text = CmtIndicaEstadoMsgbox
        With TrucoTec
            ' Accepts when declining would let the player reach the target, or when the computer
            ' is within 2 points and the call ends in "Falta Envido" (12 characters); with a
            ' target of 30, the player on 29 and a plain Envido, 29 >= 30 - 1 forces acceptance.
            ' Dinosaurio and Abuelo never take this branch. CInt needs numeric score text.
            If (CInt(.TexJugador.Text) >= CantidadPuntos - NumTanto Or (CantidadPuntos - CInt(.TexComputadora.Text) < 2 And Right(ComoSeCantoTanto, 12) = FaltaEnvido)) And (JugadorActivoPC <> Dinosaurio And JugadorActivoPC <> Abuelo) Then
                SubMensajeSonoro(CmtArchivoQuiero)
                ' The message depends on which condition fired: the player's score threatening the
                ' target, or only the computer's own closeness.
                If Val(.TexJugador.Text) >= (CantidadPuntos - NumTanto) Then
                    SubLlamarMensaje(Exclamacion & "Si no acepto ganás: Quiero.", I)
                Else
                    SubLlamarMensaje(Exclamacion & "De todos modos valdría un punto: ¡¡Quiero!! Ahora que harás?", I)
                End If
                CantoTanto = AutorTanto
                SubCantarTanto()
            ElseIf CantidadPuntos - Val(.TexComputadora.Text) < 2 And Not Right(ComoSeCantoTanto, 12) = FaltaEnvido And (JugadorActivoPC <> Dinosaurio And JugadorActivoPC <> Abuelo) Then
                .SubCantoFaltaEnvido(ComoSeCantoTanto & " Falta Envido", "De todos modos valdría un punto: ")
            ElseIf ValorTantoCompu > 6 And CantidadManos >= 4 And CantidadCantoTanto >= CantidadManos * 0.9 And ((CantidadPuntos - 2 > Val(.TexJugador.Text) And ComoSeCantoTanto = Envido Or CantidadPuntos - 3 > Val(.TexJugador.Text) And ComoSeCantoTanto = RealEnvido) Or ComoSeCantoTanto = FaltaEnvido) And JugadorActivoPC <> Dinosaurio Then
                SubCantoApure()
                SubCantoQuieroTanto(ComoSeCantoTanto)
            Else
                SubMensajeSonoro(CmtArchivoNoQuiero)
                SubLlamarMensaje(Exclamacion & CmtNoQuiero, I)
                ' Declining can still end the match: with the player's score plus NumTanto at or
                ' above the target, the end-of-game dialog opens before the tanto dialog is
                ' hidden.
                If Val(.TexJugador.Text) + NumTanto >= CantidadPuntos Then SubTantoFlorGeneroFin()
                FrmTanto.Visible = False
                Call SubDesactivarBtnTantoTrucoTec()
                TrucoTec.Activate()
            End If
        End With
    End Sub
    ''' <summary>
    ''' Accepts the tanto: voice and message, then records the active player and the call in
    ''' QuienCantoTanto, ComoSeCantoTanto and CantoTanto before SubCantarTanto settles who states
    ''' points first.
    ''' </summary>
    Public Sub SubCantoQuieroTanto(ByRef ValorTanto As String)
        SubMensajeSonoro(CmtArchivoQuiero)
        SubLlamarMensaje(Exclamacion & CmtQuiero, Ex)
        QuienCantoTanto = JugadorActivo
        ComoSeCantoTanto = ValorTanto
        CantoTanto = ValorTanto
        SubCantarTanto()
    End Sub
    ''' <summary>
    ''' Shows the yes/no dialog sized to the message and returns RespuestaPregunta as set by that
    ''' dialog; if showing fails, an error box appears and False is returned.
    ''' </summary>
    Public Function FnLlamarPregunta(ByRef Mensaje As String) As Boolean
        Dim Num As Boolean
        Dim excepcion As Exception
        Try
            With FrmPregunta
                .EqtMensaje.Text = Mensaje
                ' The dialog is 100 pixels wider than the label, and both buttons are placed from
                ' the same centred offset; a width of 400 gives (400 - 195) / 2 = 102.5, stored as
                ' 102 in Left, and BtnNo lands 114 pixels further right.
                .Width = .EqtMensaje.Width + 100
                .BtnSi.Left = (.Width - (78 * 2 + 39)) / 2
                .BtnNo.Left = 78 + 36 + (.Width - (78 * 2 + 39)) / 2
                .ShowDialog()
            End With
            If RespuestaPregunta Then
                Num = True
            Else
                Num = False
            End If
        Catch excepcion
            MessageBox.Show(excepcion.Message, CmtTituloMensaje, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return Num
    End Function
    ''' <summary>
    ''' When the computer is mano it states its tanto first and asks whether the player accepts it;
    ''' a Yes makes the computer the winner, and a No or a mano player leads to the player entering
    ''' a tanto.
    ''' </summary>
    Public Sub SubCantarTanto()
        Dim PuntoPunto As String
        ' a la computadora le hacen un pedido de tanto
        If QuienEsMano = Computadora Then
            ' 0 and 1 take the singular " punto"; every other value takes " puntos".
            If ValorTantoCompu = 0 Or ValorTantoCompu = 1 Then
                PuntoPunto = " punto"
            Else
                PuntoPunto = " puntos"
            End If
            If FnLlamarPregunta(Exclamacion & "Tengo " & ValorTantoCompu & PuntoPunto & ". ¿Son buenas?") Then
                SubAvisoGanadorCompu()
                Call SubDesactivarBtnTantoTrucoTec()
                FrmTanto.Visible = False
                TrucoTec.Activate()
            Else
                SubIngresarTantoJugador()
            End If
        Else
            SubIngresarTantoJugador()
        End If
    End Sub
    ''' <summary>
    ''' Opens the tanto dialog with an empty entry and all its buttons disabled at a fixed height,
    ''' unless VentanaTantoAbierta says it is already open.
    ''' </summary>
    Private Sub SubIngresarTantoJugador()
        Dim excepcion As Exception
        Try
            With FrmTanto
                .EqtTanto.Text = ""
                Call SubDesactivarBtnTanto()
                .Height = 293
                If Not VentanaTantoAbierta Then
                    .ShowDialog()
                End If
            End With
        Catch excepcion
            MessageBox.Show(excepcion.Message, CmtTituloMensaje, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Prepares the remote flower dialog with the given message and its four action buttons
    ''' disabled; it does not show the dialog.
    ''' </summary>
    Public Sub SubCantoTantoFlorRemoto(ByRef Mensaje As String)
        With FrmFloresRemoto
            .BtnAceptar.Enabled = False
            .BtnJuego.Enabled = False
            .BtnAchico.Enabled = False
            .BtnContra.Enabled = False
            .EqtFlor.Text = Mensaje
            .Height = 293
        End With
    End Sub
    ''' <summary>
    ''' Shows the remote tanto dialog modally with the given message and its buttons disabled.
    ''' </summary>
    Public Sub SubIngresarTantoJugadorRemoto(ByRef Mensaje As String)
        Dim excepcion As Exception
        Try
            With FrmTantoRemoto
                .EqtTanto.Text = Mensaje
                Call SubDesactivarBtnTantoRemoto()
                .Height = 293
                .ShowDialog()
            End With
        Catch excepcion
            MessageBox.Show(excepcion.Message, CmtTituloMensaje, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Reduces the chain in ComoSeCantoTanto to its highest call: any chain ending in Falta Envido
    ''' gives FaltaEnvido, one ending in Real Envido gives RealEnvido.
    ''' </summary>
    Public Sub SubQueCantoTanto()
        Select Case ComoSeCantoTanto
            Case FaltaEnvido, "Envido Falta Envido", "Envido Envido Falta Envido", "Real Envido Falta Envido", "Envido Real Envido Falta Envido", "Envido Envido Real Envido Falta Envido"
                CantoTanto = FaltaEnvido
            Case RealEnvido, "Envido Real Envido", "Envido Envido Real Envido"
                CantoTanto = RealEnvido
            ' Only "Envido Envido" and a plain Envido are handled here; any other unknown chain
            ' leaves CantoTanto as it was.
            Case Else
                If ComoSeCantoTanto = "Envido Envido" Then
                    CantoTanto = "Envido Envido"
                ElseIf ComoSeCantoTanto = Envido Then
                    CantoTanto = Envido
                End If
        End Select
    End Sub
    ''' <summary>
    ''' After a remote tanto is declined, checks whether the points won by declining take the score
    ''' in ControlTex to the target and, if so, opens the remote end-of-game dialog.
    ''' </summary>
    Public Sub SubQueNoCantoTanto(ByRef ControlTex As TextBox)
        Select Case ComoSeCantoTanto
            Case FaltaEnvido, RealEnvido, Envido
                ' String plus number converts the box text to a number, so non-numeric text
                ' throws. Declined stakes are 1 for one call, 2 for two, 3 or 4 for some
                ' three-call chains, 5 and 7 for the longest; "28" plus 2 for "Envido Envido"
                ' against a target of 30 ends the match.
                If ControlTex.Text + 1 >= CantidadPuntos Then
                    SubTantoFlorGeneroFinRemoto()
                End If
            Case "Envido Envido", "Envido Real Envido", "Envido Falta Envido"
                If ControlTex.Text + 2 >= CantidadPuntos Then
                    SubTantoFlorGeneroFinRemoto()
                End If
            Case "Envido Envido Real Envido", "Envido Envido Falta Envido"
                If ControlTex.Text + 4 >= CantidadPuntos Then
                    SubTantoFlorGeneroFinRemoto()
                End If
            Case "Envido Envido Real Envido Falta Envido"
                If ControlTex.Text + 7 >= CantidadPuntos Then
                    SubTantoFlorGeneroFinRemoto()
                End If
            Case "Envido Real Envido Falta Envido"
                If ControlTex.Text + 5 >= CantidadPuntos Then
                    SubTantoFlorGeneroFinRemoto()
                End If
            Case "Real Envido Falta Envido"
                If ControlTex.Text + 3 >= CantidadPuntos Then
                    SubTantoFlorGeneroFinRemoto()
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Returns the points SubDarPuntosJugadorFlorRemoto adds, so the two Select blocks must stay in
    ''' step: Flor 3, FlorAchico 4, FlorJuego 6, any other call the points the computer still lacks
    ''' to reach the target.
    ''' </summary>
    Public Function FnDarPuntosJugadorFlorRemoto() As Int32
        Dim PuntosResultado As Int32
        With TrucoTec
            Select Case CantoFlor
                Case Flor
                    PuntosResultado = 3
                ' FlorAchico scores only when the active player made that call; otherwise the
                ' result stays 0.
                Case "FlorAchico"
                    If QuienCantoFlor = JugadorActivo Then PuntosResultado = 4
                Case "FlorJuego"
                    PuntosResultado = 6
                ' With a target of 30 and the computer on 18, this returns 12.
                Case Else
                    PuntosResultado = CantidadPuntos - Val(.TexComputadora.Text)
            End Select
        End With
        Return PuntosResultado
    End Function
    ''' <summary>
    ''' Adds the same flower points as FnDarPuntosJugadorFlorRemoto to the player's box; Str leaves
    ''' a leading space that later Val calls ignore.
    ''' </summary>
    Public Sub SubDarPuntosJugadorFlorRemoto()
        With TrucoTec
            Select Case CantoFlor
                Case Flor
                    .TexJugador.Text = Str(Val(.TexJugador.Text) + 3)
                Case "FlorAchico"
                    If QuienCantoFlor = JugadorActivo Then .TexJugador.Text = Str(Val(.TexJugador.Text) + 4)
                Case "FlorJuego"
                    .TexJugador.Text = Str(Val(.TexJugador.Text) + 6)
                Case Else
                    .TexJugador.Text = Str(Val(.TexJugador.Text) + CantidadPuntos - Val(.TexComputadora.Text))
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Returns the tanto points SubDarPuntosJugadorTantoRemoto adds: 2 for Envido, 3 Real Envido, 4
    ''' Envido Envido, 5 Envido Real Envido, 7 Envido Envido Real Envido, and for Falta chains the
    ''' computer's shortfall to the target.
    ''' </summary>
    Public Function FnDarPuntosJugadorTantoRemoto() As Int32
        Dim PuntosResultado As Int32
        With TrucoTec
            ' A chain not listed returns 0.
            Select Case ComoSeCantoTanto
                Case FaltaEnvido, "Envido Falta Envido", "Real Envido Falta Envido", "Envido Real Envido Falta Envido", "Envido Envido Falta Envido", "Envido Envido Real Envido Falta Envido"
                    PuntosResultado = CantidadPuntos - Val(.TexComputadora.Text)
                Case "Envido Envido Real Envido"
                    PuntosResultado = 7
                Case "Envido Real Envido"
                    PuntosResultado = 5
                Case "Envido Envido"
                    PuntosResultado = 4
                Case RealEnvido
                    PuntosResultado = 3
                Case Envido
                    PuntosResultado = 2
            End Select
        End With
        Return PuntosResultado
    End Function
    ''' <summary>
    ''' Adds the tanto points given by FnDarPuntosJugadorTantoRemoto to the player's box; the two
    ''' methods must change together.
    ''' </summary>
    Public Sub SubDarPuntosJugadorTantoRemoto()
        With TrucoTec
            Select Case ComoSeCantoTanto
                Case FaltaEnvido, "Envido Falta Envido", "Real Envido Falta Envido", "Envido Real Envido Falta Envido", "Envido Envido Falta Envido", "Envido Envido Real Envido Falta Envido"
                    .TexJugador.Text = Str(Val(.TexJugador.Text) + CantidadPuntos - Val(.TexComputadora.Text))
                Case "Envido Envido Real Envido"
                    .TexJugador.Text = Str(Val(.TexJugador.Text) + 7)
                Case "Envido Real Envido"
                    .TexJugador.Text = Str(Val(.TexJugador.Text) + 5)
                Case "Envido Envido"
                    .TexJugador.Text = Str(Val(.TexJugador.Text) + 4)
                Case RealEnvido
                    .TexJugador.Text = Str(Val(.TexJugador.Text) + 3)
                Case Envido
                    .TexJugador.Text = Str(Val(.TexJugador.Text) + 2)
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Penalty the computer gains when the player's stated flower proves false: each fixed value is
    ''' the flower's points plus 5 (3 + 5 = 8, 4 + 5 = 9, 6 + 5 = 11). Nothing is charged once
    ''' JugadorMintioFin is set.
    ''' </summary>
    Public Function FnPerderPuntosMentiraFlorRemoto() As Int32
        Dim PuntosResultado As Int32
        If Not JugadorMintioFin Then
            Select Case CantoFlor
                Case Flor
                    PuntosResultado = 8
                Case "FlorAchico"
                    If QuienCantoFlor = JugadorActivo Then
                        PuntosResultado = 9
                    Else
                        ' When the other side said FlorAchico, no penalty is returned and the
                        ' player is told only the flower points go to the opponent.
                        SubLlamarMensaje("Has dicho ""Con flor me achico"", en este caso te has perjudicado." & vbCrLf & "Por lo tanto, tu contrincante gana los puntos de la flor, pero no tiene cinco puntos más.", I)
                    End If
                Case "FlorJuego"
                    PuntosResultado = 11
                Case Else
                    With TrucoTec
                        ' CByte throws OverflowException outside 0 to 255, so the player's score
                        ' must not be more than 5 above the target.
                        PuntosResultado = CByte(CantidadPuntos - Val(.TexJugador.Text) + 5)
                    End With
            End Select
        End If
        Return PuntosResultado
    End Function
    ''' <summary>
    ''' Adds the same flower penalty to the computer's box as FnPerderPuntosMentiraFlorRemoto, but
    ''' also skips it once the match has ended.
    ''' </summary>
    Public Sub SubPerderPuntosMentiraFlorRemoto()
        If Not JugadorMintioFin And Not FinJuego Then
            With TrucoTec
                Select Case CantoFlor
                    Case Flor
                        .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 8)
                    Case "FlorAchico"
                        If QuienCantoFlor = JugadorActivo Then
                            .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 9)
                        Else
                            SubLlamarMensaje("Has dicho ""Con flor me achico"", en este caso te has perjudicado." & vbCrLf & "Por lo tanto, tu contrincante gana los puntos de la flor, pero no tiene cinco puntos más.", I)
                        End If
                    Case "FlorJuego"
                        .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 11)
                    Case Else
                        .TexComputadora.Text = Str(Val(.TexComputadora.Text) + CantidadPuntos - Val(.TexJugador.Text) + 5)
                End Select
            End With
        End If
    End Sub
    ''' <summary>
    ''' Penalty for a false tanto, each value being the tanto's points plus 5: Envido 2 + 5 = 7,
    ''' Real Envido 8, Envido Envido 9, Envido Real Envido 10, Envido Envido Real Envido 12; Falta
    ''' chains give the player's shortfall plus 5.
    ''' </summary>
    Public Function FnPerderPuntosMentiraTantoRemoto() As Int32
        Dim PuntosResultado As Int32
        If Not JugadorMintioFin Then
            ' Unlisted chains, and any call after JugadorMintioFin, give 0.
            Select Case ComoSeCantoTanto
                Case FaltaEnvido, "Envido Falta Envido", "Real Envido Falta Envido", "Envido Real Envido Falta Envido", "Envido Envido Falta Envido", "Envido Envido Real Envido Falta Envido"
                    With TrucoTec
                        PuntosResultado = CByte(CantidadPuntos - Val(.TexJugador.Text) + 5)
                    End With
                Case "Envido Envido Real Envido"
                    PuntosResultado = 12
                Case "Envido Real Envido"
                    PuntosResultado = 10
                Case "Envido Envido"
                    PuntosResultado = 9
                Case RealEnvido
                    PuntosResultado = 8
                Case Envido
                    PuntosResultado = 7
            End Select
        End If
        Return PuntosResultado
    End Function
    ''' <summary>
    ''' Applies the tanto penalty of FnPerderPuntosMentiraTantoRemoto to the computer's box, skipped
    ''' after JugadorMintioFin or the end of the match.
    ''' </summary>
    Public Sub SubPerderPuntosMentiraTantoRemoto()
        If Not JugadorMintioFin And Not FinJuego Then
            With TrucoTec
                Select Case ComoSeCantoTanto
                    Case FaltaEnvido, "Envido Falta Envido", "Real Envido Falta Envido", "Envido Real Envido Falta Envido", "Envido Envido Falta Envido", "Envido Envido Real Envido Falta Envido"
                        .TexComputadora.Text = Str(Val(.TexComputadora.Text) + CantidadPuntos - Val(.TexJugador.Text) + 5)
                    Case "Envido Envido Real Envido"
                        .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 12)
                    Case "Envido Real Envido"
                        .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 10)
                    Case "Envido Envido"
                        .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 9)
                    Case RealEnvido
                        .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 8)
                    Case Envido
                        .TexComputadora.Text = Str(Val(.TexComputadora.Text) + 7)
                End Select
            End With
        End If
    End Sub
    ''' <summary>
    ''' Announces that the computer's tanto wins and opens the end-of-game dialog when the points at
    ''' stake take the computer to the target; it does not add the points itself.
    ''' </summary>
    Public Sub SubAvisoGanadorCompu(Optional ByRef PorMano As String = "")
        SubLlamarMensaje(Exclamacion & "Je Je!!" & PorMano & ValorTantoCompu & " son mejores!!", Ex)
        QuienGanoTanto = Computadora
        With TrucoTec
            Select Case ComoSeCantoTanto
                Case FaltaEnvido, "Envido Falta Envido", "Real Envido Falta Envido", "Envido Real Envido Falta Envido"
                    ' For Falta calls, computer + (target - player) >= target reduces to the
                    ' computer's score being at least the player's, so 20 against 18 ends the
                    ' match.
                    If Val(.TexComputadora.Text) + CantidadPuntos - Val(.TexJugador.Text) >= CantidadPuntos Then SubTantoFlorGeneroFin()
                Case "Envido Real Envido"
                    If Val(.TexComputadora.Text) + 5 >= CantidadPuntos Then SubTantoFlorGeneroFin()
                Case "Envido Envido"
                    If Val(.TexComputadora.Text) + 4 >= CantidadPuntos Then SubTantoFlorGeneroFin()
                Case RealEnvido
                    If Val(.TexComputadora.Text) + 3 >= CantidadPuntos Then SubTantoFlorGeneroFin()
                Case Envido
                    If Val(.TexComputadora.Text) + 2 >= CantidadPuntos Then SubTantoFlorGeneroFin()
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Remote case where the local player wins the tanto: hides the remote tanto dialog first,
    ''' announces, records the winner by the player's displayed name, checks whether the stake
    ''' reaches the target and then resumes play through SubContinuarJuego.
    ''' </summary>
    Public Sub SubAvisoGanadorJugadorRemoto(Optional ByRef PorMano As String = "")
        MensajeCerrar = False
        FrmTantoRemoto.Visible = False
        SubLlamarMensaje("Ganaste el Tanto" & PorMano & "!!", Ex)
        QuienGanoTanto = TrucoTec.EqtJugador.Text
        With TrucoTec
            Select Case ComoSeCantoTanto
                Case FaltaEnvido, "Envido Falta Envido", "Real Envido Falta Envido", "Envido Real Envido Falta Envido", "Envido Envido Falta Envido", "Envido Envido Real Envido Falta Envido"
                    ' Same stakes as FnDarPuntosJugadorTantoRemoto; a Falta chain ends the match
                    ' whenever the player's score is at least the computer's.
                    If Val(.TexJugador.Text) + CantidadPuntos - Val(.TexComputadora.Text) >= CantidadPuntos Then SubTantoFlorGeneroFinRemoto()
                Case "Envido Envido Real Envido"
                    If Val(.TexJugador.Text) + 7 >= CantidadPuntos Then SubTantoFlorGeneroFinRemoto()
                Case "Envido Real Envido"
                    If Val(.TexJugador.Text) + 5 >= CantidadPuntos Then SubTantoFlorGeneroFinRemoto()
                Case "Envido Envido"
                    If Val(.TexJugador.Text) + 4 >= CantidadPuntos Then SubTantoFlorGeneroFinRemoto()
                Case RealEnvido
                    If Val(.TexJugador.Text) + 3 >= CantidadPuntos Then SubTantoFlorGeneroFinRemoto()
                Case Envido
                    If Val(.TexJugador.Text) + 2 >= CantidadPuntos Then SubTantoFlorGeneroFinRemoto()
            End Select
            SubContinuarJuego()
        End With
    End Sub
    ''' <summary>
    ''' Remote case where the local player wins the flower; only FlorJuego (6 points) and FlorContra
    ''' (the computer's shortfall) can end the match here.
    ''' </summary>
    Public Sub SubAvisoGanadorJugadorRemotoFlor(Optional ByRef PorMano As String = "")
        MensajeCerrar = False
        FrmFloresRemoto.Visible = False
        TrucoTec.Activate()
        SubLlamarMensaje("Ganaste el tanto de la Flor" & PorMano & "!!", Ex)
        QuienGanoFlor = TrucoTec.EqtJugador.Text
        With TrucoTec
            If CantoFlor = "FlorJuego" And Val(.TexJugador.Text) + 6 >= CantidadPuntos Then
                SubTantoFlorGeneroFinRemoto()
            ElseIf CantoFlor = "FlorContra" And Val(.TexJugador.Text) + CantidadPuntos - Val(.TexComputadora.Text) >= CantidadPuntos Then
                SubTantoFlorGeneroFinRemoto()
            End If
        End With
        SubContinuarJuego()
    End Sub
    ''' <summary>
    ''' Remote case where the opponent wins the flower, naming its stated value; the end check
    ''' mirrors the player's version with the scores swapped.
    ''' </summary>
    Public Sub SubAvisoGanadorCompuRemotoFlor(Optional ByRef PorMano As String = "")
        MensajeCerrar = False
        FrmFloresRemoto.Visible = False
        TrucoTec.Activate()
        SubLlamarMensaje("Je Je!!" & "Los " & ValorFlorCompuDicho & " de " & Trim(TrucoTec.EqtPC.Text) & PorMano & " son mejores!!", Ex)
        QuienGanoFlor = TrucoTec.EqtPC.Text
        With TrucoTec
            If CantoFlor = "FlorJuego" And Val(.TexComputadora.Text) + 6 >= CantidadPuntos Then
                SubTantoFlorGeneroFinRemoto()
            ElseIf CantoFlor = "FlorContra" And Val(.TexComputadora.Text) + CantidadPuntos - Val(.TexJugador.Text) >= CantidadPuntos Then
                SubTantoFlorGeneroFinRemoto()
            End If
        End With
        SubContinuarJuego()
    End Sub
    ''' <summary>
    ''' Remote case where the opponent wins the tanto: hides the dialog, announces
    ''' ValorTantoCompuDicho, records the winner and resumes play after the end check.
    ''' </summary>
    Public Sub SubAvisoGanadorCompuRemoto(Optional ByRef PorMano As String = "")
        MensajeCerrar = False
        FrmTantoRemoto.Visible = False
        SubLlamarMensaje("Je Je!!" & "Los " & ValorTantoCompuDicho & " de " & Trim(TrucoTec.EqtPC.Text) & PorMano & " son mejores!!", Ex)
        QuienGanoTanto = TrucoTec.EqtPC.Text
        With TrucoTec
            Select Case ComoSeCantoTanto
                Case FaltaEnvido, "Envido Falta Envido", "Real Envido Falta Envido", "Envido Real Envido Falta Envido", "Envido Envido Falta Envido", "Envido Envido Real Envido Falta Envido"
                    If Val(.TexComputadora.Text) + CantidadPuntos - Val(.TexJugador.Text) >= CantidadPuntos Then SubTantoFlorGeneroFinRemoto()
                Case "Envido Envido Real Envido"
                    If Val(.TexComputadora.Text) + 7 >= CantidadPuntos Then SubTantoFlorGeneroFinRemoto()
                Case "Envido Real Envido"
                    If Val(.TexComputadora.Text) + 5 >= CantidadPuntos Then SubTantoFlorGeneroFinRemoto()
                Case "Envido Envido"
                    If Val(.TexComputadora.Text) + 4 >= CantidadPuntos Then SubTantoFlorGeneroFinRemoto()
                Case RealEnvido
                    If Val(.TexComputadora.Text) + 3 >= CantidadPuntos Then SubTantoFlorGeneroFinRemoto()
                Case Envido
                    If Val(.TexComputadora.Text) + 2 >= CantidadPuntos Then SubTantoFlorGeneroFinRemoto()
            End Select
            SubContinuarJuego()
        End With
    End Sub
    ''' <summary>
    ''' Resumes play after a tanto or flower in remote mode unless the match ended. If tanto was
    ''' sung before the truco, it sends the pending truco or waits; otherwise it decides which side
    ''' plays the next card from who is mano and the recorded first-hand values.
    ''' </summary>
    Public Sub SubContinuarJuego()
        With TrucoTec
            If Not FinJuego Then
                ' The flag is cleared before the truco is resent, so this path runs once per
                ' round.
                If CantoTantoPrimeroJugador Then
                    CantoTantoPrimeroJugador = False
                    If EsteJugadorCantoTantoPrimero Then
                        .SubCantoTrucoRemoto("¡Truco!")
                        EsteJugadorCantoTantoPrimero = False
                    Else
                        SubMensajeEstadoEsperarJugada()
                    End If
                ElseIf (ValorCartaMano1JugadaJugador = 40 And QuienEsMano.Trim = .EqtJugador.Text.Trim) Or (ValorCartaMano1JugadaCompu <> 40 And QuienEsMano.Trim = .EqtPC.Text.Trim) Then
                    If Not .BtnMazo.Enabled Then
                        SubMensajeEstadoEsperarMensaje()
                    End If
                Else
                    ' Otherwise the other side is told to enable its cards, and this side waits.
                    SubEnviarRemoto("ActivarBtnCartaDespuesTantoFlor")
                    SubMensajeEstadoEsperarJugada()
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Enables the next escalation for the active player: Truco when nothing was called, Retruco
    ''' after Truco and Vale 4 after Re-Truco, each only if QuienCantaTruco is the active player;
    ''' Mazo is always enabled.
    ''' </summary>
    Public Sub SubActivarBtnTruco()
        With TrucoTec
            If CantoTruco = Nada Then
                .BtnTruco.Enabled = True
            ElseIf QuienCantaTruco = JugadorActivo And CantoTruco = Truco Then
                .BtnRetruco.Enabled = True
            ElseIf QuienCantaTruco = JugadorActivo And CantoTruco = ReTruco Then
                .BtnVale4.Enabled = True
            End If
            .BtnMazo.Enabled = True
        End With
    End Sub
    ''' <summary>
    ''' When the memory option is checked, appends one row to TantoJugador describing the player's
    ''' last tanto: call type, real value, whether it was misstated and whether the player won. It
    ''' reloads TTbl first, and every added row raises the counter FnEstadoPrograma and
    ''' SubRegistroRegistros keep in the marker file.
    ''' </summary>
    Public Sub SubRegistroTanto()
        Dim TTblReg As DataRow
        Dim excepcion As Exception
        Try
            If TrucoTec.MenuRecuerdoSi.Checked = True Then
                SubAbrirTblBD("SELECT * FROM TantoJugador")
                TTblReg = TTbl.NewRow
                TTblReg("Jugador") = JugadorActivo
                ' Only the four single calls and "Envido Envido" have codes; any other value of
                ' CantoTanto leaves Tipo unset.
                Select Case CantoTanto
                    Case FaltaEnvido
                        TTblReg("Tipo") = TFE
                    Case RealEnvido
                        TTblReg("Tipo") = TRE
                    Case "Envido Envido"
                        TTblReg("Tipo") = "EE"
                    Case Envido
                        TTblReg("Tipo") = "E"
                End Select
                TTblReg("Numero") = ValorTantoJugador
                If ValorTantoJugador = ValorTantoJugadorDicho Then
                    TTblReg("MintioJugador") = False
                Else
                    TTblReg("MintioJugador") = True
                End If
                ' A tie goes to the computer when it is mano: a stated 27 against the computer's
                ' 27 records a loss, while 28 records a win.
                If ValorTantoJugadorDicho < ValorTantoCompu Or (ValorTantoJugadorDicho = ValorTantoCompu And QuienEsMano = Computadora) Then
                    TTblReg("GanoJugador") = False
                Else
                    TTblReg("GanoJugador") = True
                End If
                TTbl.Rows.Add(TTblReg)
                ' Update sends the new row through the insert command built in SubAbrirTblBD;
                ' AcceptChanges then marks it as saved so it is not inserted again.
                BDTbl.Update(TTbl)
                TTbl.AcceptChanges()
            End If
        Catch excepcion
            MessageBox.Show(excepcion.Message, CmtTituloMensaje, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Disables every answer button of the local tanto dialog before it opens.
    ''' </summary>
    Public Sub SubDesactivarBtnTanto()
        With FrmTanto
            .BtnQuiero.Enabled = False
            .BtnNoQuiero.Enabled = False
            .BtnEnvido.Enabled = False
            .BtnRealEnvido.Enabled = False
            .BtnFaltaEnvido.Enabled = False
            .BtnFlor.Enabled = False
            .BtnAnda.Enabled = False
            .BtnQueCantaste.Enabled = False
        End With
    End Sub
    ''' <summary>
    ''' Disables the answer buttons of the remote tanto dialog before it opens.
    ''' </summary>
    Public Sub SubDesactivarBtnTantoRemoto()
        With FrmTantoRemoto
            .BtnQuiero.Enabled = False
            .BtnNoQuiero.Enabled = False
            .BtnEnvido.Enabled = False
            .BtnRealEnvido.Enabled = False
            .BtnFaltaEnvido.Enabled = False
            .BtnFlor.Enabled = False
        End With
    End Sub
    ''' <summary>
    ''' Hides the tanto and flower dialogs and opens the end-of-round dialog with the possible-end
    ''' message; BtnFinalizarJuego is true only while that dialog is open.
    ''' </summary>
    Public Sub SubTantoFlorGeneroFin()
        FrmTanto.Visible = False
        FrmFlores.Visible = False
        TrucoTec.Activate()
        With FrmFinRonda
            .EqtMensaje.Text = "Con los puntos jugados se generaría el final. Presiona el botón deseado."
            BtnFinalizarJuego = True
            .ShowDialog()
            BtnFinalizarJuego = False
        End With
    End Sub
    ''' <summary>
    ''' Remote version of SubTantoFlorGeneroFin, skipped once FinJuego is set so the end dialog
    ''' opens at most once.
    ''' </summary>
    Public Sub SubTantoFlorGeneroFinRemoto()
        If FinJuego = False Then
            FrmTantoRemoto.Visible = False
            FrmFloresRemoto.Visible = False
            TrucoTec.Activate()
            With FrmFinRondaRemoto
                .EqtMensaje.Text = "Con los puntos jugados se generaría el final. Presiona el botón deseado."
                BtnFinalizarJuego = True
                .ShowDialog()
                BtnFinalizarJuego = False
            End With
        End If
    End Sub
    ''' <summary>
    ''' Records Truco as accepted for the active player and moves the enabled button on to Retruco.
    ''' </summary>
    Public Sub SubQuiereJugadorTruco()
        CantoTruco = Truco
        QuienCantaTruco = JugadorActivo
        TrucoTec.BtnTruco.Enabled = False
        TrucoTec.BtnRetruco.Enabled = True
        CancelarReCantoTruco = False
    End Sub
    ''' <summary>
    ''' Records Re-Truco as accepted for the active player and moves the enabled button on to Vale
    ''' 4.
    ''' </summary>
    Public Sub SubQuiereJugadorReTruco()
        CantoTruco = ReTruco
        QuienCantaTruco = JugadorActivo
        With TrucoTec
            .BtnRetruco.Enabled = False
            .BtnVale4.Enabled = True
        End With
        CancelarReCantoTruco = False
    End Sub
    ''' <summary>
    ''' Hides the pictures of the six dealt cards and the three face-down backs between rounds,
    ''' resetting the cursor set for dragging.
    ''' </summary>
    Public Sub SubOcultarCartas()
        Dim CartaRef As PictureBox
        Dim I As Integer = 1
        Do
            CartaRef = TrucoTec.Carta(CartasRepartidas(I))
            CartaRef.Visible = False
            CartaRef.Cursor = Cursors.Default
            CartaRef = Nothing
            I += 1
        Loop Until I = 7
        With TrucoTec
            .CartaFondo4.Visible = False
            .CartaFondo5.Visible = False
            .CartaFondo6.Visible = False
        End With
    End Sub
    ''' <summary>
    ''' The game ends its dialogs by hiding them (Visible = False). Mono then raises no FormClosed,
    ''' and the windows that ShowDialog disabled stay disabled; this raises it as Windows does,
    ''' which enables them again. A dialog that was closed has already left OpenForms.
    ''' </summary>
    Public Sub SubDialogoOculto(ByVal sender As Object, ByVal e As EventArgs)
        ' Only forms may be attached to this handler; CType throws for any other sender.
        Dim Dialogo As Form = CType(sender, Form)
        ' Modal is true only for a form shown with ShowDialog, so ordinary forms that are hidden
        ' are ignored; OnFormClosed is protected, which is why it is reached through reflection.
        If Dialogo.Modal And Not Dialogo.Visible And Application.OpenForms.Cast(Of Form).Contains(Dialogo) Then
            GetType(Form).GetMethod("OnFormClosed", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Dialogo, New Object() {New FormClosedEventArgs(CloseReason.None)})
        End If
    End Sub
    ''' <summary>
    ''' Shows the shared message dialog with an icon chosen by Tipo, sized to the text and centred
    ''' horizontally on the main form.
    ''' </summary>
    Public Sub SubLlamarMensaje(ByRef Mensaje As String, ByRef Tipo As String)
        Dim excepcion As Exception
        Try
            With FrmMensaje
                Select Case Tipo
                    Case C
                        .Imagen.BackgroundImage = Bitmap.FromFile((Application.StartupPath & "\132.ico").Replace("\", IO.Path.DirectorySeparatorChar))
                    Case I
                        .Imagen.BackgroundImage = Bitmap.FromFile((Application.StartupPath & "\APPS Info.ico").Replace("\", IO.Path.DirectorySeparatorChar))
                    Case Ex : .Imagen.BackgroundImage = Bitmap.FromFile((Application.StartupPath & "\warning.ico").Replace("\", IO.Path.DirectorySeparatorChar))
                End Select
                ' When a correct tanto or flower is confirmed in remote play and the opponent is
                ' mano, the accept button is disabled and a one-second timer starts a 5-second
                ' wait shown in EqtEspera.
                If (Mensaje = CmtTantoCorrecto Or Mensaje = CmtFlorCorrecta) And Conexion And QuienEsMano = TrucoTec.EqtPC.Text Then
                    .BtnAceptar.Enabled = False
                    .EqtEspera.Visible = True
                    .EqtEspera.Text = "Esperar 5 seg."
                    .TiempoEspera.Interval = 1000
                    .TiempoEspera.Enabled = True
                End If
                .EqtMensaje.Text = Mensaje
                ' The width follows the label plus 130 pixels, so the label must already have its
                ' size for the new text; the button and wait label are centred within that width.
                .Width = .EqtMensaje.Width + 130
                .Left = TrucoTec.Location.X + (TrucoTec.Size.Width / 2) - (.Size.Width / 2)
                .BtnAceptar.Left = .Width / 2 - .BtnAceptar.Width / 2
                .EqtEspera.Left = .Width / 2 - .EqtEspera.Width / 2
                .ShowDialog()
            End With
        Catch excepcion
            MessageBox.Show(excepcion.Message, CmtTituloMensaje, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the software state through FnEstadoPrograma, with its messages enabled, and
    ''' applies it to the main form: the title shows the state and both players, and the ad browser
    ''' is shown or hidden. CartelNo suppresses only the Experto information box.
    ''' </summary>
    Public Sub SubExpansionExperto(Optional ByRef CartelNo As Boolean = False)
        EstadoSoftware = FnEstadoPrograma()
        With TrucoTec
            If JugadorActivoPC = "" Then
                .Text = "TelteRix® TrucoTec® 2011 - Estado de software : """ & EstadoSoftware & """"
            Else
                .Text = "TelteRix® TrucoTec® 2011 - """ & JugadorActivoPC & """ jugando con """ & JugadorActivo & """ - Estado de software : """ & EstadoSoftware & """"
            End If
            ' FnEstadoPrograma returns only Experto or Evaluacion; the Expirado case applies only
            ' to that exact text.
            Select Case EstadoSoftware
                Case Experto
                    .MenuNuevoJuego.Enabled = True
                    .BtnNuevoJuego.Enabled = True
                    If Not CartelNo Then MessageBox.Show("Estado del software TrucoTec 2011 : ""Experto"".", CmtTituloMensaje, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    .WebPublicidad.Visible = False
                    .BtnFinJuego.Visible = True
                    .BtnNuevoJuego.Visible = True
                    .BtnSonidoCarta.Visible = True
                    .BtnVozPC.Visible = True
                Case Evaluacion
                    .MenuNuevoJuego.Enabled = True
                    .WebPublicidad.Visible = True
                    .WebPublicidad.Navigate("http://www.juegos.example/propaganda2.htm")
                Case "Expirado"
                    .MenuNuevoJuego.Enabled = False
                    .WebPublicidad.Visible = True
                    .WebPublicidad.Navigate("http://www.juegos.example/propaganda2.htm")
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Sends text to the remote player through the main form's connection control; a send error
    ''' shows a message box and the caller carries on.
    ''' </summary>
    Public Sub SubEnviarRemoto(ByRef Dato As String)
        Dim excepcion As Exception
        Try
            TrucoTec.ConexionIP.SendData((Dato))
            ' DoEvents runs pending window and socket events before returning, so handlers can run
            ' in the middle of the caller's code.
            Application.DoEvents()
        Catch excepcion
            MessageBox.Show(excepcion.Message, CmtTituloMensaje, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Answers a chat line from the player with a canned reply: the lowered text is searched for
    ''' word groups in a fixed order and the first group found decides the reply, with a default at
    ''' the end.
    ''' </summary>
    Public Sub SubLecturaEscritura(ByVal Escritura As String)
        ' Lowering first makes every InStr match case-insensitive; InStr returns a position, and
        ' any non-zero result counts as a match.
        Dim PalabraEscrita = Escritura.ToLower()
        If InStr(PalabraEscrita, Envidito.ToLower) Then
            SubMensajeSonoro(Ehh)
            SubLlamarMensaje("Ehh!! Eso lo canto yo!!", Ex)
        ElseIf InStr(PalabraEscrita, "sorete") Or InStr(PalabraEscrita, "soretito") Or InStr(PalabraEscrita, "mierda") Or InStr(PalabraEscrita, "caca") Or InStr(PalabraEscrita, "caquita") Or InStr(PalabraEscrita, "mierdita") Then
            SubLlamarMensaje("De ahí sale el abono!!", Ex)
        ElseIf InStr(PalabraEscrita, "bolu ") Or InStr(PalabraEscrita, " bolu") Or InStr(PalabraEscrita, "pelotud") Or InStr(PalabraEscrita, "pelotudit") Or InStr(PalabraEscrita, "bolud") Or InStr(PalabraEscrita, "boludit") Then
            SubLlamarMensaje("Te equivocas!! Lo que pasa que tengo coraje.", Ex)
        ElseIf InStr(PalabraEscrita, "tontit") Or InStr(PalabraEscrita, "tonto") Or InStr(PalabraEscrita, "tonta") Or InStr(PalabraEscrita, "pavo ") Or InStr(PalabraEscrita, " pavo") Or InStr(PalabraEscrita, "pavot") Or InStr(PalabraEscrita, "estupid") Then
            If Val(TrucoTec.TexComputadora.Text) > Val(TrucoTec.TexJugador.Text) Then
                SubLlamarMensaje("Qué dices?? Te estoy ganado!!", Ex)
            Else
                SubLlamarMensaje("Soy un capo!!", Ex)
            End If
        ElseIf (InStr(PalabraEscrita, "suerte") <> 0 Or InStr(PalabraEscrita, "suertit") <> 0 Or InStr(PalabraEscrita, "suertud") <> 0) And (InStr(PalabraEscrita, " no") = 0 Or InStr(PalabraEscrita, "no ") = 0) Or (InStr(PalabraEscrita, "suerte") <> 0 Or InStr(PalabraEscrita, "suertit") <> 0 Or InStr(PalabraEscrita, "suertud") <> 0) And PalabraEscrita.Length < 10 Then
            SubLlamarMensaje("No me valgo de la suerte. Se jugar!!", Ex)
        ElseIf InStr(PalabraEscrita, "conchita") Or InStr(PalabraEscrita, "conchud") Or InStr(PalabraEscrita, "culo ") Or InStr(PalabraEscrita, " culo") Or InStr(PalabraEscrita, "concha") Or InStr(PalabraEscrita, "teta ") Or InStr(PalabraEscrita, " teta") Or InStr(PalabraEscrita, " pija") Or InStr(PalabraEscrita, "pija ") Or InStr(PalabraEscrita, "puto") Or InStr(PalabraEscrita, "puta") Or InStr(PalabraEscrita, "putit") Or InStr(PalabraEscrita, "putaz") Or InStr(PalabraEscrita, "putas") Then
            SubLlamarMensaje("Necesitas un psiquiatra??", Ex)
        ElseIf InStr(PalabraEscrita, "quiero") Or InStr(PalabraEscrita, "no quiero") Then
            SubLlamarMensaje("Canto fuera de lugar!!", Ex)
        ElseIf InStr(PalabraEscrita, "pirulito") Or InStr(PalabraEscrita, "anda") Or InStr(PalabraEscrita, "che ") Or InStr(PalabraEscrita, " che") Then
            SubLlamarMensaje("Habla bien!!", Ex)
        ElseIf (InStr(PalabraEscrita, "mentira") <> 0 Or InStr(PalabraEscrita, "mentirita") <> 0 Or InStr(PalabraEscrita, "es mentira") <> 0 Or InStr(PalabraEscrita, "mentiros") <> 0) And (InStr(PalabraEscrita, " no") = 0 Or InStr(PalabraEscrita, "no ") = 0) Or (InStr(PalabraEscrita, "mentira") <> 0 Or InStr(PalabraEscrita, "mientes") <> 0 Or InStr(PalabraEscrita, "es mentira") <> 0 Or InStr(PalabraEscrita, "mentiros") <> 0) And PalabraEscrita.Length < 11 Then
            SubLlamarMensaje("Jamas. Se jugar!!", Ex)
        Else
            SubLlamarMensaje("Canta bien!!", Ex)
        End If
    End Sub
    ''' <summary>
    ''' Plays "Ehh" and tells the player that call is not available now.
    ''' </summary>
    Public Sub SubTuCantoDesactivado()
        SubMensajeSonoro(Ehh)
        SubLlamarMensaje(Exclamacion & "Ehh!! No puedes cantar eso.", Ex)
    End Sub
    ''' <summary>
    ''' Plays "Ehh" and shows the "only a florcita" warning.
    ''' </summary>
    Public Sub SubCantoPCFalso()
        SubMensajeSonoro(Ehh)
        SubLlamarMensaje(Exclamacion & "Ehh!! Debes estar mas atento Solo era florcita!!", Ex)
    End Sub
    ''' <summary>
    ''' Compares the running version with the remote record and sets the ByRef flags, only ever to
    ''' True, when the remote numbers are higher and the matching setting allows it. For a local
    ''' version "1234.567.0.0", the major part is the text up to the first "." from index 3, "1234",
    ''' and the minor part the 3 characters after it, "567".
    ''' </summary>
    Private Sub SubActualizacionSoftware(ByVal DatoSoftware As String, ByRef ActualizacionSoftware As Boolean, ByRef ActualizacionVersion As Boolean)
        If ActualizacionVersionSi Then
            ' The remote record is read the same way from index 16 on, so its layout must match
            ' the local one shifted by 16 characters.
            If Val(Application.ProductVersion.Substring(0, Application.ProductVersion.IndexOf(".", 3))) < Val(DatoSoftware.Substring(16, DatoSoftware.IndexOf(".", 18) - 16)) Then
                ActualizacionVersion = True
            End If
        End If
        If ActualizacionSoftwareSi Then
            If Val(Application.ProductVersion.Substring(Application.ProductVersion.IndexOf(".", 3) + 1, 3)) < Val(DatoSoftware.Substring(DatoSoftware.IndexOf(".", 18) + 1, 3)) Then
                ActualizacionSoftware = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Downloads the update record from the configured site, compares versions and reports. Config
    ''' marks a check asked for by the player: only then are "no update" and error messages shown.
    ''' </summary>
    Public Sub SubVerificarActualizacion(Optional ByVal Config As Boolean = False)
        Dim DatoVersion, DatoSoftware As String
        Dim ActualizacionSoftware, ActualizacionVersion As Boolean
        ActualizacionSoftware = False
        ActualizacionVersion = False
        Try
            DatoVersion = FnRetHTML(My.Settings.SitioActualizacion & "/versionsoftwareactual.txt")
            ' The record runs from the marker text to the first ";" at or after index 142; a
            ' missing marker gives -1 and Substring throws, which the Catch handles.
            DatoSoftware = DatoVersion.Substring(DatoVersion.IndexOf("TT2011VB2010EXP"), DatoVersion.IndexOf(";", 142) - DatoVersion.IndexOf("TT2011VB2010EXP"))
            Call SubActualizacionSoftware(DatoSoftware, ActualizacionSoftware, ActualizacionVersion)
            ' When both kinds of update are available and enabled, one combined prompt replaces
            ' the two separate ones.
            If ActualizacionVersionSi And ActualizacionSoftwareSi And ActualizacionVersion And ActualizacionSoftware Then
                If MsgBox(CmtActualizaciones & vbCrLf & vbCrLf & CmtPreguntaActualizacion & vbCrLf & vbCrLf & vbCrLf & CmtConfigActualizacion, vbYesNo, CmtTituloMensaje) = vbYes Then
                    System.Diagnostics.Process.Start(WWW + "/trucotec2actualizacion.htm")
                End If
            Else
                If ActualizacionVersion And ActualizacionVersionSi Then
                    MsgBox(CmtActualizacion & "versión de TrucoTec 2011." & vbCrLf & vbCrLf & CmtConfigActualizacion, vbInformation, CmtTituloMensaje)
                ElseIf Config And ActualizacionVersionSi Then
                    MsgBox(CmtNoActualizacion & "versión de TrucoTec 2011.", vbInformation, CmtTituloMensaje)
                End If
                If ActualizacionSoftware And ActualizacionSoftwareSi Then
                    If MsgBox(CmtActualizacion & "software de TrucoTec 2011." & vbCrLf & vbCrLf & CmtPreguntaActualizacion & vbCrLf & vbCrLf & vbCrLf & CmtConfigActualizacion, vbYesNo, CmtTituloMensaje) = vbYes Then
                        System.Diagnostics.Process.Start(WWW + "/trucotec2actualizacion.htm")
                    End If
                ElseIf Config And ActualizacionSoftwareSi Then
                    MsgBox(CmtNoActualizacion & "software de TrucoTec 2011.", vbInformation, CmtTituloMensaje)
                End If
            End If
            ' Today's date is saved in Configuracion only after a check that did not throw; this
            ' reloads TTbl, replacing its earlier contents.
            SubAbrirTblBD("SELECT * FROM Configuracion")
            Dim TTblReg As DataRow = TTbl.Rows(0)
            TTblReg("FechaActualizacion") = Today()
            BDTbl.Update(TTbl)
            TTbl.AcceptChanges()
        Catch excepcion As Exception
            ' Automatic checks fail silently; a manual check shows the error text.
            If Config Then MessageBox.Show(CmtNoActualizaciones & Err.Description, Operacion.CmtTituloMensaje, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Fetches a URL synchronously and returns the whole response body as text, blocking the
    ''' calling thread until it arrives; network errors propagate to the caller.
    ''' </summary>
    Public Function FnRetHTML(ByVal Url As String) As String
        Dim Peticion As System.Net.WebRequest = System.Net.WebRequest.Create(Url)
        Dim Respuesta As System.Net.WebResponse = Peticion.GetResponse()
        Dim LeerHTMLResultado = New System.IO.StreamReader(Respuesta.GetResponseStream()).ReadToEnd()
        Return LeerHTMLResultado
    End Function
#End Region
End Module
