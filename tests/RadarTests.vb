''' <summary>Reading and writing a radar's settings, in the normal and the advanced view.</summary>
Public Class RadarTests

    <Fact>
    Sub VistaNormaleScriveERileggeRadarAERadarB()
        SuFinestra(Sub(f)
                       Connetti(f)
                       ' Clears Messaggi; the Assert.Empty further down then shows no box came up
                       ' during the writes or reads.
                       Rispondi("OK", "OK", "OK", "OK")
                       f.CheckBoxAvanzateRadar.Checked = False
                       For radar = 0 To 1
                           f.ComboBoxSelRadar.SelectedIndex = radar
                           ' Each radar gets different indices and alarm values, so reading back B
                           ' cannot pass on A's values.
                           f.ComboBoxAttivaRadar.SelectedIndex = 1 + radar
                           f.ComboBoxSwitchCorsia.SelectedIndex = 3 + radar
                           f.TrackBarWarning.Value = 60
                           ' Alarm 40 or 50 stays at or below warning 60, so the bars' coupling
                           ' leaves both as set.
                           f.TrackBarAlarm.Value = 40 + radar * 10
                           ' Each flag differs between A and B except RedSemaforo and the tower,
                           ' which are on for both.
                           f.CkbRadarRL1.Checked = radar = 0
                           f.CkbRadarRedRL2.Checked = radar = 1
                           f.CkbRadarSemaforo.Checked = radar = 0
                           f.CkbRadarRedSemaforo.Checked = True
                           f.RadioButtonRadarInverse.Checked = radar = 0
                           f.RadioButtonRadarNormal.Checked = radar = 1
                           f.CheckBoxTorretta.Checked = True
                           ' Writing clears touched, so selecting the next radar reads it without
                           ' the unsaved-change warning.
                           f.ButtonWriteRadar.PerformClick()
                           Assert.False(f.touched)
                       Next
                       For radar = 0 To 1
                           ' Changing the selection reads that radar back from the unit, so these
                           ' checks see stored values.
                           f.ComboBoxSelRadar.SelectedIndex = radar
                           Assert.Equal(1 + radar, f.ComboBoxAttivaRadar.SelectedIndex)
                           Assert.Equal(3 + radar, f.ComboBoxSwitchCorsia.SelectedIndex)
                           Assert.Equal(60, f.TrackBarWarning.Value)
                           Assert.Equal(40 + radar * 10, f.TrackBarAlarm.Value)
                           Assert.Equal(radar = 0, f.CkbRadarRL1.Checked)
                           Assert.Equal(radar = 1, f.CkbRadarRedRL2.Checked)
                           ' RL2 was never ticked for either radar and must stay clear.
                           Assert.False(f.CkbRadarRL2.Checked)
                           Assert.Equal(radar = 0, f.CkbRadarSemaforo.Checked)
                           Assert.True(f.CkbRadarRedSemaforo.Checked)
                           ' Inverse is ticked only for A; for B the Normal button was set
                           ' instead.
                           Assert.Equal(radar = 0, f.RadioButtonRadarInverse.Checked)
                           Assert.True(f.CheckBoxTorretta.Checked)
                           ' A single activation choice per radar leaves the error panel hidden.
                           Assert.False(f.GroupboxRadarError.Visible)
                       Next
                       Assert.Empty(Messaggi)
                       ' The advanced view shows the same mirror setting: Radar A "A specchio".
                       f.CheckBoxAvanzateRadar.Checked = True
                       Assert.Equal({1, 0}, {f.ComboBoxPosRadarBack.SelectedIndex, f.ComboBoxPosRadarFront.SelectedIndex})
                       f.CheckBoxAvanzateRadar.Checked = False
                   End Sub)
    End Sub

    <Fact>
    Sub LeBarreTengonoWarningNonSottoAllarme()
        SuFinestra(Sub(f)
                       f.TrackBarWarning.Value = 30
                       f.TrackBarAlarm.Value = 50
                       ' Alarm 50 above warning 30 pushes warning up to 50.
                       Assert.Equal(50, f.TrackBarWarning.Value)
                       f.TrackBarWarning.Value = 20
                       ' Warning 20 below alarm 50 pulls alarm down to 20.
                       Assert.Equal(20, f.TrackBarAlarm.Value)
                       Assert.True(f.LabelRadarAvvisoDistanze.Visible)
                   End Sub)
    End Sub

    <Fact>
    Sub DueAttivazioniMostranoIlRiquadroDiErrore()
        SuFinestra(Sub(f)
                       Connetti(f)
                       Rispondi("OK")
                       f.CheckBoxAvanzateRadar.Checked = False
                       ' B is selected and read first; the value then stored at &H8BA is picked up
                       ' when switching to A reads it.
                       f.ComboBoxSelRadar.SelectedIndex = 1
                       Unita("W08", CStr(&H8BA), "3")
                       f.ComboBoxSelRadar.SelectedIndex = 0
                       ' With 3 stored the error panel appears; after 2 and a fresh read it hides
                       ' again.
                       Assert.True(f.GroupboxRadarError.Visible)
                       Unita("W08", CStr(&H8BA), "2")
                       f.ButtonReadRadar.PerformClick()
                       Assert.False(f.GroupboxRadarError.Visible)
                   End Sub)
    End Sub

    <Fact>
    Sub VistaAvanzataScriveERilegge()
        SuFinestra(Sub(f)
                       Connetti(f)
                       Rispondi("OK", "OK", "OK")
                       f.ComboBoxSelRadar.SelectedIndex = 0
                       f.CheckBoxAvanzateRadar.Checked = True
                       ' Row 0 of each grid: activation ticked in column 2 only, switch in column
                       ' 4 only.
                       Dim attivazione() As Boolean = {False, False, True, False, False}
                       Dim switch() As Boolean = {False, False, False, False, True}
                       For c = 0 To 4
                           f.DataGridViewAvanzateAct.Rows(0).Cells(c).Value = attivazione(c)
                           f.DataGridViewAvanzateSwitch.Rows(0).Cells(c).Value = switch(c)
                       Next
                       ' Seven boxes of the relay table ticked and all the others cleared, so the
                       ' read must restore the exact pattern.
                       Dim relè() As CheckBox = {f.RadarRL1R, f.RadarRL2YT, f.RadarRL3RT, f.RadarBuzY, f.RadarRedYT, f.RadarYellowR, f.RadarGreenRT}
                       For Each box As CheckBox In f.TableLayoutPanel17.Controls.OfType(Of CheckBox)()
                           box.Checked = relè.Contains(box)
                       Next
                       ' Back 1 with front 0 is the pair the normal view shows as mirrored for
                       ' Radar A.
                       f.ComboBoxPosRadarBack.SelectedIndex = 1
                       f.ComboBoxPosRadarFront.SelectedIndex = 0
                       f.ComboBoxPosRadar3.SelectedIndex = 1
                       f.ComboBoxPosRadar4.SelectedIndex = 1
                       f.NumericUpDownRedFront.Value = 3
                       f.NumericUpDownYelFront.Value = 5
                       f.NumericUpDownRedRear.Value = 2
                       f.NumericUpDownYelRear.Value = 7
                       ' Tower off, the opposite of the normal-view test, so a value left from it
                       ' can't pass.
                       f.CheckBoxTorretta.Checked = False
                       f.ButtonWriteRadar.PerformClick()

                       ' Changed after the write and before the read, so the read must bring back
                       ' 1 and 7 from the unit.
                       f.ComboBoxPosRadarBack.SelectedIndex = 0
                       f.NumericUpDownYelRear.Value = 1
                       f.ButtonReadRadar.PerformClick()
                       For c = 0 To 4
                           Assert.Equal(attivazione(c), f.DataGridViewAvanzateAct.Rows(0).Cells(c).Value)
                           Assert.Equal(switch(c), f.DataGridViewAvanzateSwitch.Rows(0).Cells(c).Value)
                       Next
                       For Each box As CheckBox In f.TableLayoutPanel17.Controls.OfType(Of CheckBox)()
                           ' box.Name in the failure message names the box that differs.
                           Assert.True(relè.Contains(box) = box.Checked, box.Name)
                       Next
                       ' Positions and distances return as written, not as changed just before the
                       ' read.
                       Assert.Equal({1, 0, 1, 1}, {f.ComboBoxPosRadarBack.SelectedIndex, f.ComboBoxPosRadarFront.SelectedIndex, f.ComboBoxPosRadar3.SelectedIndex, f.ComboBoxPosRadar4.SelectedIndex})
                       Assert.Equal({3D, 5D, 2D, 7D}, {f.NumericUpDownRedFront.Value, f.NumericUpDownYelFront.Value, f.NumericUpDownRedRear.Value, f.NumericUpDownYelRear.Value})
                       Assert.False(f.CheckBoxTorretta.Checked)
                       ' A stored position the box can't show (255, as in an erased unit) leaves it
                       ' empty, as in a window just started; the write fails, and the window still
                       ' comes back from "Writing...".
                       Unita("W07", &H8B6, 255)
                       ' Cleared as well, so an index left from before can't stand in for the
                       ' empty box.
                       f.ComboBoxPosRadarBack.SelectedIndex = -1
                       f.ButtonReadRadar.PerformClick()
                       f.ButtonWriteRadar.PerformClick()
                       Assert.True(f.Enabled)
                       Assert.Equal("Connected", f.LabelConnected.Text)
                       ' Back to 0 so later tests read a position the box can show.
                       Unita("W07", &H8B6, 0)
                       f.CheckBoxAvanzateRadar.Checked = False
                   End Sub)
    End Sub

End Class
