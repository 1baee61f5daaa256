Imports System.Reflection

''' <summary>"Disattiva tutti", the unsaved-change warning, the AT icon.</summary>
Public Class PannelloTests

    <Fact>
    Sub DisattivaTuttiSvuotaLaTabellaRelèEAvvisaPrimaDiLeggere()
        SuFinestra(Sub(f)
                       Connetti(f)
                       ' Clears Messaggi; the boxes raised by the write and by Button4 are
                       ' answered OK.
                       Rispondi("OK", "OK", "OK", "OK")
                       f.ComboBoxSelRadar.SelectedIndex = 0
                       f.CheckBoxAvanzateRadar.Checked = True
                       f.RadarRL1R.Checked = True
                       f.RadarGreenYT.Checked = True
                       f.ButtonWriteRadar.PerformClick()
                       ' Button4 clears every relay box in the table and sets touched.
                       f.Button4.PerformClick()
                       Dim tabella = f.TableLayoutPanel17.Controls.OfType(Of CheckBox)()
                       Assert.DoesNotContain(tabella, Function(b) b.Checked)
                       Assert.True(f.touched)
                       ' Cancel on the unsaved-change warning stops the read, so the table stays
                       ' cleared.
                       Rispondi("Cancel")
                       f.ButtonReadRadar.PerformClick()
                       Assert.Equal({"Attenzione, ci sono modifiche non ancora scritte , procedendo le perderai. Procedere?"}, Messaggi)
                       Assert.DoesNotContain(tabella, Function(b) b.Checked)
                       ' Writing resets touched; one new tick sets it again, and OK on the warning
                       ' lets the read replace the table with what was written, still all clear.
                       f.ButtonWriteRadar.PerformClick()
                       f.RadarRL1R.Checked = True
                       Rispondi("OK")
                       f.ButtonReadRadar.PerformClick()
                       Assert.DoesNotContain(tabella, Function(b) b.Checked)
                       f.CheckBoxAvanzateRadar.Checked = False
                   End Sub)
    End Sub

    <Fact>
    Sub LaTorrettaSegnaLaModifica()
        SuFinestra(Sub(f)
                       f.touched = False
                       ' Flipping either way must count as a change, so the test works whatever
                       ' state earlier tests left.
                       f.CheckBoxTorretta.Checked = Not f.CheckBoxTorretta.Checked
                       Assert.True(f.touched)
                   End Sub)
    End Sub

    <Fact>
    Sub LIconaATInviaIlComandoScrittoEMostraLaRisposta()
        SuFinestra(Sub(f)
                       Connetti(f)
                       ' An empty command gives one box, the prompt; R00 and X99 each give the
                       ' prompt and a reply box.
                       For Each comando In {"R00", "X99", ""}
                           Rispondi(comando, "OK")
                           ' OnClick is protected, so reflection raises the icon's click as a user
                           ' would.
                           GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.PictureBoxAt, {EventArgs.Empty})
                           Assert.Equal(If(comando = "", 1, 2), Messaggi.Count)
                       Next
                   End Sub)
    End Sub

End Class
