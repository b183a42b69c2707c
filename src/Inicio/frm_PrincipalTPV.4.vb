Namespace Inicio
Partial Public Class frm_PrincipalTPV
    Inherits System.Windows.Forms.Form

End Class
End Namespace
