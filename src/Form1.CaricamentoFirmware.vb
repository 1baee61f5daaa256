' Drives a firmware update of a connected device from a file the user picks. LoadFirmware checks a
' checksum taken from the file name with checkaChecksum and turns the file into 256-byte rows of
' hex text with Elab_Fw. It puts the device into boot mode when the firmware type needs it, writes
' the rows with Fw_LoadOnDev, reads them back with verify, and switches the device back to
' operating mode. All device traffic goes through AT.RDW_Command, using short command codes
' prefixed by a node string. Each failed step offers Retry, which restarts the whole sequence from
' the checksum check, or Cancel, which ends it and re-enables the form.
Imports System.IO
Imports System.Threading
Imports System.ComponentModel
Imports System.Security
Imports System.Management
Imports Microsoft.Win32
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the whole file and returns it as rows of 512 uppercase hex characters, one row per 256
    ''' bytes, with the last row padded by '0' characters. A 600-byte file gives three rows, the
    ''' third holding 176 real characters followed by 336 zeros. On any exception it returns an
    ''' empty array, which LoadFirmware treats as an invalid image. An empty file also ends there,
    ''' since indexing row -1 throws.
    ''' </summary>
    Public Function Elab_Fw(ByVal Filename As String, ByVal TypeFw As Integer)
        Dim righe(2000) As String
        Dim fs As FileStream
        Dim reader As BinaryReader
        Dim buffer() As Byte
        Dim somma As Long
        Dim byteHex As String
        Dim riga, nRighe As Integer
        Try
            fs = New FileStream(Filename, FileMode.Open, FileAccess.Read)
            reader = New BinaryReader(fs)
            somma = 0
            buffer = reader.ReadBytes(CInt(fs.Length))
            fs.Close()
            ' For types 3, 4 and 6 a checksum word is stored little-endian at bytes 28 to 31. It
            ' makes the nine 32-bit little-endian words at offsets 0 to 32 (bytes 0 to 35) add up
            ' to zero modulo 2^32. Files shorter than 36 bytes throw here and yield no rows.
            If TypeFw = 3 Or TypeFw = 4 Or TypeFw = 6 Then
                ' Clears bytes 28 to 31 so the old checksum field does not count toward the new
                ' sum.
                For i As Integer = 0 To 3
                    buffer(28 + i) = 0
                Next
                For j As Integer = 0 To 32 Step 4
                    somma += buffer(j)
                    somma += buffer(j + 1) * 256
                    somma += buffer(j + 2) * 65536
                    somma += buffer(j + 3) * 16777216L
                Next
                ' Negating the sum and keeping its low 32 bits gives the value that cancels it: if
                ' the words sum to 0x00000105, the stored word is 0xFFFFFEFB.
                somma = 0 - somma
                buffer(31) = CByte((somma And 4278190080L) / 16777216)
                buffer(30) = CByte((somma And 16711680L) / 65536)
                buffer(29) = CByte((somma And 65280L) / 256)
                buffer(28) = CByte(somma And 255L)
            End If
            riga = -1
            ' Counts the 256-byte boundaries, which is the length divided by 256 rounded up.
            For k As Integer = 0 To buffer.Count - 1
                If k Mod 256 = 0 Then nRighe += 1
            Next
            ReDim righe(nRighe - 1)
            For n As Integer = 0 To buffer.Count - 1
                If n Mod 256 = 0 Then riga += 1
                ' Hex drops leading zeros, so single digits are padded to keep every byte at two
                ' characters.
                byteHex = Hex(buffer(n))
                If byteHex.Length = 1 Then byteHex = "0" & byteHex
                righe(riga) = righe(riga) & byteHex
            Next
            ' Only the last row can be short. Padding keeps every row at 512 characters, which
            ' verify relies on when it asks the device for Length / 2 bytes.
            If Not righe(riga).Length = 512 Then
                While righe(riga).Length < 512
                    righe(riga) = righe(riga) & "0"
                End While
            End If
        Catch ex As Exception
            AggiornaLog(ex)
            ' No rows, so the caller refuses the image.
            ReDim righe(-1)
        End Try
        Return righe
    End Function
    ''' <summary>
    ''' Reads every row back from the device, last row first, with R97 at address row*256, shifted
    ''' by 32768 when etsdn is set, and compares it with the expected text. Every row read is
    ''' logged, and the log is appended to fwVerifyLog.txt in the startup folder. Returns 1 when all
    ''' rows match. After a mismatch that outlasts the retries, or after an exception, it sends 512
    ''' 'F' characters to position 0 through F91 or F92 (chosen by typeagg as in the write) and
    ''' returns -1.
    ''' </summary>
    Private Function verify(ByVal firmware As String(), ByVal typeagg As Integer, Optional ByVal nodestring As String = "", Optional ByVal etsdn As Boolean = False) As Integer
        Try
            Dim tentativi As Integer
            Dim rigaOk As Boolean
            Dim incremento As Integer
            ' Example: row 3 with etsdn set is read at 3*256 + 32768 = 33536.
            incremento = IIf(etsdn = True, 32768, 0)
            MsgBox("Verifica in corso...")
            Dim logLines As New List(Of String)()
            Using outputFile As New IO.StreamWriter(Application.StartupPath + "\fwVerifyLog.txt", True)

                For i As Integer = firmware.Count - 1 To 0 Step -1
                    If firmware.Count - i >= 0 Then
                        WaitPanel.showWait("Verifica in corso...", firmware.Count - i, firmware.Count - 1)
                    End If
                    ' Each row is read up to six times (tentativi from 5 down to 0), and the
                    ' comparison ignores case.
                    tentativi = 5
                    rigaOk = False
                    While rigaOk = False
                        Dim rigaLetta As String = AT.RDW_Command(nodestring & "R97", i * 256 + incremento, firmware(i).Length / 2)
                        If Not rigaLetta.ToUpper <> firmware(i).ToUpper Then
                            logLines.Add(rigaLetta.ToUpper)
                            rigaOk = True
                            Exit While
                        End If
                        ' Reached only after the read made with tentativi at 0. The log is written
                        ' out before returning so the failing row appears in the file.
                        If tentativi = 0 And rigaOk = False Then
                            logLines.Add("***ERR*** " & rigaLetta.ToUpper & " ***ERR***")
                            ''VERIFY FAILED
                            If typeagg = 0 Then AT.RDW_Command(nodestring & "F91", New String("F"c, 512), 0, True)
                            If typeagg = 1 Then AT.RDW_Command(nodestring & "F92", New String("F"c, 512), 0, True)
                            logLines.ForEach(AddressOf outputFile.WriteLine)
                            Return -1
                        End If
                        tentativi -= 1
                    End While
                Next
                logLines.ForEach(AddressOf outputFile.WriteLine)
            End Using
            Return 1
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        ' Reached only after an exception. The same 'F' fill is attempted in its own Try, so a
        ' second error is logged instead of escaping.
        Try
            If typeagg = 0 Then AT.RDW_Command(nodestring & "F91", New String("F"c, 512), 0, True)
            If typeagg = 1 Then AT.RDW_Command(nodestring & "F92", New String("F"c, 512), 0, True)
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        Return -1
    End Function
    ''' <summary>
    ''' Adds all file bytes into a 32-bit integer and compares the sum, as hex, with goodChecksum
    ''' parsed as a hex number. Bytes 0x10 and 0x20 give 0x30, which matches "00000030" because Hex
    ''' drops the leading zeros on both sides. A missing file, a goodChecksum that is not hex, or a
    ''' sum that overflows Integer ends in the Catch and returns False.
    ''' </summary>
    Public Function checkaChecksum(fileName As String, goodChecksum As String) As Boolean
        Try
            Dim bytes As Byte() = File.ReadAllBytes(fileName)
            Dim checksum As Integer = 0
            For Each chunk As Byte In bytes
                checksum += chunk
            Next
            If Not Hex(checksum) <> Hex(Convert.ToInt32(goodChecksum, 16)) Then
                Return True
            End If
            Return False
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Sends R98 first, then writes each row with F91 (typeagg 0) or F92 (typeagg 1), passing the
    ''' row index. Rows 1 through the last go first and row 0 goes last. Returns -1 on Cancel, on a
    ''' REMOVED reply or on an exception. Otherwise it returns the result of verify, or 1 when
    ''' verification is skipped.
    ''' </summary>
    Public Function Fw_LoadOnDev(ByVal Fw As String(), ByVal typeagg As Integer, Optional ByVal nodestring As String = "", Optional ByVal etsdn As Boolean = False)
        Try
            Dim firmware() As String = Fw
            Dim fwlength As Integer = firmware.Count
            AT.RDW_Command(nodestring & "R98", "", "")
            Dim savefail As Integer

            MsgBox("Aggiornamento in corso", , fwlength + 1)

            ' Rows are written from 1 upward; row 0 comes last through the wrap at the end of the
            ' loop. A single-row image starts at row 0.
            For i = Math.Min(1, fwlength - 1) To fwlength - 1
                If i > 0 Then LabelConnStatus.Text = i & " " & fwlength + 1
                Dim stringaok As String = ""
                If typeagg = 0 Then stringaok = AT.RDW_Command(nodestring & "F91", firmware(i), i, True)
                If typeagg = 1 Then stringaok = AT.RDW_Command(nodestring & "F92", firmware(i), i, True)
                ' These replies count as failed writes. The first five failures of a row are
                ' retried silently; the sixth asks the user, and Retry resets the counter.
                ' Stepping i back before Continue For makes Next land on the same row again.
                If stringaok = "KO" Or stringaok = "?" Or stringaok = "Errore-Timeout" Or stringaok = "" Or stringaok = " " Then
                    'aggioramento fallito
                    If savefail < 5 Then
                        i -= 1
                        If i > 0 Then WaitPanel.showWait("Aggiornamento in corso", i, fwlength + 1)
                        savefail += 1
                        Continue For
                    Else
                        WaitPanel.disposeWait(False)
                        Dim scelta As DialogResult = MessageBox.Show("Errore nell'aggiornamento del firmware all'allocazione: " & i * 256, "", MessageBoxButtons.RetryCancel)
                        If scelta = Windows.Forms.DialogResult.Cancel Then
                            Return -1
                        ElseIf scelta = Windows.Forms.DialogResult.Retry Then
                            i -= 1
                            If i > 0 Then WaitPanel.showWait("Aggiornamento in corso", i, fwlength + 1)
                            savefail = 0
                            Continue For
                        End If
                    End If
                ElseIf stringaok = "REMOVED" Then
                    MessageBox.Show("Il dispositivo è stato rimosso! Questo potrebbe aver causato danni irreversibil!!", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return -1
                Else
                    savefail = 0
                End If
                If i = 0 Then Exit For
                ' After the last row, setting i to -1 lets Next move to 0, and shrinking fwlength
                ' to 1 keeps row 0 inside the loop bound. The check above then ends the loop once
                ' row 0 is written. With three rows the order is 1, 2, 0.
                If i = fwlength - 1 Then i = -1 : fwlength = 1
            Next
            ' A '?' answer to this short R97 read skips verification and counts as success.
            Dim verifyok As String = AT.RDW_Command(nodestring & "R97", 1, 1)

            'verifica firmware
            If verifyok <> "?" Then
                Return verify(firmware, typeagg, nodestring, etsdn)
            Else
                Return 1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return -1
    End Function
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function Dev_TurnBootOff(ByVal NodeString)
        ' Sends P80 and returns the mode reported afterwards; LoadFirmware expects 0, meaning not
        ' in boot mode, for success.
        AT.RDW_Command(NodeString & "P80", "")
        Return Dev_CheckBootMode(NodeString) '' Così è sincronizzato al cambione di modo!!!'
    End Function
    ''' <summary>
    ''' Queries the device with R00, then pauses three seconds before returning. Returns 1 when the
    ''' reply contains "BT", 0 for any other non-empty reply, and -1 for an empty one.
    ''' </summary>
    Public Function Dev_CheckBootMode(ByVal NodeString)
        Dim resp As String
        resp = AT.RDW_Command(NodeString & "R00", "")
        System.Threading.Thread.Sleep(3000)
        If resp.Contains("BT") Then
            ''A0080BT999 O RESP.CONTAIN "BT"
            Return 1
        ElseIf resp.Length > 0 Then
            Return 0
        End If
        Return -1
    End Function
    Public Function Dev_TurnBootOn(ByVal NodeString)
        ' Sends P90 1 and returns the reported mode; LoadFirmware needs 1 here, meaning boot mode,
        ' to continue.
        AT.RDW_Command(NodeString & "P90 1", "")
        Return Dev_CheckBootMode(NodeString) '' Così è sincronizzato al cambione di modo!!!'
    End Function

    ''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub LoadFirmware(ByVal fwname As String)
        Try
            Dim bootwasalreadyon As Integer = -1
            Dim bootchanged As Integer = -1
            Dim aggiornato As Boolean = False
            ''ASPETTA SU SCANSIONE NETWORK, NON DEVE PERMETTERE ACCESSO ALL'ANTEN
            enableMe(False)

            Dim firmware() As String
            Dim TipoFw As Integer
            Dim Fw_BootMode As Integer
            Dim Fw_LoadAns As Integer
            ' Each pass runs the full sequence. Continue While after a Retry starts again from the
            ' checksum check with all state reset, and Exit While follows only a completed load.
            While 1
                ''''''INIZIALIZZAZIONE
                TipoFw = 0
                Fw_BootMode = 0
                Fw_LoadAns = 0
                bootwasalreadyon = 0
                bootchanged = 0
                ''''''''''''''''''
                ''''''CONTROLLO CHECKSUM
                Dim mainsplit() As String = Split(fwname, "\")
                Dim checksumNome As String = ""
                Try
                    If Not mainsplit(mainsplit.Length - 1).Contains("@") Then Throw New Exception("lol")
                    checksumNome = mainsplit(mainsplit.Length - 1).Substring(mainsplit(mainsplit.Length - 1).IndexOf("@") + 1, 8)
                Catch ex As Exception
                    checksumNome = ""
                End Try
                If checksumNome = "" Then
                    If Not MessageBox.Show("Impossibile controllare il checksum del file; è possibile proseguire ma è altamente sconsigliato e pericoloso: si rischia di causare danni imprevedibili ed irreparabili alle apparecchiature. Se non si è sicuri NON PROSEGUIRE ed eliminare il file. Eseguire comunque l'aggiornamento?", "", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                        aggiornato = True
                        GoTo exitload
                    End If

                Else
                    If Not checkaChecksum(fwname, checksumNome) Then
                        MessageBox.Show("Il file è corrotto, si consiglia di eliminarlo", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        aggiornato = True
                        GoTo exitload
                    End If
                End If
                ''''''''''''''''''''''
                ''''''ELAB_FW
                Dim FwInfo As String = ""
                ' The type decides the checksum patch in Elab_Fw, the boot-mode handling and the
                ' etsdn offset; any text FW_Analyzer leaves in FwInfo is shown if the image is
                ' rejected.
                TipoFw = FW_Analyzer(fwname, FwInfo)
                firmware = Elab_Fw(fwname, TipoFw)
                WaitPanel.disposeWait()
                '''''''''''''''''''''''''''''''''
                If firmware.Count = 0 Or TipoFw = -1 Then
                    WaitPanel.disposeWait()
                    MessageBox.Show("Errore! Il firmware selezionato non è valido" & IIf(FwInfo.Length > 0, vbLf & FwInfo, ""))
                    aggiornato = True
                    GoTo exitload
                End If
                'dichiaro var enviroment
                '''''''''
                Dim NodeString As String = ""

                ''''''''''''
                ''definisco fw_boot
                If TipoFw = 3 Or TipoFw = 4 Then Fw_BootMode = 1
                ''''''''''''''''''''''''''''''''''
                bootwasalreadyon = Dev_CheckBootMode(NodeString)
                ' Types 3 and 4 set Fw_BootMode to 1 and are written with F92 without switching
                ' modes, so a device already in boot mode is an error for them. Other types need
                ' boot mode, which is switched on when the device reports 0. Fw_BootMode And
                ' bootwasalreadyon is a bitwise And, non-zero only when both are 1.
                If (bootwasalreadyon = -1) Then
                    If MessageBox.Show("Errore di connessione al dispositivo", "", MessageBoxButtons.RetryCancel) = Windows.Forms.DialogResult.Retry Then
                        Continue While
                    End If
                    aggiornato = True
                    GoTo exitload
                ElseIf Fw_BootMode And bootwasalreadyon Then
                    If MessageBox.Show("Errore, dispositivo in boot mode", "", MessageBoxButtons.RetryCancel) = Windows.Forms.DialogResult.Retry Then
                        Continue While
                    End If
                    aggiornato = True
                    GoTo exitload
                ElseIf Fw_BootMode = 0 And bootwasalreadyon = 0 Then
                    MsgBox("Avvio in boot mode...")
                    bootwasalreadyon = Dev_TurnBootOn(NodeString)
                End If
                ' With Fw_BootMode 0 this holds only when the switch to boot mode did not take; a
                ' device already in boot mode goes straight to loading.
                If bootwasalreadyon = 0 And Fw_BootMode = 0 Then
                    If MessageBox.Show("Avvio in boot mode fallito", "", MessageBoxButtons.RetryCancel) = Windows.Forms.DialogResult.Retry Then
                        Continue While
                    End If
                    aggiornato = True
                    MsgBox("Avvio in boot mode fallito")
                    GoTo exitload
                End If
                MsgBox("Caricamento firmware...")
                ' Types 2 and 4 pass etsdn, which shifts verify's read addresses by 32768.
                Fw_LoadAns = Fw_LoadOnDev(firmware, Fw_BootMode, NodeString, TipoFw = 2 Or TipoFw = 4)
                WaitPanel.disposeWait()
                If Fw_LoadAns = -1 Then
                    If MessageBox.Show("Aggiornamento firmware fallito, provare di nuovo", "", MessageBoxButtons.RetryCancel) = Windows.Forms.DialogResult.Retry Then
                        Continue While
                    End If
                    aggiornato = True
                    MsgBox("Aggiornamento firmware fallito, provare di nuovo")
                    GoTo exitload
                End If
                ' bootchanged keeps its reset value 0 when Fw_BootMode is 1, so those types count
                ' as completed without a mode switch.
                If (Fw_BootMode = 0) Then
                    MsgBox("Avvio in operating mode...")
                    bootchanged = Dev_TurnBootOff(NodeString)
                End If
                If bootchanged = -1 Then
                    If MessageBox.Show("Aggiornamento firmware fallito, provare di nuovo", "", MessageBoxButtons.RetryCancel) = Windows.Forms.DialogResult.Retry Then
                        Continue While
                    End If
                    aggiornato = True
                    MsgBox("Aggiornamento firmware fallito, provare di nuovo")
                    GoTo exitload
                End If
                Exit While
            End While


            ' A 1 here means the device still reports boot mode after P80; the loop has ended but
            ' no success message is shown.
            If bootchanged = 0 Then
                MessageBox.Show("Aggiornamento completato con successo")
                MsgBox("Aggiornamento completato con successo")
            End If
' Every Cancel jumps here. The form is re-enabled below on every path, including after an
' exception.
exitload:
        Catch ex As Exception
            MsgBox("errorre")
        End Try
        enableMe(True)
    End Sub
    ''' <summary>
    ''' Clicking the file-name box opens the picker in the Firmware folder under the startup path
    ''' when that folder exists, and a chosen file is loaded at once.
    ''' </summary>
    Private Sub TBLoadFirmware_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxNomeFW.MouseClick

        OFD.InitialDirectory = IIf(Directory.Exists(Application.StartupPath & "\Firmware"), Application.StartupPath & "\Firmware", Application.StartupPath)
        OFD.FileName = ""
        OFD.SupportMultiDottedExtensions = False

        If OFD.ShowDialog <> Windows.Forms.DialogResult.OK Or OFD.FileName = "" Then Exit Sub
        TextBoxNomeFW.Text = OFD.FileName
        LoadFirmware(OFD.FileName)

    End Sub
    Private Sub ButtonCaricaFW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCaricaFW.Click
        ' The clicked button stays disabled for the whole update, since LoadFirmware runs to
        ' completion before this handler continues.
        If Not IsNothing(sender) Then sender.enabled = False
        LoadFirmware(TextBoxNomeFW.Text)
        If Not IsNothing(sender) Then sender.enabled = True

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Base disposal sits in Finally, so it runs even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
