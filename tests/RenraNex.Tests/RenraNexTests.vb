Imports BrabeTro
Imports Xunit
Imports Interfaz

''' <summary>RenraNex as a user plays it: through its own forms, menus and buttons.</summary>
Public Class RenraNexTests

    Private Shared Forma As RenraNex

    ''' <summary>Starts the program once, registering and choosing the player "Ana".</summary>
    Private Shared Function Iniciar() As RenraNex
        If Forma Is Nothing Then
            Respuestas.Enqueue(Sub(f)
                                   Dim Dialogo = CType(f, Jugador)
                                   Dialogo.TexNuevoJugador.Text = "Ana"
                                   Dialogo.BtnRegistrar.PerformClick()
                                   Dialogo.ListaJugadores.SelectedItem = "Ana"
                                   Dialogo.BtnJugar.PerformClick()
                               End Sub)
            Ejecutar(Sub()
                         Forma = BrabeTro.My.MyProject.Forms.RenraNex
                         Forma.Show()
                     End Sub)
        End If
        Return Forma
    End Function

    <Fact>
    Public Sub AlIniciarSeEligeJugadorYSeLeeLaConfiguracion()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     Assert.Equal("TelteRix RenraNex 2010 jugando con Ana", F.Text)
                     Assert.True(F.MenuMultimediaVozSi.Checked)
                     Assert.True(F.MenuImagenFondo1.Checked)
                 End Sub)
    End Sub

    <Fact>
    Public Sub UnaManoRepartePrimeroBancaYDosCartasAlJugador()
        Dim F = Iniciar()
        Ejecutar(Sub()
                     F.MenuNuevo.PerformClick()
                     F.BtnApostar.PerformClick()
                     F.BtnPedir.PerformClick()
                     Assert.True(F.CartaBanca(1).Visible)
                     Assert.NotNull(F.CartaJugada1(1).Image)
                     Assert.NotNull(F.CartaJugada1(2).Image)
                     Assert.False(F.CartaJugada1(3).Visible)
                 End Sub)
    End Sub
End Class
