Imports System.Diagnostics

''' <summary>Connection, inputs and relays, and the link's error paths (Comandi_AT).</summary>
Public Class ComandiTests

    <Fact>
    Sub ConnetteAllUnitaEPoiDisconnette()
        SuFinestra(Sub(f)
                       f.BtnDisconnetti.PerformClick()
                       ' An empty answer list also clears Messaggi, so the Assert.Empty below
                       ' shows that connecting raised no box at all.
                       Rispondi()
                       f.ComboBoxComPort.SelectedItem = PortaUnita
                       f.BtnConnetti.PerformClick()
                       Assert.Equal("Connected", f.LabelConnected.Text)
                       Assert.Equal("ETSA1 0100", f.LabelInfo.Text)
                       Assert.True(f.PanelConf.Enabled)
                       Assert.True(f.Timer1.Enabled)
                       Assert.Empty(Messaggi)
                       f.BtnDisconnetti.PerformClick()
                       Assert.Equal("Disconnected", f.LabelConnected.Text)
                       Assert.False(f.PanelConf.Enabled)
                       Assert.False(f.Timer1.Enabled)
                       ' Once disconnected, a command sent through the program's link comes back
                       ' as KO instead of the unit's name.
                       Assert.Equal("KO", Unita("R00", ""))
                   End Sub)
    End Sub

    <Fact>
    Sub SenzaPortaOConPortaMutaDiceErrore()
        SuFinestra(Sub(f)
                       f.BtnDisconnetti.PerformClick()
                       ' Nothing stands for no port chosen; for it and for PortaMuta alike, the
                       ' connect attempt must raise exactly one box and leave the panel locked.
                       For Each porta In {Nothing, PortaMuta}
                           Rispondi("OK")
                           f.ComboBoxComPort.SelectedItem = porta
                           ' SelectedIndex -1 makes sure the combo shows no port at all for the
                           ' Nothing case.
                           If porta Is Nothing Then f.ComboBoxComPort.SelectedIndex = -1
                           f.BtnConnetti.PerformClick()
                           Assert.Equal({"errore"}, Messaggi)
                           Assert.Equal("Disconnected", f.LabelConnected.Text)
                           Assert.False(f.PanelConf.Enabled)
                       Next
                   End Sub)
    End Sub

    <Fact>
    Sub LaSchedaIOMostraIngressiERele()
        SuFinestra(Sub(f)
                       Connetti(f)
                       f.TabControl2.SelectedTab = f.TabPage4
                       ' The readings reach the labels only while messages are pumped after the
                       ' tab change, so Attendi waits up to five seconds for IP1.
                       Assert.True(Attendi(Function() f.IP1.Text = "ON"))
                       Assert.Equal({"ON", "OFF", "ON", "OFF", "OFF", "ON", "ON"}, {f.IP1.Text, f.IP2.Text, f.IP3.Text, f.IP4.Text, f.RL1.Text, f.RL2.Text, f.RL3.Text})
                       f.TabControl2.SelectedIndex = 0
                   End Sub)
    End Sub

    <Fact>
    Sub UnaRispostaCheNonArrivaDaErroreTimeout()
        SuFinestra(Sub(f)
                       Connetti(f)
                       Dim unitaPid As String = Environment.GetEnvironmentVariable("UNITA_PID")
                       ' kill -STOP freezes the unit's process, named by UNITA_PID, so this R00
                       ' gets no answer; 500 stands in the slot where Unita passes 3000.
                       Process.Start("kill", "-STOP " & unitaPid).WaitForExit()
                       Try
                           Assert.Equal("Errore-Timeout", Form1.AT.RDW_Command("R00", "", "", False, False, "", 500, -1))
                       Finally
                           ' Finally resumes the process even when the assertion fails, so later
                           ' tests can still reach the unit.
                           Process.Start("kill", "-CONT " & unitaPid).WaitForExit()
                       End Try
                       ' The pause gives the resumed unit time before the link is used again; the
                       ' next R00 must then bring back the name, not a failed answer.
                       Threading.Thread.Sleep(500)
                       Assert.Equal("ETSA1 0100", Unita("R00", ""))
                   End Sub)
    End Sub

End Class
