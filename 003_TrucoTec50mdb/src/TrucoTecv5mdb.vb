' Partial Windows Forms class that declares the form's controls as WithEvents fields, including
' eighteen picture boxes named _Carta_0 through _Carta_17, labels, two group boxes and a timer. It
' also holds a Reproductor instance and a Hashtable. The constructor builds the form, and Dispose
' releases its component container.
Imports System.IO.Stream
Imports System.Media
Imports System.Threading

Partial Friend Class TrucoTec
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Every WithEvents field stays Nothing until it is assigned, so InitializeComponent must run
    ''' before any handler or code touches the controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Components are released only on explicit disposal; on the finalizer path (Disposing
        ' False) they are left alone.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths, so the base form always frees its own resources.
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer

    Public WithEvents DisCliente As System.Windows.Forms.GroupBox
    Public WithEvents Imagen6 As System.Windows.Forms.PictureBox
    Public WithEvents Imagen5 As System.Windows.Forms.PictureBox
    Public WithEvents EqtDisCliente As System.Windows.Forms.Label
    Public WithEvents EqtIPRemota As System.Windows.Forms.Label
    Public WithEvents DisServidor As System.Windows.Forms.GroupBox
    Public WithEvents Imagen7 As System.Windows.Forms.PictureBox
    Public WithEvents Imagen8 As System.Windows.Forms.PictureBox
    Public WithEvents EqtDisServidor As System.Windows.Forms.Label
    Public WithEvents EqtIPLocal As System.Windows.Forms.Label
    Public WithEvents EqtMensaje2 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can update the labels
    ''' and picture boxes directly.
    ''' </summary>
    Public WithEvents TiempoComienzo As System.Windows.Forms.Timer
    Public WithEvents EqtMano3 As System.Windows.Forms.Label
    Public WithEvents EqtMano2 As System.Windows.Forms.Label
    Public WithEvents EqtMano1 As System.Windows.Forms.Label
    Public WithEvents EqtMesaJugador3 As System.Windows.Forms.Label
    Public WithEvents EqtMesaJugador2 As System.Windows.Forms.Label
    Public WithEvents EqtMesaJugador1 As System.Windows.Forms.Label
    ''' <summary>
    ''' These are separate fields rather than an array, so each picture box needs its own Handles
    ''' clause.
    ''' </summary>
    Public WithEvents _Carta_0 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_1 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_2 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_3 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_4 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_5 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_6 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_7 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_8 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_9 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_10 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_11 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_12 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_13 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_14 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_15 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_16 As System.Windows.Forms.PictureBox
    Public WithEvents _Carta_17 As System.Windows.Forms.PictureBox

#End Region


    ''' <summary>
    ''' Field initializers run right after MyBase.New, so Sonido already exists when
    ''' InitializeComponent runs.
    ''' </summary>
    Dim Sonido As New Reproductor
    ''' <summary>
    ''' Starts empty; a non-generic Hashtable stores Object keys and values, so reads need casts.
    ''' </summary>
    Dim hashMusica As New Hashtable()
End Class
