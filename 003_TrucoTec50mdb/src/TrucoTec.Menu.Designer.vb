Partial Class TrucoTec
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuVozPCSi As System.Windows.Forms.MenuItem
    Friend WithEvents MenuVozPCNo As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem30 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuVozConfiguracion As System.Windows.Forms.MenuItem
    Friend WithEvents MenuSalir As System.Windows.Forms.MenuItem
    Friend WithEvents MenuPantalla As System.Windows.Forms.MenuItem
    Friend WithEvents MenuPrograma As System.Windows.Forms.MenuItem
    Friend WithEvents MenuFondoBurbuja As System.Windows.Forms.MenuItem
    Friend WithEvents MenuFondoFoco As System.Windows.Forms.MenuItem
    Friend WithEvents MenuFondoRectas As System.Windows.Forms.MenuItem
    Friend WithEvents MenuLinea2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuFondoSin As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAyuda As System.Windows.Forms.MenuItem
    Friend WithEvents MenuTelteRix As System.Windows.Forms.MenuItem
    Friend WithEvents MenuLinea3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuActivacion As System.Windows.Forms.MenuItem
    Friend WithEvents MenuConfirmarTantoFlor As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAcerca As System.Windows.Forms.MenuItem

End Class
