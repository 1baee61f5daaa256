' Sostituto dell'unità anticollisione (stand-in): non è l'unità vera. Legge i comandi AT dallo
' standard input e risponde sullo standard output, una riga chiusa da CR LF per comando; socat lo
' mette dietro una pseudo-porta seriale.
' Argomenti (tutti facoltativi): memoria=FILE modello="ETSA1 0100" io=i1|i2|i3|i4|r1|r2|r3
Imports System.IO

Module UnitaSimulata

    Dim memoria(4095) As Byte
    Dim flash(1048575) As Byte
    Dim fileMemoria As String = ""
    Dim modello As String = "ETSA1 0100"
    Dim ingressiUscite As String = "0|0|0|0|0|0|0"
    Dim bootMode As Boolean = False

    Sub Main(ByVal args As String())
        For Each arg As String In args
            Dim parti() As String = arg.Split(New Char() {"="c}, 2)
            Select Case parti(0)
                Case "memoria" : fileMemoria = parti(1)
                Case "modello" : modello = parti(1)
                Case "io" : ingressiUscite = parti(1)
            End Select
        Next
        If fileMemoria <> "" AndAlso File.Exists(fileMemoria) Then
            Dim salvata() As Byte = File.ReadAllBytes(fileMemoria)
            Array.Copy(salvata, memoria, Math.Min(salvata.Length, memoria.Length))
        End If
        Dim riga As String = Console.ReadLine()
        While riga IsNot Nothing
            riga = riga.Trim()
            If riga <> "" Then
                Console.Out.Write(Rispondi(riga) & vbCrLf)
                Console.Out.Flush()
            End If
            riga = Console.ReadLine()
        End While
    End Sub

    Function Rispondi(ByVal riga As String) As String
        Dim p() As String = riga.Split(" "c)
        Try
            Select Case p(0)
                Case "ATR00" : Return IIf(bootMode, "BT", "") & modello
                Case "ATR01" : Return ingressiUscite
                Case "ATR07" : Return memoria(CInt(p(1))).ToString
                Case "ATW07"
                    memoria(CInt(p(1))) = CInt(p(2)) And &HFF
                    Return "OK"
                Case "ATR08" : Return BitConverter.ToUInt32(memoria, CInt(p(1))).ToString
                Case "ATW08"
                    Array.Copy(BitConverter.GetBytes(CUInt(p(2))), 0, memoria, CInt(p(1)), 4)
                    Return "OK"
                Case "ATL02"
                    If fileMemoria <> "" Then File.WriteAllBytes(fileMemoria, memoria)
                    Return "OK"
                Case "ATP90"
                    If p(1) <> "1" Then Return "?"
                    bootMode = True
                    Return "OK"
                Case "ATP80"
                    bootMode = False
                    Return "OK"
                Case "ATR98" : Return "OK"
                Case "ATF91", "ATF92"
                    ' F91 scrive solo in boot mode, F92 solo fuori.
                    If bootMode <> (p(0) = "ATF91") OrElse p(1).Length <> 512 Then Return "KO"
                    Dim inizio As Integer = CInt(p(2)) * 256 + IIf(modello.StartsWith("ETSDN"), 32768, 0)
                    For i As Integer = 0 To 255
                        flash(inizio + i) = Convert.ToByte(p(1).Substring(i * 2, 2), 16)
                    Next
                    Return "OK"
                Case "ATR97"
                    Dim inizio As Integer = CInt(p(1))
                    Return BitConverter.ToString(flash, inizio, CInt(p(2))).Replace("-", "")
            End Select
        Catch ex As Exception
        End Try
        Return "?"
    End Function

End Module
