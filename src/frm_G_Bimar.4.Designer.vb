Partial Class frm_G_Bimar
    Inherits ESH.Tools.Form

End Class
