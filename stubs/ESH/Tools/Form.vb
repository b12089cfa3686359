' Stand-in for ESH.Tools.Form, the library's base of the program's forms: a plain Windows form.
Namespace ESH.Tools

    Public Class Form
        Inherits System.Windows.Forms.Form

        ' The thread of the windows. Mono's finalizer of an undisposed dialog lays out the dialog's owner
        ' from its own thread, with fonts that may be finalized already, and that error ends the process;
        ' layout belongs to the windows' thread only.
        Private Shared ReadOnly UI As Threading.Thread = Threading.Thread.CurrentThread

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            If Threading.Thread.CurrentThread Is UI Then MyBase.OnLayout(e)
        End Sub
    End Class

End Namespace
