Imports System.IO

Module FunzioniVarie

    ''' <summary>
    ''' Aggiunge data e ora, messaggio e stack trace dell'eccezione al file di log accanto al
    ''' programma.
    ''' </summary>
    Public Sub AggiornaLog(ByVal ex As Exception)
        Using outputFile As New StreamWriter(Application.StartupPath + "\Log.txt", True)
            outputFile.WriteLine(Now.ToString & " " & ex.Message)
            outputFile.WriteLine(ex.StackTrace)
        End Using
    End Sub

End Module
