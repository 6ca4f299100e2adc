Namespace My

    ''' <summary>
    ''' The start: My.Application opens Form1 as its main form.
    ''' </summary>
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.program3.Form1
        End Sub
    End Class
End Namespace
