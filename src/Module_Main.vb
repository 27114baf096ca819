Module Module_Main
    ''' <summary>
    ''' Runs the default instance of MainForm, which the panels' Back buttons reach.
    ''' </summary>
    Sub Main()
        Application.Run(My.Forms.MainForm)
    End Sub
End Module
