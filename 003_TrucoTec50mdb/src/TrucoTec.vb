Friend Partial Class TrucoTec
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    Friend WithEvents ImagenJugadorPC As System.Windows.Forms.PictureBox
    Friend WithEvents MenuActualizacion As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The class is Friend, so these Public members are reachable no further than the Friend ones.
    ''' </summary>
    Public WithEvents EqtCliente As System.Windows.Forms.Label
    Public WithEvents EqtServidor As System.Windows.Forms.Label
    Public WithEvents EqtPuerto As System.Windows.Forms.Label
    Public WithEvents EqtExplicar As System.Windows.Forms.Label
    Public WithEvents EqtEstadoConexion As System.Windows.Forms.Label
    Friend WithEvents BtnSonidoCarta As System.Windows.Forms.Button
    Friend WithEvents BtnVozPC As System.Windows.Forms.Button
    Friend WithEvents BtnFinJuego As System.Windows.Forms.Button
    Friend WithEvents BtnNuevoJuego As System.Windows.Forms.Button
    Friend WithEvents MenuLinea4 As System.Windows.Forms.MenuItem
    Friend WithEvents EtqSPublicidad As System.Windows.Forms.Label
    Public WithEvents MenuMasVersiones As System.Windows.Forms.MenuItem
    Friend WithEvents TexURL As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Windows Forms timers tick on the form's thread, so their handlers can touch controls
    ''' directly, but no tick arrives while that thread is busy.
    ''' </summary>
    Friend WithEvents Temporizador As System.Windows.Forms.Timer
    Friend WithEvents TiempoPublicidad As System.Windows.Forms.Timer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Not WithEvents, so no Handles clause can bind to MainMenu1 itself; its items are declared
    ''' WithEvents separately.
    ''' </summary>
    Public MainMenu1 As System.Windows.Forms.MainMenu
#End Region

    ''' <summary>
    ''' Dim at class level makes these fields Private; numbers start at 0 and Booleans at False
    ''' until set.
    ''' </summary>
    Dim NumeroMano As Integer
    Dim PromedioTantoJugador As Single

    Dim IrMazo As Boolean 'se utiliza cuando el que apuesta al mazo se fija si la computadora tambien se va al mazo o no

    Dim NumeroArchivo As Integer
    Dim ValorTrucoPosible As Integer

    Dim CartaSeleccionada As Boolean
    Dim CartaSeleccionadaIzq As Integer
    Dim PosicionCartaX As Integer
    Dim PosicionCartaY As Integer
    ''' <summary>
    ''' If these are stored back into the Integer positions, VB rounds to the nearest whole number
    ''' with halves going to even.
    ''' </summary>
    Dim DistanciaX As Single
    Dim DistanciaY As Single
    ''' <summary>
    ''' Short matches the index type used by the VB6 compatibility control arrays BtnCarta and
    ''' Carta, so values pass between them without conversion.
    ''' </summary>
    Dim IndiceCarta As Short
    ''' <summary>
    ''' In VB.NET one As clause types every name in the list, so Diferencia4, Diferencia5 and
    ''' Diferencia6 are all Integer, not Object as the same line would give in VB6 for the first
    ''' two.
    ''' </summary>
    Dim Diferencia4, Diferencia5, Diferencia6 As Integer 'en X, para saber si se clickeo alguna de las ultimas 3 cartas
    ''' <summary>
    ''' As above, DiferenciaA, DiferenciaB and DiferenciaC are all Integer.
    ''' </summary>
    Dim DiferenciaA, DiferenciaB, DiferenciaC As Integer 'en X, para saber si se clickeo alguna de las 3 primeras cartas


    ' === Constantes de comunicacion de canto in canto y de fin de juego en el chat.

    Const CmtArchivoRealEnvido As String = "Real envido"
    Const CmtFinJuego As String = "Se ha llegado al final del juego."
    ''' <summary>
    ''' The leading space separates this from CmtFinJuego when the two are joined, giving "Se ha
    ''' llegado al final del juego. Presiona el botón deseado."
    ''' </summary>
    Const CmtFinJuegoBtn As String = " Presiona el botón deseado."
    ''' <summary>
    ''' Ends in colon and space so the state text can be appended as is, e.g. "Estado: " &amp;
    ''' "Conectado".
    ''' </summary>
    Const CmtEstado As String = "Estado: "
    Private Const CmtErrorFatal As String = "Ha ocurrido un error, se necesita comenzar de nuevo el partido."

End Class
