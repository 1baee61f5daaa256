Imports System.IO.Ports

Public Class AvvioTests

    <Fact>
    Sub LaFinestraSiApreConTitoloRadarAEPorte()
        ' A new window, so that its Load runs now.
        SuFinestra(Sub(f)
                       ' Disconnecting before the window is dropped leaves no link open from an
                       ' earlier test; the second SuFinestra then gets a fresh Form1.
                       f.BtnDisconnetti.PerformClick()
                       Anticollisione_Client.My.MyProject.Forms.Form1 = Nothing
                   End Sub)
        SuFinestra(Sub(f)
                       Assert.Matches("^Radar Client v\d+\.\d+\.\d+\.\d+$", f.Text)
                       Assert.Equal(0, f.ComboBoxSelRadar.SelectedIndex)
                       ' Both lists are sorted first, so only which ports appear counts, not their
                       ' order.
                       Assert.Equal(SerialPort.GetPortNames().OrderBy(Function(p) p), f.ComboBoxComPort.Items.Cast(Of String)().OrderBy(Function(p) p))
                       Assert.Equal("Disconnected", f.LabelConnected.Text)
                   End Sub)
    End Sub

End Class
