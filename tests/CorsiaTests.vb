Imports System.Diagnostics
Imports System.Drawing
Imports System.Reflection

''' <summary>The lane tab: the zone read, drawn, set up, dragged and written back.</summary>
Public Class CorsiaTests

    ''' <summary>
    ''' Rossi is 11 past Gialli and radars are &amp;H16 (22) apart, so, as ApriCorsia indexes them,
    ''' each radar's 11 yellow lengths are followed by its 11 red ones.
    ''' </summary>
    Const Gialli As Integer = &H908, Rossi As Integer = 11 + &H908

    ' The radar (Radar A unless given, on and with its lane switch on) gets these lengths and NC
    ' bits in the unit, then "Configura Corsia" reads them.
    Private Sub ApriCorsia(ByVal f As Form1, ByVal giallo As Integer, ByVal rosso As Integer, ByVal nc As Integer, Optional ByVal radar As Integer = 0)
        Connetti(f)
        ' Clearing the queue also clears Messaggi; the boxes raised while reading and opening the
        ' lane view are answered OK.
        Rispondi("OK", "OK", "OK")
        f.TabControl2.SelectedTab = f.TabPage10
        f.CheckBoxAvanzateRadar.Checked = False
        For i = 0 To 10
            ' Every one of the radar's 11 rays gets the same yellow and the same red length.
            Unita("W07", Gialli + &H16 * radar + i, giallo)
            Unita("W07", Rossi + &H16 * radar + i, rosso)
        Next
        Unita("W07", 1009, nc)
        Unita("W08", CStr(&H8BA), "1")
        Unita("W08", CStr(&H8E6), "1")
        f.ComboBoxSelRadar.SelectedIndex = radar
        f.ButtonReadRadar.PerformClick()
        f.Button3.PerformClick()
        Assert.Same(f.TabPage8, f.TabControl2.SelectedTab)
        ' Refresh runs Panel_Paint at once instead of on a later message, so the panel shows the
        ' lengths just read.
        f.Panel.Refresh()
    End Sub

    ' The point at lunghezza (0..255 of the radius) on ray n (1 to 11), as Panel_Paint places it.
    Private Function PuntoSulRaggio(ByVal f As Form1, ByVal n As Integer, ByVal lunghezza As Double) As Point
        ' For n = 6, theta = 34 × 0.1396 ≈ 4.747, where cos ≈ 0.035 and sin ≈ −0.999; screen y
        ' grows downwards, so the point sits almost straight above the centre.
        Dim theta As Double = (28 + n) * 0.13962634015954636
        Dim r As Double = f.Panel.Height * lunghezza / 255
        ' The centre is (Height, Height), on the bottom edge, Height pixels in from the left.
        Return New Point(CInt(f.Panel.Height + Math.Cos(theta) * r), CInt(f.Panel.Height + Math.Sin(theta) * r))
    End Function

    <Fact>
    Sub LeggeLaCorsiaLaDisegnaELaRiscriveConNCNO()
        SuFinestra(Sub(f)
                       ApriCorsia(f, 200, 100, 5)
                       ' nc 5 is binary 101: relays 1 and 3 read as NC, relay 2 as NO; ticking
                       ' RL2NC then sets bit 1 as well, so 1009 reads back 7.
                       Assert.Equal({True, True, False}, {f.RL1NC.Checked, f.RL2NO.Checked, f.RL3NO.Checked})
                       Using disegno As New Bitmap(f.Panel.Width, f.Panel.Height)
                           f.Panel.DrawToBitmap(disegno, New Rectangle(Point.Empty, f.Panel.Size))
                           ' With red 100 and yellow 200 on every ray, 60 on ray 6 lies in the red
                           ' zone, 150 in the yellow band between the two, and 230 beyond both.
                           Dim p = PuntoSulRaggio(f, 6, 60)
                           Assert.Equal(Color.Red.ToArgb(), disegno.GetPixel(p.X, p.Y).ToArgb())
                           p = PuntoSulRaggio(f, 6, 150)
                           Assert.Equal(Color.Yellow.ToArgb(), disegno.GetPixel(p.X, p.Y).ToArgb())
                           p = PuntoSulRaggio(f, 6, 230)
                           Assert.NotEqual(Color.Yellow.ToArgb(), disegno.GetPixel(p.X, p.Y).ToArgb())
                       End Using
                       f.RL2NC.Checked = True
                       f.ButtonScriviCorsia.PerformClick()
                       Assert.Equal("7", Unita("R07", 1009))
                       For i = 0 To 10
                           Assert.Equal({"200", "100"}, {Unita("R07", Gialli + i), Unita("R07", Rossi + i)})
                       Next
                   End Sub)
    End Sub

    <Fact>
    Sub ImpostazioneAutomaticaDaLarghezzaEDistanze()
        SuFinestra(Sub(f)
                       ' Radar D's block ends just before the tower node, which keeps its value.
                       For Each radar In {0, 3}
                           ' 7 goes to &H960 before each pass and must survive the write; for
                           ' radar 3 the last red entry is &H913 + 3 × &H16 + 10 = &H95F, one
                           ' below it.
                           Unita("W07", &H960, 7)
                           ApriCorsia(f, 0, 0, 0, radar)
                           ' The three typed answers: width 3, whose half 1.5 appears below, then
                           ' the distances 4 and 6.
                           Rispondi("3", "4", "6")
                           f.ButtonSetupCorsia.PerformClick()
                           Assert.Equal(3, Messaggi.Count)
                           f.ButtonScriviCorsia.PerformClick()
                           For i = 0 To 10
                               ' bordo is 1.5 / cos of 46° plus 8° per step toward the middle: i =
                               ' 0 gives ≈ 2.16, so red and yellow are both 54; i = 4 gives ≈
                               ' 7.21, capped at 4 and 6, so 100 and 150.
                               Dim bordo As Double = 1.5 / Math.Cos((46 + 8 * Math.Min(i, 10 - i)) * Math.PI / 180)
                               ' The middle ray, i = 5, takes the distances themselves: 4 × 25 =
                               ' 100 and 6 × 25 = 150.
                               Dim rosso As Integer = If(i = 5, 100, CInt(Math.Min(bordo, 4) * 25))
                               Dim giallo As Integer = If(i = 5, 150, CInt(Math.Min(bordo, 6) * 25))
                               Assert.Equal({giallo.ToString, rosso.ToString}, {Unita("R07", Gialli + &H16 * radar + i), Unita("R07", Rossi + &H16 * radar + i)})
                           Next
                           Assert.Equal("7", Unita("R07", &H960))
                       Next
                   End Sub)
    End Sub

    <Fact>
    Sub UnVerticeRossoTrascinatoScorreSulSuoRaggio()
        SuFinestra(Sub(f)
                       ApriCorsia(f, 200, 100, 0)
                       f.CheckBoxEditRadar.Checked = True
                       f.RadioButtonEditRed.Checked = True
                       ' This clears Messaggi, so the Assert.Empty at the end shows the drag and
                       ' the write raised no box.
                       Rispondi()
                       ' The handle lands where the ray crosses the pointer's height, whatever its x,
                       ' column 100 of the panel included.
                       Dim centro As New PointF(f.Panel.Width / 2, f.Panel.Height)
                       Dim attesi As New List(Of Double)
                       For Each raggio In {6, 7}
                           Dim presa = PuntoSulRaggio(f, raggio, 100)
                           ' Ray 6 is released 15 pixels left of its handle and ray 7 at column
                           ' 100, both 30 pixels higher.
                           Dim rilascio As New Point(If(raggio = 6, presa.X - 15, 100), presa.Y - 30)
                           Mouse(f.Panel, "OnMouseDown", presa)
                           Mouse(f.Panel, "OnMouseMove", rilascio)
                           Mouse(f.Panel, "OnMouseUp", rilascio)
                           Dim fineRaggio = PuntoSulRaggio(f, raggio, 255)
                           ' x is where the line from the centre to the ray's end meets the
                           ' release height; the stored value should be that point's distance from
                           ' the centre plus 6, within 1.
                           Dim x As Double = CInt(centro.X) + (fineRaggio.X - CInt(centro.X)) * (centro.Y - rilascio.Y) / (centro.Y - fineRaggio.Y)
                           attesi.Add(Math.Sqrt((CInt(x) - centro.X) ^ 2 + (centro.Y - rilascio.Y) ^ 2) + 6)
                       Next
                       Assert.True(f.touched)
                       f.ButtonScriviCorsia.PerformClick()
                       ' Ray n of PuntoSulRaggio is stored at Rossi + n − 1, so rays 6 and 7 land
                       ' at Rossi + 5 and Rossi + 6.
                       Assert.InRange(CInt(Unita("R07", Rossi + 5)), attesi(0) - 1, attesi(0) + 1)
                       Assert.InRange(CInt(Unita("R07", Rossi + 6)), attesi(1) - 1, attesi(1) + 1)
                       Assert.Equal("100", Unita("R07", Rossi + 4))
                       Assert.Empty(Messaggi)
                       f.CheckBoxEditRadar.Checked = False
                   End Sub)
    End Sub

    <Fact>
    Sub LaSequenzaDiTastiConLaPasswordMostraINodi()
        SuFinestra(Sub(f)
                       ApriCorsia(f, 200, 100, 0)
                       f.GroupBox33.Visible = False
                       For Each password In {"sbagliata", "Belrabex"}
                           Rispondi(password, "OK")
                           f.Activate()
                           f.ButtonLeggiCorsia.Focus()
                           ' xdotool, a separate process, sends three ctrl+alt chords 100 ms apart
                           ' as real keyboard input.
                           Dim tasti = Process.Start("xdotool", "key --delay 100 ctrl+alt+e ctrl+alt+m ctrl+alt+p")
                           ' The first box, answered with the password, reads empty; only a wrong
                           ' password brings a second one, Access denied.
                           Dim attesi() As String = If(password = "Belrabex", {""}, {"", "Access denied"})
                           ' The keys only arrive while messages are pumped, so Attendi waits for
                           ' xdotool to exit and for the expected number of boxes.
                           Assert.True(Attendi(Function() tasti.HasExited AndAlso Messaggi.Count = attesi.Length))
                           Assert.Equal(attesi, Messaggi)
                           Assert.Equal(password = "Belrabex", f.GroupBox33.Visible)
                       Next
                   End Sub)
    End Sub

    Private Sub Mouse(ByVal c As Control, ByVal evento As String, ByVal p As Point)
        ' OnMouseDown, OnMouseMove and OnMouseUp are protected, so reflection calls them with a
        ' left button at p and the panel's handlers run without a real pointer.
        GetType(Control).GetMethod(evento, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)})
    End Sub

End Class
