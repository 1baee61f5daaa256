' Scans a binary file byte by byte for a fixed set of ASCII marker strings and reports the first
' one found. FW_Analyzer loads the whole file into memory, then tests every marker at each offset,
' so the earliest offset holding any marker decides the result. On a match it builds a readable
' label from the marker and the bytes after it and stores it in the ByRef newname argument. The
' return value is 1 to 5 for five specific markers, and -1 for all other markers and for no match,
' so callers must check newname to tell those last two cases apart.
Imports System.Management
Imports System.IO
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Security.Cryptography

Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' No return type is declared, so the result is an Object holding the Integer 1, 2, 3, 4, 5 or
    ''' -1. If opening or reading the file throws, the exception propagates and newname keeps the
    ''' caller's value, because it is cleared only after the read.
    ''' </summary>
    Public Function FW_Analyzer(filename As String, ByRef newname As String)
        Dim filestreamer As New FileStream(filename, FileMode.Open, FileAccess.Read)
        Dim binaryreader As New BinaryReader(filestreamer)
        Dim bytes() As Byte
        Dim index As Long = 0

        ' The whole file is read in one call, so memory use equals the file size; closing the
        ' stream right after means the file is not held open during the scan.
        bytes = binaryreader.ReadBytes(filestreamer.Length)
        filestreamer.Close()

        newname = ""
        ' The wait message is shown before the scan, which runs on the UI thread.
        WaitPanel.showWait("Attendere prego...", -1, -1, -1, -1, False)
        ' Every offset is a possible start, so a marker is found at any position, not only at
        ' aligned ones. An empty file skips the loop and returns -1 with newname "".
        For currentbyte = 0 To bytes.Length - 1

            If currentbyte < bytes.Length + 10 Then
                ' Pumping the message queue every 1000 offsets keeps the window repainting during
                ' the scan; a 1,000,000-byte file pumps 1000 times, at offsets 0, 1000, ...,
                ' 999000.
                If currentbyte Mod 1000 = 0 Then
                    Windows.Forms.Application.DoEvents()
                End If
                ' A test reads up to 11 bytes past the offset. VB's And evaluates every operand,
                ' so near the end of the file an out-of-range index throws even when the first
                ' byte already differs, and the empty Catch then skips the remaining tests at that
                ' offset. In a 100-byte file, offset 95 throws in the first test because it reads
                ' index 100. If a label needs bytes past the end, the concatenation throws before
                ' assignment, newname stays "" and the scan continues.
                Try
                    ' Chr of one byte gives a one-character string, so each Contains here is an
                    ' exact character match; this marker is X19A1 followed by "|".
                    If Chr(bytes(currentbyte)).ToString.Contains("X") And Chr(bytes(currentbyte + 1)).ToString.Contains("1") And Chr(bytes(currentbyte + 2)).ToString.Contains("9") And Chr(bytes(currentbyte + 3)).ToString.Contains("A") And Chr(bytes(currentbyte + 4)).ToString.Contains("1") And Chr(bytes(currentbyte + 5)).ToString.Contains("|") Then
                        ' The label is the five marker characters, a space, then the five bytes
                        ' after the "|", which is dropped: "X19A1|ABCDE" gives "X19A1 ABCDE".
                        newname = Chr(bytes(currentbyte)) & Chr(bytes(currentbyte + 1)) & Chr(bytes(currentbyte + 2)) & Chr(bytes(currentbyte + 3)) & Chr(bytes(currentbyte + 4)) & " " & Chr(bytes(currentbyte + 6)) & Chr(bytes(currentbyte + 7)) & Chr(bytes(currentbyte + 8)) & Chr(bytes(currentbyte + 9)) & Chr(bytes(currentbyte + 10))
                        ' Exit For falls through to Return -1, so this marker is reported only
                        ' through newname.
                        Exit For
                    End If

                    ' No separator is checked for this seven-character marker. Whatever byte sits
                    ' at offset+7 is dropped and the next four are appended: "BTX19A1|WXYZ" gives
                    ' "BTX19A1 WXYZ". Because it matches two offsets before the embedded X19A1
                    ' test could, the longer form wins.
                    If Chr(bytes(currentbyte)).ToString.Contains("B") And Chr(bytes(currentbyte + 1)).ToString.Contains("T") And Chr(bytes(currentbyte + 2)).ToString.Contains("X") And Chr(bytes(currentbyte + 3)).ToString.Contains("1") And Chr(bytes(currentbyte + 4)).ToString.Contains("9") And Chr(bytes(currentbyte + 5)).ToString.Contains("A") And Chr(bytes(currentbyte + 6)).ToString.Contains("1") Then
                        newname = Chr(bytes(currentbyte)) & Chr(bytes(currentbyte + 1)) & Chr(bytes(currentbyte + 2)) & Chr(bytes(currentbyte + 3)) & Chr(bytes(currentbyte + 4)) & Chr(bytes(currentbyte + 5)) & Chr(bytes(currentbyte + 6)) & " " & Chr(bytes(currentbyte + 8)) & Chr(bytes(currentbyte + 9)) & Chr(bytes(currentbyte + 10)) & Chr(bytes(currentbyte + 11))
                        Exit For
                    End If

                    ' Same layout as the X19A1 case: five characters, a space, and the five bytes
                    ' after the "|".
                    If Chr(bytes(currentbyte)).ToString.Contains("M") And Chr(bytes(currentbyte + 1)).ToString.Contains("D") And Chr(bytes(currentbyte + 2)).ToString.Contains("T") And Chr(bytes(currentbyte + 3)).ToString.Contains("A") And Chr(bytes(currentbyte + 4)).ToString.Contains("1") And Chr(bytes(currentbyte + 5)).ToString.Contains("|") Then
                        newname = Chr(bytes(currentbyte)) & Chr(bytes(currentbyte + 1)) & Chr(bytes(currentbyte + 2)) & Chr(bytes(currentbyte + 3)) & Chr(bytes(currentbyte + 4)) & " " & Chr(bytes(currentbyte + 6)) & Chr(bytes(currentbyte + 7)) & Chr(bytes(currentbyte + 8)) & Chr(bytes(currentbyte + 9)) & Chr(bytes(currentbyte + 10))
                        Exit For
                    End If
                    ' Same layout as the other seven-character markers: seven characters, a space,
                    ' and the four bytes after the skipped byte.
                    If Chr(bytes(currentbyte)).ToString.Contains("B") And Chr(bytes(currentbyte + 1)).ToString.Contains("T") And Chr(bytes(currentbyte + 2)).ToString.Contains("M") And Chr(bytes(currentbyte + 3)).ToString.Contains("D") And Chr(bytes(currentbyte + 4)).ToString.Contains("T") And Chr(bytes(currentbyte + 5)).ToString.Contains("A") And Chr(bytes(currentbyte + 6)).ToString.Contains("1") Then
                        newname = Chr(bytes(currentbyte)) & Chr(bytes(currentbyte + 1)) & Chr(bytes(currentbyte + 2)) & Chr(bytes(currentbyte + 3)) & Chr(bytes(currentbyte + 4)) & Chr(bytes(currentbyte + 5)) & Chr(bytes(currentbyte + 6)) & " " & Chr(bytes(currentbyte + 8)) & Chr(bytes(currentbyte + 9)) & Chr(bytes(currentbyte + 10)) & Chr(bytes(currentbyte + 11))
                        Exit For
                    End If


                    ' This marker uses the five-plus-separator layout but returns its own code, 1,
                    ' instead of leaving the loop.
                    If Chr(bytes(currentbyte)).ToString.Contains("E") And Chr(bytes(currentbyte + 1)).ToString.Contains("T") And Chr(bytes(currentbyte + 2)).ToString.Contains("S") And Chr(bytes(currentbyte + 3)).ToString.Contains("A") And Chr(bytes(currentbyte + 4)).ToString.Contains("1") And Chr(bytes(currentbyte + 5)).ToString.Contains("|") Then
                        newname = Chr(bytes(currentbyte)) & Chr(bytes(currentbyte + 1)) & Chr(bytes(currentbyte + 2)) & Chr(bytes(currentbyte + 3)) & Chr(bytes(currentbyte + 4)) & " " & Chr(bytes(currentbyte + 6)) & Chr(bytes(currentbyte + 7)) & Chr(bytes(currentbyte + 8)) & Chr(bytes(currentbyte + 9)) & Chr(bytes(currentbyte + 10))
                        Return 1
                    End If
                    ' The seven-character layout with the skipped byte at offset+7; returns 3.
                    If Chr(bytes(currentbyte)).ToString.Contains("B") And Chr(bytes(currentbyte + 1)).ToString.Contains("T") And Chr(bytes(currentbyte + 2)).ToString.Contains("E") And Chr(bytes(currentbyte + 3)).ToString.Contains("T") And Chr(bytes(currentbyte + 4)).ToString.Contains("S") And Chr(bytes(currentbyte + 5)).ToString.Contains("A") And Chr(bytes(currentbyte + 6)).ToString.Contains("1") Then
                        newname = Chr(bytes(currentbyte)) & Chr(bytes(currentbyte + 1)) & Chr(bytes(currentbyte + 2)) & Chr(bytes(currentbyte + 3)) & Chr(bytes(currentbyte + 4)) & Chr(bytes(currentbyte + 5)) & Chr(bytes(currentbyte + 6)) & " " & Chr(bytes(currentbyte + 8)) & Chr(bytes(currentbyte + 9)) & Chr(bytes(currentbyte + 10)) & Chr(bytes(currentbyte + 11))
                        Return 3
                    End If

                    ' Only four bytes follow the separator in this label: "ETSDN|1234" gives
                    ' "ETSDN 1234". Returns 2.
                    If Chr(bytes(currentbyte)).ToString.Contains("E") And Chr(bytes(currentbyte + 1)).ToString.Contains("T") And Chr(bytes(currentbyte + 2)).ToString.Contains("S") And Chr(bytes(currentbyte + 3)).ToString.Contains("D") And Chr(bytes(currentbyte + 4)).ToString.Contains("N") And Chr(bytes(currentbyte + 5)).ToString.Contains("|") Then
                        newname = Chr(bytes(currentbyte)) & Chr(bytes(currentbyte + 1)) & Chr(bytes(currentbyte + 2)) & Chr(bytes(currentbyte + 3)) & Chr(bytes(currentbyte + 4)) & " " & Chr(bytes(currentbyte + 6)) & Chr(bytes(currentbyte + 7)) & Chr(bytes(currentbyte + 8)) & Chr(bytes(currentbyte + 9))
                        Return 2
                    End If
                    ' The seven-character layout; returns 4.
                    If Chr(bytes(currentbyte)).ToString.Contains("B") And Chr(bytes(currentbyte + 1)).ToString.Contains("T") And Chr(bytes(currentbyte + 2)).ToString.Contains("E") And Chr(bytes(currentbyte + 3)).ToString.Contains("T") And Chr(bytes(currentbyte + 4)).ToString.Contains("S") And Chr(bytes(currentbyte + 5)).ToString.Contains("D") And Chr(bytes(currentbyte + 6)).ToString.Contains("N") Then
                        newname = Chr(bytes(currentbyte)) & Chr(bytes(currentbyte + 1)) & Chr(bytes(currentbyte + 2)) & Chr(bytes(currentbyte + 3)) & Chr(bytes(currentbyte + 4)) & Chr(bytes(currentbyte + 5)) & Chr(bytes(currentbyte + 6)) & " " & Chr(bytes(currentbyte + 8)) & Chr(bytes(currentbyte + 9)) & Chr(bytes(currentbyte + 10)) & Chr(bytes(currentbyte + 11))
                        Return 4
                    End If

                    ' The five-plus-separator layout; returns 5.
                    If Chr(bytes(currentbyte)).ToString.Contains("E") And Chr(bytes(currentbyte + 1)).ToString.Contains("T") And Chr(bytes(currentbyte + 2)).ToString.Contains("S") And Chr(bytes(currentbyte + 3)).ToString.Contains("B") And Chr(bytes(currentbyte + 4)).ToString.Contains("1") And Chr(bytes(currentbyte + 5)).ToString.Contains("|") Then
                        newname = Chr(bytes(currentbyte)) & Chr(bytes(currentbyte + 1)) & Chr(bytes(currentbyte + 2)) & Chr(bytes(currentbyte + 3)) & Chr(bytes(currentbyte + 4)) & " " & Chr(bytes(currentbyte + 6)) & Chr(bytes(currentbyte + 7)) & Chr(bytes(currentbyte + 8)) & Chr(bytes(currentbyte + 9)) & Chr(bytes(currentbyte + 10))
                        Return 5
                    End If
                    ' Unlike its five-character counterpart, this marker leaves the loop, so the
                    ' function returns -1.
                    If Chr(bytes(currentbyte)).ToString.Contains("B") And Chr(bytes(currentbyte + 1)).ToString.Contains("T") And Chr(bytes(currentbyte + 2)).ToString.Contains("E") And Chr(bytes(currentbyte + 3)).ToString.Contains("T") And Chr(bytes(currentbyte + 4)).ToString.Contains("S") And Chr(bytes(currentbyte + 5)).ToString.Contains("B") And Chr(bytes(currentbyte + 6)).ToString.Contains("1") Then
                        newname = Chr(bytes(currentbyte)) & Chr(bytes(currentbyte + 1)) & Chr(bytes(currentbyte + 2)) & Chr(bytes(currentbyte + 3)) & Chr(bytes(currentbyte + 4)) & Chr(bytes(currentbyte + 5)) & Chr(bytes(currentbyte + 6)) & " " & Chr(bytes(currentbyte + 8)) & Chr(bytes(currentbyte + 9)) & Chr(bytes(currentbyte + 10)) & Chr(bytes(currentbyte + 11))
                        Exit For
                    End If

                    ' This marker has no separator or trailing bytes, so it matches anywhere these
                    ' four letters appear and the label is the marker itself.
                    If Chr(bytes(currentbyte)).ToString.Contains("S") And Chr(bytes(currentbyte + 1)).ToString.Contains("I") And Chr(bytes(currentbyte + 2)).ToString.Contains("R") And Chr(bytes(currentbyte + 3)).ToString.Contains("F") Then
                        newname = Chr(bytes(currentbyte)) & Chr(bytes(currentbyte + 1)) & Chr(bytes(currentbyte + 2)) & Chr(bytes(currentbyte + 3))
                        Exit For
                    End If

                    ' The label is exactly these nine characters. It differs from the next marker
                    ' at offset+6, so at most one of the two matches at a given offset.
                    If Chr(bytes(currentbyte)).ToString.Contains("G") And Chr(bytes(currentbyte + 1)).ToString.Contains("E") And Chr(bytes(currentbyte + 2)).ToString.Contains("8") And Chr(bytes(currentbyte + 3)).ToString.Contains("6") And Chr(bytes(currentbyte + 4)).ToString.Contains("4") And Chr(bytes(currentbyte + 5)).ToString.Contains("-") And Chr(bytes(currentbyte + 6)).ToString.Contains("G") And Chr(bytes(currentbyte + 7)).ToString.Contains("P") And Chr(bytes(currentbyte + 8)).ToString.Contains("S") Then
                        newname = Chr(bytes(currentbyte)) & Chr(bytes(currentbyte + 1)) & Chr(bytes(currentbyte + 2)) & Chr(bytes(currentbyte + 3)) & Chr(bytes(currentbyte + 4)) & Chr(bytes(currentbyte + 5)) & Chr(bytes(currentbyte + 6)) & Chr(bytes(currentbyte + 7)) & Chr(bytes(currentbyte + 8))
                        Exit For
                    End If

                    ' The label is exactly these eight characters.
                    If Chr(bytes(currentbyte)).ToString.Contains("G") And Chr(bytes(currentbyte + 1)).ToString.Contains("E") And Chr(bytes(currentbyte + 2)).ToString.Contains("8") And Chr(bytes(currentbyte + 3)).ToString.Contains("6") And Chr(bytes(currentbyte + 4)).ToString.Contains("4") And Chr(bytes(currentbyte + 5)).ToString.Contains("-") And Chr(bytes(currentbyte + 6)).ToString.Contains("V") And Chr(bytes(currentbyte + 7)).ToString.Contains("2") Then
                        newname = Chr(bytes(currentbyte)) & Chr(bytes(currentbyte + 1)) & Chr(bytes(currentbyte + 2)) & Chr(bytes(currentbyte + 3)) & Chr(bytes(currentbyte + 4)) & Chr(bytes(currentbyte + 5)) & Chr(bytes(currentbyte + 6)) & Chr(bytes(currentbyte + 7))
                        Exit For
                    End If

                    ' Same layout as the other five-plus-separator markers, but the function
                    ' returns -1.
                    If Chr(bytes(currentbyte)).ToString.Contains("M") And Chr(bytes(currentbyte + 1)).ToString.Contains("D") And Chr(bytes(currentbyte + 2)).ToString.Contains("C") And Chr(bytes(currentbyte + 3)).ToString.Contains("A") And Chr(bytes(currentbyte + 4)).ToString.Contains("1") And Chr(bytes(currentbyte + 5)).ToString.Contains("|") Then
                        newname = Chr(bytes(currentbyte)) & Chr(bytes(currentbyte + 1)) & Chr(bytes(currentbyte + 2)) & Chr(bytes(currentbyte + 3)) & Chr(bytes(currentbyte + 4)) & " " & Chr(bytes(currentbyte + 6)) & Chr(bytes(currentbyte + 7)) & Chr(bytes(currentbyte + 8)) & Chr(bytes(currentbyte + 9)) & Chr(bytes(currentbyte + 10))
                        Exit For
                    End If
                    ' The seven-character layout; the function returns -1.
                    If Chr(bytes(currentbyte)).ToString.Contains("B") And Chr(bytes(currentbyte + 1)).ToString.Contains("T") And Chr(bytes(currentbyte + 2)).ToString.Contains("M") And Chr(bytes(currentbyte + 3)).ToString.Contains("D") And Chr(bytes(currentbyte + 4)).ToString.Contains("C") And Chr(bytes(currentbyte + 5)).ToString.Contains("A") And Chr(bytes(currentbyte + 6)).ToString.Contains("1") Then
                        newname = Chr(bytes(currentbyte)) & Chr(bytes(currentbyte + 1)) & Chr(bytes(currentbyte + 2)) & Chr(bytes(currentbyte + 3)) & Chr(bytes(currentbyte + 4)) & Chr(bytes(currentbyte + 5)) & Chr(bytes(currentbyte + 6)) & " " & Chr(bytes(currentbyte + 8)) & Chr(bytes(currentbyte + 9)) & Chr(bytes(currentbyte + 10)) & Chr(bytes(currentbyte + 11))
                        Exit For
                    End If

                    ' The label is the four marker characters, a space, then the bytes at offsets
                    ' +5, +7 and +8, skipping +4 and +6: "MDCL_1.23" gives "MDCL 123".
                    If Chr(bytes(currentbyte)).ToString.Contains("M") And Chr(bytes(currentbyte + 1)).ToString.Contains("D") And Chr(bytes(currentbyte + 2)).ToString.Contains("C") And Chr(bytes(currentbyte + 3)).ToString.Contains("L") Then
                        newname = Chr(bytes(currentbyte)) & Chr(bytes(currentbyte + 1)) & Chr(bytes(currentbyte + 2)) & Chr(bytes(currentbyte + 3)) & " " & Chr(bytes(currentbyte + 5)) & Chr(bytes(currentbyte + 7)) & Chr(bytes(currentbyte + 8))
                        Exit For
                    End If
                    ' Same selection shifted by two: a space, then offsets +7, +9 and +10, so
                    ' "BTMDCL_1.23" gives "BTMDCL 123".
                    If Chr(bytes(currentbyte)).ToString.Contains("B") And Chr(bytes(currentbyte + 1)).ToString.Contains("T") And Chr(bytes(currentbyte + 2)).ToString.Contains("M") And Chr(bytes(currentbyte + 3)).ToString.Contains("D") And Chr(bytes(currentbyte + 4)).ToString.Contains("C") And Chr(bytes(currentbyte + 5)).ToString.Contains("L") Then
                        newname = Chr(bytes(currentbyte)) & Chr(bytes(currentbyte + 1)) & Chr(bytes(currentbyte + 2)) & Chr(bytes(currentbyte + 3)) & Chr(bytes(currentbyte + 4)) & Chr(bytes(currentbyte + 5)) & " " & Chr(bytes(currentbyte + 7)) & Chr(bytes(currentbyte + 9)) & Chr(bytes(currentbyte + 10))
                        Exit For
                    End If
                Catch

                End Try
            End If
        Next
        ' Reached both when nothing matched and after every Exit For, so -1 alone does not mean no
        ' marker was found.
        Return -1
    End Function

End Class
