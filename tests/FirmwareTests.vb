Imports System.IO
Imports System.Text

''' <summary>The firmware update and the rules it rests on; the error log.</summary>
Public Class FirmwareTests

    ' A firmware image of lunghezza bytes with the signature at byte 40 (at its end when shorter), saved as
    ' "<nome>@<byte sum in 8 hex digits>.bin" unless somma is given.
    Private Function Immagine(ByVal firma As String, Optional ByVal lunghezza As Integer = 600, Optional ByVal somma As String = Nothing) As String
        Dim dati(lunghezza - 1) As Byte
        For i = 0 To dati.Length - 1
            ' A fixed pattern, (i × 7 + 3) mod 256, gives 3, 10, 17, …, so each image is the same
            ' apart from its signature.
            dati(i) = CByte((i * 7 + 3) Mod 256)
        Next
        ' Start = min(40, length − signature length): 40 for the default 600 bytes; for 20 bytes
        ' and the 12-character BTETSA1_0300 it is 8, so the signature ends on the last byte.
        Encoding.ASCII.GetBytes(firma).CopyTo(dati, Math.Min(40, lunghezza - firma.Length))
        ' The name carries the plain byte sum in 8 hex digits; passing somma puts a chosen,
        ' possibly different, value there instead.
        If somma Is Nothing Then somma = dati.Sum(Function(b) CInt(b)).ToString("X8")
        Dim percorso As String = Path.Combine(Path.GetTempPath(), "fw" & Guid.NewGuid.ToString("N") & "@" & somma & ".bin")
        File.WriteAllBytes(percorso, dati)
        Return percorso
    End Function

    <Fact>
    Sub AggiornamentoCompletoDalPulsanteCaricaFirmware()
        Dim registro As String = Application.StartupPath & "\fwVerifyLog.txt"
        ' Deleted first, so the log read at the end holds only this update's lines.
        File.Delete(registro)
        SuFinestra(Sub(f)
                       Connetti(f)
                       Dim fw As String = Immagine("ETSA1|0100A")
                       ' The rows the update should send, worked out beforehand with type 1 to
                       ' compare with the unit's memory afterwards.
                       Dim righe() As String = f.Elab_Fw(fw, 1)
                       f.TabControl2.SelectedTab = f.TabPage4
                       f.TextBoxNomeFW.Text = fw
                       Rispondi()
                       ' Another program holds the image open for reading only: the update only reads it.
                       Using lettore As New FileStream(fw, FileMode.Open, FileAccess.Read, FileShare.Read)
                           f.ButtonCaricaFW.PerformClick()
                       End Using
                       ' Seven boxes in exactly this order, success shown twice; a dropped, extra
                       ' or reordered step fails the test.
                       Assert.Equal({"Avvio in boot mode...", "Caricamento firmware...", "Aggiornamento in corso", "Verifica in corso...", "Avvio in operating mode...", "Aggiornamento completato con successo", "Aggiornamento completato con successo"}, Messaggi)
                       For i = 0 To righe.Length - 1
                           ' R97 returns 256 bytes from offset i × 256, which must equal row i's
                           ' 512 hex digits.
                           Assert.Equal(righe(i), Unita("R97", i * 256, 256))
                       Next
                       ' The verify log holds the same rows, last row first.
                       Assert.Equal(righe.Reverse(), File.ReadAllLines(registro))
                       Assert.Equal("ETSA1 0100", Unita("R00", ""))
                       Assert.True(f.PanelConf.Enabled AndAlso f.Panel2.Enabled AndAlso f.ButtonCaricaFW.Enabled)
                       Assert.False(f.PanelPWP.Visible)
                       f.TabControl2.SelectedIndex = 0
                   End Sub)
    End Sub

    <Fact>
    Sub UnFileConChecksumErratoOTroncoVieneRifiutato()
        SuFinestra(Sub(f)
                       Connetti(f)
                       ' Row 0 as it is before the failed loads; each rejected file must leave it
                       ' unchanged.
                       Dim primaRiga As String = Unita("R97", 0, 256)
                       f.TabControl2.SelectedTab = f.TabPage4
                       ' A type 3 image too short for its checksum field gives no rows.
                       For Each caso In {(Immagine("ETSA1|0100A", somma:="00000001"), "Il file è corrotto, si consiglia di eliminarlo"),
                                         (Immagine("BTETSA1_0300", 20), "Errore! Il firmware selezionato non è valido" & vbLf & "BTETSA1 0300")}
                           ' Each case raises only its own box and leaves memory and the unit's
                           ' name untouched.
                           f.TextBoxNomeFW.Text = caso.Item1
                           Rispondi("OK")
                           f.ButtonCaricaFW.PerformClick()
                           Assert.Equal({caso.Item2}, Messaggi)
                           Assert.Equal(primaRiga, Unita("R97", 0, 256))
                           Assert.Equal("ETSA1 0100", Unita("R00", ""))
                       Next
                       Assert.True(f.PanelConf.Enabled AndAlso f.Panel2.Enabled)
                       f.TabControl2.SelectedIndex = 0
                   End Sub)
    End Sub

    <Fact>
    Sub FW_AnalyzerRiconosceIlModello()
        SuFinestra(Sub(f)
                       ' Unknown signatures give −1 yet still a name: the separator becomes a
                       ' space, BTMDCL_1x23 yields BTMDCL 123 without the x, and an empty
                       ' signature yields an empty name.
                       Dim casi = {("ETSA1|0100A", 1, "ETSA1 0100A"), ("ETSDN|0200", 2, "ETSDN 0200"), ("BTETSA1_0300", 3, "BTETSA1 0300"),
                                   ("BTETSDN_0400", 4, "BTETSDN 0400"), ("ETSB1|0500B", 5, "ETSB1 0500B"), ("X19A1|0123A", -1, "X19A1 0123A"), ("BTMDCL_1x23", -1, "BTMDCL 123"), ("", -1, "")}
                       For Each caso In casi
                           Dim nome As String = Nothing
                           Assert.Equal(caso.Item2, f.FW_Analyzer(Immagine(caso.Item1), nome))
                           Assert.Equal(caso.Item3, nome)
                       Next
                       WaitPanel.disposeWait()
                   End Sub)
    End Sub

    <Fact>
    Sub Elab_FwDivideInRigheEChiudeIlChecksumDelTipo3()
        SuFinestra(Sub(f)
                       Dim fw As String = Immagine("BTETSA1_0300")
                       Dim dati() As Byte = File.ReadAllBytes(fw)
                       Dim righe() As String = f.Elab_Fw(fw, 1)
                       ' 600 bytes make three 256-byte rows, each 512 hex digits.
                       Assert.Equal({512, 512, 512}, righe.Select(Function(r) r.Length))
                       ' The last row holds bytes 512 to 599, 88 bytes or 176 hex digits, padded
                       ' with 336 zeros to 512.
                       Assert.Equal(BitConverter.ToString(dati, 512, 88).Replace("-", "") & New String("0"c, 336), righe(2))
                       Assert.Equal(BitConverter.ToString(dati, 0, 256).Replace("-", ""), righe(0))
                       Dim tipo3() As String = f.Elab_Fw(fw, 3)
                       ' With type 3, row 0 keeps bytes 32 to 255 as they are after its first 64
                       ' hex digits; only those first 32 bytes are checked differently below.
                       Assert.Equal(BitConverter.ToString(dati, 32, 224).Replace("-", ""), tipo3(0).Substring(64))
                       Dim riga0() As Byte = Enumerable.Range(0, 36).Select(Function(i) Convert.ToByte(tipo3(0).Substring(i * 2, 2), 16)).ToArray()
                       ' Row 0's first 36 bytes, read as nine UInt32 words, must sum to a multiple
                       ' of 2^32, that is to zero in 32-bit arithmetic.
                       Dim somma As Long = Enumerable.Range(0, 9).Sum(Function(i) CLng(BitConverter.ToUInt32(riga0, i * 4)))
                       Assert.Equal(0L, somma Mod 4294967296L)
                   End Sub)
    End Sub

    <Fact>
    Sub checkaChecksumConfrontaLaSommaDeiByte()
        SuFinestra(Sub(f)
                       Dim fw As String = Immagine("")
                       Dim somma As String = fw.Substring(fw.IndexOf("@") + 1, 8)
                       ' The sum from the name matches the bytes, so true; any other sum, here
                       ' 00000001, gives false.
                       Assert.True(f.checkaChecksum(fw, somma))
                       Assert.False(f.checkaChecksum(fw, "00000001"))
                   End Sub)
    End Sub

    <Fact>
    Sub AggiornaLogScriveIlRegistroQuandoUnLavoroFallisce()
        Dim registro As String = Application.StartupPath & "\Log.txt"
        File.Delete(registro)
        SuFinestra(Sub(f)
                       f.BtnDisconnetti.PerformClick()
                       ' Disconnected, the read that a radar change triggers fails; its one box is
                       ' answered OK and the failure goes to Log.txt under the handler's name.
                       f.CheckBoxAvanzateRadar.Checked = False
                       Rispondi("OK")
                       ' 1 − index swaps radar A and B, so the selection always changes and its
                       ' handler runs.
                       f.ComboBoxSelRadar.SelectedIndex = 1 - f.ComboBoxSelRadar.SelectedIndex
                   End Sub)
        ' Read outside SuFinestra, once the UI job has finished and its exception, if any, has
        ' been rethrown.
        Assert.Contains("ButtonReadRadar_Click", File.ReadAllText(registro))
    End Sub

End Class
