Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ebutilReset As garreniaBoton
    Friend WithEvents ebhelpModoDemo As garreniaBoton
    Friend WithEvents ebutilBdMigrar As garreniaBoton
    Friend WithEvents ebutilDesbloquear As garreniaBoton
    Friend WithEvents ebutilBdImportar As garreniaBoton
    Friend WithEvents ebutilBloquear As garreniaBoton
    Friend WithEvents ebutilBdBackup As garreniaBoton
    Friend WithEvents ebutilTestTarjeta As garreniaBoton
    Friend WithEvents tlpMenu As TableLayoutPanel
    Friend WithEvents ebCero As garreniaBoton
    Friend WithEvents ebhelptest As garreniaBoton
    Friend WithEvents ebhelpsalir As garreniaBoton
    Friend WithEvents ebhelpacerca As garreniaBoton
    Friend WithEvents ebhelptipolice As garreniaBoton
    Friend WithEvents ebhelplicencia As garreniaBoton
    Friend WithEvents epMenu As garreniaPanel
    Friend WithEvents tlp_principal As TableLayoutPanel
    Friend WithEvents linfopaso As garreniaPanel
    Friend WithEvents linfohora As Label
    Friend WithEvents linfouser As Label
    Friend WithEvents linfopasos As Label
    Friend WithEvents linfoinfo As Label
    Friend WithEvents tlp_abajo As TableLayoutPanel
    Friend WithEvents eptabacceso As garreniaBoton
    Friend WithEvents eptabpesada As garreniaBoton
    Friend WithEvents eptabchat As garreniaBoton
    Friend WithEvents eptabhardlock As garreniaBoton
    Friend WithEvents etchattosend As garreniaTextBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
End Class
