Namespace My
    ''' <summary>
    ''' The start: MyType WindowsForms gives Sub Main, which runs this application with Form1 as
    ''' its main form.
    ''' </summary>
    Partial Friend Class MyApplication
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DICTEE.Form1
        End Sub
    End Class
End Namespace
