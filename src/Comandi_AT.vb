Imports System.Globalization
Imports System.IO.Ports
Imports System.Text.RegularExpressions

''' <summary>
''' Collegamento con l'unità anticollisione sulla porta seriale: ogni comando parte come
''' "AT" + comando, poi " " + par1 e " " + par2 se non vuoti, chiuso da CR LF; l'unità
''' risponde con una riga sola chiusa da CR LF.
''' </summary>
Public Class Comandi_AT

    Public minSupportedVersion As Integer
    Public MAXSupportedVersion As Integer
    Public minMDCSupportedVersion As Integer

    Private porta As SerialPort

    ''' <summary>
    ''' "OK" quando l'unità risponde a R00 con una versione supportata, altrimenti "KO" e la
    ''' porta resta chiusa.
    ''' </summary>
    Public Function Connessione(ByVal nomePorta As String) As String
        DisconnessioneDispositivo()
        If String.IsNullOrEmpty(nomePorta) Then Return "KO"
        Try
            porta = New SerialPort(nomePorta)
            porta.Open()
        Catch ex As Exception
            porta = Nothing
            Return "KO"
        End Try
        Dim risposta As String = RDW_Command("R00", "")
        ' La versione è il numero che chiude la risposta, per esempio "ETSA1 0100" dà 100.
        Dim versione As Match = Regex.Match(risposta, "\d+$")
        Dim minimo As Integer = IIf(risposta.StartsWith("MDC"), minMDCSupportedVersion, minSupportedVersion)
        If Not versione.Success OrElse CInt(versione.Value) < minimo OrElse CInt(versione.Value) > MAXSupportedVersion Then
            DisconnessioneDispositivo()
            Return "KO"
        End If
        Return "OK"
    End Function

    Public Sub DisconnessioneDispositivo()
        If porta IsNot Nothing Then
            Try
                porta.Close()
            Catch ex As Exception
            End Try
            porta = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Invia un comando e restituisce la riga di risposta: "Errore-Timeout" se non arriva entro
    ''' timeout ms, "REMOVED" se la porta cade, "KO" se nessuna porta è aperta.
    ''' </summary>
    Public Function RDW_Command(ByVal comando As String, ByVal par1 As Object, Optional ByVal par2 As Object = "", Optional ByVal flag1 As Boolean = False, Optional ByVal flag2 As Boolean = False, Optional ByVal testo As String = "", Optional ByVal timeout As Integer = 3000, Optional ByVal nodo As Integer = -1) As String
        If porta Is Nothing OrElse Not porta.IsOpen Then Return "KO"
        Dim riga As String = "AT" & comando
        For Each par As Object In {par1, par2}
            Dim valore As String = Convert.ToString(par, CultureInfo.InvariantCulture)
            If valore <> "" Then riga &= " " & valore
        Next
        Try
            porta.DiscardInBuffer()
            porta.ReadTimeout = timeout
            porta.Write(riga & vbCrLf)
            Return porta.ReadLine().TrimEnd(vbCr)
        Catch ex As TimeoutException
            Return "Errore-Timeout"
        Catch ex As Exception
            Return "REMOVED"
        End Try
    End Function

End Class
