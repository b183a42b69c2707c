Namespace Inicio
Partial Class frm_PrincipalTPV
    Inherits System.Windows.Forms.Form

    Friend WithEvents tmrEspera As System.Windows.Forms.Timer
    Friend WithEvents cmdWhatsApp As System.Windows.Forms.Button
    Friend WithEvents cmdFacturaE As System.Windows.Forms.Button
    Friend WithEvents cmdActualizar As System.Windows.Forms.Button
    Friend WithEvents btnAyuda As BotonAyuda.BotonAyuda
    Friend WithEvents frTipoLicenciaPellarix As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents frComprar As System.Windows.Forms.Panel
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LocucionVozMini11 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini10 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini9 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini8 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini7 As LocucionVoz.LocucionVozMini
    Friend WithEvents LocucionVozMini6 As LocucionVoz.LocucionVozMini
    Friend WithEvents lblAudio6 As System.Windows.Forms.Label
    Friend WithEvents LocucionVozMini5 As LocucionVoz.LocucionVozMini
    Friend WithEvents lblAudio1 As System.Windows.Forms.Label
    Friend WithEvents LocucionVozMini4 As LocucionVoz.LocucionVozMini
    Friend WithEvents lblAudio2 As System.Windows.Forms.Label
    Friend WithEvents LocucionVozMini3 As LocucionVoz.LocucionVozMini
    Friend WithEvents lblAudio3 As System.Windows.Forms.Label
    Friend WithEvents LocucionVozMini2 As LocucionVoz.LocucionVozMini
    Friend WithEvents lblAudio4 As System.Windows.Forms.Label
    Friend WithEvents LocucionVozMini1 As LocucionVoz.LocucionVozMini
    Friend WithEvents lblAudio5 As System.Windows.Forms.Label
    Friend WithEvents lblAudio11 As System.Windows.Forms.Label
    Friend WithEvents lblAudio7 As System.Windows.Forms.Label
    Friend WithEvents lblAudio10 As System.Windows.Forms.Label
    Friend WithEvents lblAudio8 As System.Windows.Forms.Label
    Friend WithEvents lblAudio9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LocucionVoz1 As LocucionVoz.LocucionVoz
    Friend WithEvents cmdAyuda As System.Windows.Forms.Button
    Friend WithEvents cmdAsistenteIA As System.Windows.Forms.Button
    Friend WithEvents lblCaducidadPellarix As System.Windows.Forms.Label
    Friend WithEvents lbldiseñonuevo As System.Windows.Forms.Label
    Friend WithEvents avisoPromo_1 As Inicio.frmPromocion_1
End Class
End Namespace
