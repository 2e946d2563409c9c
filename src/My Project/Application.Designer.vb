'------------------------------------------------------------------------------
' The start-up: with MyType WindowsForms the compiler supplies My.Application and its Main;
' this part names the main form.
'------------------------------------------------------------------------------

Option Strict On
Option Explicit On

Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Analog1.Form1
        End Sub
    End Class
End Namespace
