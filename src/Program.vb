''' <summary>
''' Runs a Procedura_guidata form as the application's main window, on a single-threaded apartment
''' thread.
''' </summary>
Module Program
    <STAThread()>
    Sub Main()
        Application.Run(New Procedura_guidata())
    End Sub
End Module
