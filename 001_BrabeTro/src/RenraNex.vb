' Declares the window for a card table: text boxes for credit, bets, points, winner and status,
' three rows of twelve card picture boxes plus a card-back image, buttons, menu items, dialogs, a
' help provider and a timer. Every control field is declared WithEvents, so handlers in other
' parts of this partial class can attach to them with Handles clauses. Three VB6-compatibility
' PictureBoxArray fields group the numbered card picture boxes, so a card slot can be reached by
' its index instead of by name. Private counters, two integer arrays and Boolean flags hold the
' game state shared by all methods of the class. The constructor builds the controls, and Dispose
' releases them.
Partial Friend Class RenraNex
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared as the base CommonDialog type, so it can hold any concrete dialog, but only members
    ''' common to all dialogs are reachable without a cast.
    ''' </summary>
    Public WithEvents ComandoDialogo As System.Windows.Forms.CommonDialog
    Public WithEvents TexPuntaje As System.Windows.Forms.TextBox
    Public WithEvents TexJugada As System.Windows.Forms.TextBox
    Public WithEvents TexApuestaSeguro As System.Windows.Forms.TextBox
    Public WithEvents TexPuntoJugadorPar As System.Windows.Forms.TextBox
    Public WithEvents TexGanador As System.Windows.Forms.TextBox
    Public WithEvents TexApuestaPar As System.Windows.Forms.TextBox
    Public WithEvents TexPuntoBanca As System.Windows.Forms.TextBox
    Public WithEvents TexPuntoJugador As System.Windows.Forms.TextBox
    Public WithEvents TexCredito As System.Windows.Forms.TextBox
    Public WithEvents TexApuesta As System.Windows.Forms.TextBox
    Public WithEvents _EtqApuesta_2 As System.Windows.Forms.Label
    Public WithEvents _EtqApuesta_1 As System.Windows.Forms.Label
    Public WithEvents EtqPuntaje As System.Windows.Forms.Label
    Public WithEvents EtqJugada As System.Windows.Forms.Label
    Public WithEvents EtqGanador As System.Windows.Forms.Label
    Public WithEvents EtqBanca As System.Windows.Forms.Label
    Public WithEvents EtqJugador As System.Windows.Forms.Label
    Public WithEvents EtqCredito As System.Windows.Forms.Label
    Public WithEvents _EtqApuesta_0 As System.Windows.Forms.Label
    Public WithEvents DisJuego As System.Windows.Forms.GroupBox
    Public WithEvents TexEstado As System.Windows.Forms.TextBox
    Public WithEvents _CartaJugada1_12 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaBanca_11 As System.Windows.Forms.PictureBox
    Public WithEvents EtqMesaJugador2 As System.Windows.Forms.Label
    Public WithEvents EtqMesaJugador1 As System.Windows.Forms.Label
    Public WithEvents _CartaJugada2_12 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada2_11 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada2_10 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada2_9 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada2_8 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada2_7 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada2_6 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada2_5 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada2_4 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada2_3 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada2_2 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada2_1 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada1_11 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada1_10 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada1_9 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada1_8 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada1_7 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada1_6 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada1_5 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada1_4 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada1_3 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada1_2 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaJugada1_1 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaBanca_12 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaBanca_10 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaBanca_9 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaBanca_8 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaBanca_7 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaBanca_6 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaBanca_5 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaBanca_4 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaBanca_3 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaBanca_2 As System.Windows.Forms.PictureBox
    Public WithEvents _CartaBanca_1 As System.Windows.Forms.PictureBox
    Public WithEvents CartaFondo As System.Windows.Forms.PictureBox
    Public WithEvents DisMesa As System.Windows.Forms.Panel
    Public WithEvents EtqFecha As System.Windows.Forms.Label
    Public WithEvents EtqEstado As System.Windows.Forms.Label
    ''' <summary>
    ''' PictureBoxArray, from the VB6 compatibility library, exposes its picture boxes through an
    ''' index, so one routine can fill or clear any card slot by number; the boxes it holds are
    ''' assigned when the form's controls are built.
    ''' </summary>
    Public WithEvents CartaBanca As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
    Public WithEvents CartaJugada1 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
    Public WithEvents CartaJugada2 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
    Public WithEvents MenuNuevo As System.Windows.Forms.MenuItem
    Public WithEvents MenuFin As System.Windows.Forms.MenuItem
    Public WithEvents MenuCredito80 As System.Windows.Forms.MenuItem
    Public WithEvents MenuCredito120 As System.Windows.Forms.MenuItem
    Public WithEvents MenuCredito180 As System.Windows.Forms.MenuItem
    Public WithEvents MenuCreditos As System.Windows.Forms.MenuItem
    Public WithEvents MenuCartaSonidoSi As System.Windows.Forms.MenuItem
    Public WithEvents MenuCartaSonidoNo As System.Windows.Forms.MenuItem
    Public WithEvents MenuCarta As System.Windows.Forms.MenuItem
    Public WithEvents MenuMultimediaVozSi As System.Windows.Forms.MenuItem
    Public WithEvents MenuMultimediaVozNo As System.Windows.Forms.MenuItem
    Public WithEvents MenuVoz As System.Windows.Forms.MenuItem
    Public WithEvents MenuMultimedia As System.Windows.Forms.MenuItem
    Public WithEvents MenuPuntaje As System.Windows.Forms.MenuItem
    Public WithEvents MenuSalir As System.Windows.Forms.MenuItem
    Public WithEvents MenuJuego As System.Windows.Forms.MenuItem
    Public WithEvents MenuPantalla As System.Windows.Forms.MenuItem
    Public WithEvents MenuAyuda As System.Windows.Forms.MenuItem
    Public WithEvents MenuTelteRix As System.Windows.Forms.MenuItem
    Public WithEvents MenuLinea As System.Windows.Forms.MenuItem
    Public WithEvents MenuAcerca As System.Windows.Forms.MenuItem
    Public WithEvents MenuPrograma As System.Windows.Forms.MenuItem
    Public WithEvents BtnPedir As System.Windows.Forms.Button
    Public WithEvents BtnApostar As System.Windows.Forms.Button
    Public WithEvents BtnSeguro As System.Windows.Forms.Button
    Public WithEvents BtnDetener As System.Windows.Forms.Button
    Public WithEvents BtnApuestaDoble As System.Windows.Forms.Button
    Public WithEvents BtnPar As System.Windows.Forms.Button
    Public WithEvents BtnJugador As System.Windows.Forms.Button
    Public WithEvents MenuImagenFondo1 As System.Windows.Forms.MenuItem
    Public WithEvents MenuImagenFondo2 As System.Windows.Forms.MenuItem
    Public WithEvents MenuImagenFondo3 As System.Windows.Forms.MenuItem
    Public WithEvents MenuLinea1 As System.Windows.Forms.MenuItem
    Public WithEvents MenuSinImagenFondo As System.Windows.Forms.MenuItem
    Public WithEvents Imagen2 As System.Windows.Forms.PictureBox
    Public WithEvents ImagenJugadorPC As System.Windows.Forms.PictureBox
    Public WithEvents Ayuda As System.Windows.Forms.HelpProvider
    Public WithEvents MenuDonacion As System.Windows.Forms.MenuItem
    Public WithEvents TexURL As System.Windows.Forms.TextBox
    Public WithEvents MenuImagenArchivo As System.Windows.Forms.MenuItem
    Public WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Public WithEvents Temporizador As System.Windows.Forms.Timer

    ''' <summary>
    ''' Unlike the fields above, this one is not WithEvents, so no Handles clause can bind to its
    ''' events.
    ''' </summary>
    Public MainMenu1 As MainMenu
#Region "Declaraciones"
    ''' <summary>
    ''' Counters of how many cards have been dealt overall and to each hand, kept between event
    ''' handlers so each new card goes to the next free slot.
    ''' </summary>
    Private NumeroCartaRepartida As Integer
    ''' <summary>
    ''' This counter and NumeroCartaBanca are Int16, so they can hold at most 32767, while the other
    ''' counters are full Integer.
    ''' </summary>
    Private NumeroCartaJugada1 As Int16
    Private NumeroCartaJugada2 As Integer
    Private NumeroCartaBanca As Int16
    ''' <summary>
    ''' A VB array declared with upper bound 52 has 53 elements, indices 0 to 52.
    ''' </summary>
    Private Cartas(52) As Integer 'Codigo de las 52 Cartas ala hora de Barajarlas
    ''' <summary>
    ''' Upper bound 51 gives 52 elements, indices 0 to 51, one fewer than Cartas, so an index valid
    ''' for Cartas is out of range here when it equals 52.
    ''' </summary>
    Private ValoresCartas(51) As Integer
    ''' <summary>
    ''' Holds a card from each hand between calls, so later steps can refer back to it after the
    ''' deal counters have moved on.
    ''' </summary>
    Private CartaUltimaJugador As Integer
    Private CartaUltimaJugador1 As Integer
    ''' <summary>
    ''' Boolean fields start as False, so no doubled, pair or insurance state is active until code
    ''' sets these flags.
    ''' </summary>
    Private ApuestaDoble As Boolean
    Private ApuestaDoblePar As Boolean
    Private ApuestaSeguro As Boolean
    ''' <summary>
    ''' The explicit False matches the default that Boolean fields already get, so the initializers
    ''' do not change the starting state.
    ''' </summary>
    Private Salir As Boolean = False
    Private SeRegistro As Boolean = False
#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because until it does every control field above is
    ''' Nothing and any access to one would raise a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call, not during finalization; components
        ' stays Nothing when no designer component needed tracking, so both checks are needed
        ' before disposing it.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case, including finalization, so the base Form still releases its window
        ' handle and child controls.
        MyBase.Dispose(Disposing)
    End Sub
End Class
