Imports TrucoTec50mdb
Imports Xunit
Imports Interfaz

''' <summary>TrucoTec as a user plays it against the computer: through its own forms and menus.</summary>
Public Class TrucoTecTests

    Private Shared Forma As TrucoTec
    Private Shared Arranque As List(Of String)

    ''' <summary>Starts the program once, registering and choosing the player "Ana".</summary>
    Private Shared Function Iniciar() As TrucoTec
        If Forma Is Nothing Then
            PorTipo("Jugador") = (Sub(d)
                                   Dim Dialogo = CType(d, Jugador)
                                   Dialogo.TexNuevoJugador.Text = "Ana"
                                   Dialogo.BtnRegistrar.PerformClick()
                                   Dialogo.ListaJugadores.SelectedItem = "Ana"
                                   Dialogo.BtnJugar.PerformClick()
                               End Sub)
            Ejecutar(Sub()
                         Forma = TrucoTec50mdb.My.MyProject.Forms.TrucoTec
                         Forma.Show()
                         Arranque = Vistos.ToList
                         ' The computer's voice waits a second before each call: off, for speed.
                         Forma.MenuVozPCNo.PerformClick()
                     End Sub)
        End If
        Ejecutar(Sub()
                     ' A game left open by another test is ended first.
                     If F_EnJuego() Then
                         Pulsar("BtnSi")
                         Forma.MenuFinJuego.PerformClick()
                     End If
                     Respuestas.Clear()
                     PorTipo.Clear()
                     Vistos.Clear()
                 End Sub)
        Return Forma
    End Function

    Private Shared Function F_EnJuego() As Boolean
        Return Forma.MenuFinJuego.Enabled
    End Function

    ''' <summary>Starts a game against the opponent chosen in the dialog (0 Dinosaurio, 1 Abuelo, 2 Bulldog).</summary>
    Private Shared Sub NuevoJuego(ByVal F As TrucoTec, ByVal Contrincante As Integer, ByVal Mano As MenuItem)
        Operacion.ContrincanteSeleccionInicio = 3
        Respuestas.Enqueue(Sub(d)
                               Dim Dialogo = CType(d, SeleccionContrincante)
                               Dialogo.OpnContrincanteDinosaurio.Checked = (Contrincante = 0)
                               Dialogo.OpnContrincanteAbuelo.Checked = (Contrincante = 1)
                               Dialogo.OpnContrincanteBulldog.Checked = (Contrincante = 2)
                               Dialogo.BtnJugar.PerformClick()
                           End Sub)
        Mano.PerformClick()
        F.MenuNuevoJuego.PerformClick()
    End Sub

    <Fact>
    Public Sub AlIniciarQuedaEnEvaluacionConElJugadorElegido()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     Assert.Equal("Ana", Operacion.JugadorActivo)
                     Assert.Equal(Operacion.Evaluacion, Operacion.EstadoSoftware)
                     Assert.True(F.WebPublicidad.Visible And F.TiempoPublicidad.Enabled)
                 End Sub)
        ' The kernel32 calls of the licence check fail here and show the program's own error box.
        Assert.Equal({"MessageBoxForm", "Jugador"}, Arranque.Take(2))
    End Sub

    <Fact>
    Public Sub UnJuegoNuevoContraCadaContrincanteReparteTresCartas()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     For Rival = 0 To 2
                         NuevoJuego(F, Rival, F.MenuComienzoJugador)
                         Assert.Equal({Operacion.Dinosaurio, Operacion.Abuelo, Operacion.Bulldog}(Rival), Operacion.JugadorActivoPC)
                         For n = 1 To 3
                             Assert.True(F.Carta(Operacion.CartasRepartidas(n)).Visible)
                         Next
                         Assert.True(F.CartaFondo4.Visible And F.CartaFondo5.Visible And F.CartaFondo6.Visible)
                         Assert.True(F.BtnCarta(1).Enabled)
                         Pulsar("BtnSi")
                         F.MenuFinJuego.PerformClick()
                     Next
                 End Sub)
    End Sub

    ''' <summary>Deals, with the computer as mano, until it sings truco in the first hand; Respuesta answers TrucoTantoPrimero.</summary>
    Private Shared Sub TrucoDeLaComputadora(ByVal F As TrucoTec, ByVal Boton As String)
        Dim Visto As Boolean
        PorTipo("TrucoTantoPrimero") = Sub(d)
                                           Visto = True
                                           CType(d.Controls(Boton), Button).PerformClick()
                                       End Sub
        F.MenuFlorNo.PerformClick()
        NuevoJuego(F, 2, F.MenuComienzoPC)
        For Semilla = 1 To 1000
            If Visto Then Exit For
            Pulsar("BtnSi")
            F.MenuFinJuego.PerformClick()
            Rnd(-1) : Randomize(Semilla)
            F.MenuNuevoJuego.PerformClick()
        Next
        PorTipo.Remove("TrucoTantoPrimero")
        Assert.True(Visto, String.Join(" / ", Vistos.Distinct))
    End Sub

    <Fact>
    Public Sub TrucoEnPrimeraManoSeContestaConQuiero()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     TrucoDeLaComputadora(F, "BtnSi")
                     Assert.Equal(Operacion.Truco, Operacion.CantoTruco)
                     Assert.True(F.BtnRetruco.Enabled)
                 End Sub)
    End Sub

    <Fact>
    Public Sub TrucoEnPrimeraManoNoQueridoDaUnPuntoALaComputadora()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     TrucoDeLaComputadora(F, "BtnNo")
                     Assert.Equal(1, CInt(Val(F.TexComputadora.Text)))
                 End Sub)
    End Sub

    <Fact>
    Public Sub TrucoEnPrimeraManoSeRetruca()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     TrucoDeLaComputadora(F, "BtnReCanto")
                     Assert.NotEqual(Operacion.Nada, Operacion.CantoTruco)
                 End Sub)
    End Sub

    <Fact>
    Public Sub TrucoEnPrimeraManoPrimeroEstaElTanto()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     TrucoDeLaComputadora(F, "BtnPrimeroTanto")
                     Assert.True(Operacion.CantoTantoPrimeroJugador)
                     Assert.True(F.BtnEnvido.Enabled And F.BtnRealEnvido.Enabled And F.BtnFaltaEnvido.Enabled)
                 End Sub)
    End Sub
End Class
