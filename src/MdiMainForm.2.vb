Partial Public Class MdiMainForm
    Inherits ESH.Tools.Form

End Class
