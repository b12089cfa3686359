Partial Class frm_D_Dializ
    Inherits RALVELIN.Tools.Form

End Class
