Partial Class frm_D_Dializ
    Inherits ESH.Tools.Form

End Class
