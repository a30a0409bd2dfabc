Option Strict On
Option Explicit On


Namespace My
    
    'L'avvio del programma: My.MyApplication del compilatore apre Form1 come form principale.
    Partial Friend Class MyApplication
        
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WinStampaControlli.Form1
        End Sub
    End Class
End Namespace
