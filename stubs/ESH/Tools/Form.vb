' Stand-in for ESH.Tools.Form, the library's base of the program's forms: a plain Windows form.
Namespace ESH.Tools

    Public Class Form
        Inherits System.Windows.Forms.Form
    End Class

End Namespace
