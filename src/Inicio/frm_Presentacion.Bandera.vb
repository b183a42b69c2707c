Namespace Inicio
Partial Class frm_Presentacion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses bind here; reassigning the field rewires those handlers.
    ''' </summary>
    Friend WithEvents objpanel_Bandera As PanelTactil.ObjetoPanel
End Class
End Namespace
