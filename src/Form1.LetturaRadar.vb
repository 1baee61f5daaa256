' Loads radar settings into the form's controls and writes edited values back.
' ButtonReadRadar_Click calls the load methods on radarOfficialContainerSetts, radarSetts and
' radarBasicSetts, then copies their fields into controls. In advanced mode it fills the distance
' spinners, the full per-output bit grid, the position combos and the two flag grids; otherwise it
' fills the trackbars, combos and checkboxes for the selected radar. The scrivi* methods do the
' reverse for one radar index and each ends with a save call. The shared `touched` flag guards
' every read: when it is set, the user must confirm before unsaved edits are overwritten.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Imports System.Windows.Forms

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub ButtonReadRadar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReadRadar.Click
        ' Cancel stops the read and leaves the controls and `touched` unchanged. If nothing is
        ' pending, showChangeUnsavedAlert returns Ok and the read goes on.
        If (showChangeUnsavedAlert() = MsgBoxResult.Cancel) Then Exit Sub
        GroupboxRadarError.Visible = False
        ' The wait message is cleared on both paths below, either right after the no-selection
        ' error or once loading has finished.
        showWaitMsg("Reading...")
        ' SelectedIndex is -1 when no radar is chosen, and it also serves as the index into
        ' radars(), so nothing can be read without a selection.
        If (ComboBoxSelRadar.SelectedIndex = -1) Then
            MsgBox("Errore, selezionare un radar")
            showWaitMsg(Nothing)
        Else
            ' Clears the radar view before the chosen mode fills it, so values from an earlier
            ' read do not remain.
            resetRadarView()
            If CheckBoxAvanzateRadar.Checked = True Then


                ' All three loads must run before any field below is read, because every control
                ' is filled from these objects.
                radarOfficialContainerSetts.loadRadars()
                radarSetts.loadParametri()
                radarBasicSetts.loadNormalModeParametri()
                '-------Carichiamo la torretta e le distanze-----------------
                CheckBoxTorretta.Checked = Not radarSetts.EtsLedTower = 0

                ' Stored distances are divided by 25 and capped at 8 for the spinner. For example,
                ' 150 becomes 6, while 250 gives 10 and is clamped to 8.
                NumericUpDownRedFront.Value = IIf(radarBasicSetts.NormalModeFrontRed / 25 < 8, radarBasicSetts.NormalModeFrontRed / 25, 8)
                NumericUpDownYelFront.Value = IIf(radarBasicSetts.NormalModeFrontYel / 25 < 8, radarBasicSetts.NormalModeFrontYel / 25, 8)
                NumericUpDownRedRear.Value = IIf(radarBasicSetts.NormalModeRearRed / 25 < 8, radarBasicSetts.NormalModeRearRed / 25, 8)
                NumericUpDownYelRear.Value = IIf(radarBasicSetts.NormalModeRearYel / 25 < 8, radarBasicSetts.NormalModeRearYel / 25, 8)
                '-------Carichiamo rele e buzzer----------------------
                Dim bTemp As Byte
                ' In advanced mode, bits 0 to 3 of each output byte map to the R, RT, Y and YT
                ' checkboxes in that order. For example, a value of 5 (binary 0101) checks R and Y
                ' only.
                bTemp = radarSetts.Rele1RadarByteConf
                RadarRL1R.Checked = CBool(bTemp And 1)
                RadarRL1RT.Checked = CBool(bTemp >> 1 And 1)
                RadarRL1Y.Checked = CBool(bTemp >> 2 And 1)
                RadarRL1YT.Checked = CBool(bTemp >> 3 And 1)

                bTemp = radarSetts.Rele2RadarByteConf
                RadarRL2R.Checked = CBool(bTemp And 1)
                RadarRL2RT.Checked = CBool(bTemp >> 1 And 1)
                RadarRL2Y.Checked = CBool(bTemp >> 2 And 1)
                RadarRL2YT.Checked = CBool(bTemp >> 3 And 1)

                bTemp = radarSetts.Rele3RadarByteConf
                RadarRL3R.Checked = CBool(bTemp And 1)
                RadarRL3RT.Checked = CBool(bTemp >> 1 And 1)
                RadarRL3Y.Checked = CBool(bTemp >> 2 And 1)
                RadarRL3YT.Checked = CBool(bTemp >> 3 And 1)

                bTemp = radarSetts.EtsBuzRadarByteConf
                RadarBuzR.Checked = CBool(bTemp And 1)
                RadarBuzRT.Checked = CBool(bTemp >> 1 And 1)
                RadarBuzY.Checked = CBool(bTemp >> 2 And 1)
                RadarBuzYT.Checked = CBool(bTemp >> 3 And 1)

                bTemp = radarSetts.EtsRedLightRadarByteConf
                RadarRedR.Checked = CBool(bTemp And 1)
                RadarRedRT.Checked = CBool(bTemp >> 1 And 1)
                RadarRedY.Checked = CBool(bTemp >> 2 And 1)
                RadarRedYT.Checked = CBool(bTemp >> 3 And 1)

                bTemp = radarSetts.EtsYellowLightRadarByteConf
                RadarYellowR.Checked = CBool(bTemp And 1)
                RadarYellowRT.Checked = CBool(bTemp >> 1 And 1)
                RadarYellowY.Checked = CBool(bTemp >> 2 And 1)
                RadarYellowYT.Checked = CBool(bTemp >> 3 And 1)

                bTemp = radarSetts.EtsGreenLightRadarByteConf
                RadarGreenR.Checked = CBool(bTemp And 1)
                RadarGreenRT.Checked = CBool(bTemp >> 1 And 1)
                RadarGreenY.Checked = CBool(bTemp >> 2 And 1)
                RadarGreenYT.Checked = CBool(bTemp >> 3 And 1)

                Try
                    ' Each combo is indexed directly by the stored inverse value. A value with no
                    ' matching item throws, and the empty Catch then leaves this combo and the
                    ' ones after it as they were.
                    ComboBoxPosRadarBack.SelectedIndex = radarSetts.RadarBackInverse
                    ComboBoxPosRadarFront.SelectedIndex = radarSetts.RadarFrontInverse
                    ComboBoxPosRadar3.SelectedIndex = radarSetts.Radar3Inverse
                    ComboBoxPosRadar4.SelectedIndex = radarSetts.Radar4Inverse

                Catch ex As Exception

                End Try


                'show attiva and switch

                DataGridViewAvanzateAct.Rows.Clear()
                ' The row columns follow the flag order optionOn, IP1, IP2, IN1, IN2, the same
                ' order as indexes 0 to 4 in scriviRadarAct.
                DataGridViewAvanzateAct.Rows.Add(radarOfficialContainerSetts.radars(ComboBoxSelRadar.SelectedIndex).byteConfAttivazione.optionOn, radarOfficialContainerSetts.radars(ComboBoxSelRadar.SelectedIndex).byteConfAttivazione.IP1, radarOfficialContainerSetts.radars(ComboBoxSelRadar.SelectedIndex).byteConfAttivazione.IP2, radarOfficialContainerSetts.radars(ComboBoxSelRadar.SelectedIndex).byteConfAttivazione.IN1, radarOfficialContainerSetts.radars(ComboBoxSelRadar.SelectedIndex).byteConfAttivazione.IN2)
                DataGridViewAvanzateSwitch.Rows.Clear()


                ' This grid is filled the same way as the one above, but from byteConfSwitch
                ' instead of byteConfAttivazione.
                DataGridViewAvanzateSwitch.Rows.Add(radarOfficialContainerSetts.radars(ComboBoxSelRadar.SelectedIndex).byteConfSwitch.optionOn, radarOfficialContainerSetts.radars(ComboBoxSelRadar.SelectedIndex).byteConfSwitch.IP1, radarOfficialContainerSetts.radars(ComboBoxSelRadar.SelectedIndex).byteConfSwitch.IP2, radarOfficialContainerSetts.radars(ComboBoxSelRadar.SelectedIndex).byteConfSwitch.IN1, radarOfficialContainerSetts.radars(ComboBoxSelRadar.SelectedIndex).byteConfSwitch.IN2)



            Else
                'RADAR MODE NORMALE
                Try
                    ' Normal mode only reloads the container here, and it reads radarSetts further
                    ' down after the distances and combos are set.
                    radarOfficialContainerSetts.loadRadars()
                    Select Case ComboBoxSelRadar.SelectedIndex
                        Case 0
                            ' The trackbar scale is the stored distance divided by 25 and then
                            ' multiplied by 10. For example, 50 becomes 20. A result above Maximum
                            ' resets the bar to 0.
                            If radarOfficialContainerSetts.distanze.NormalModeRearYel / 25 * 10 <= TrackBarWarning.Maximum Then
                                TrackBarWarning.Value = radarOfficialContainerSetts.distanze.NormalModeRearYel / 25 * 10

                            Else
                                TrackBarWarning.Value = 0
                                ' Setting Value to 0 when it is already 0 raises no ValueChanged
                                ' event, so the handler is called directly to keep dependent
                                ' display in step.
                                TrackBarWarning_ValueChanged(Nothing, Nothing)
                            End If
                            If radarOfficialContainerSetts.distanze.NormalModeRearRed / 25 * 10 <= TrackBarAlarm.Maximum Then
                                TrackBarAlarm.Value = radarOfficialContainerSetts.distanze.NormalModeRearRed / 25 * 10

                            Else
                                TrackBarAlarm.Value = 0
                                TrackBarAlarm_ValueChanged(Nothing, Nothing)
                            End If


                        ' Radar 1 reads the front distances with the same scaling, while radars 2
                        ' and 3 leave the trackbars untouched.
                        Case 1
                            If radarOfficialContainerSetts.distanze.NormalModeFrontYel / 25 * 10 <= TrackBarWarning.Maximum Then
                                TrackBarWarning.Value = radarOfficialContainerSetts.distanze.NormalModeFrontYel / 25 * 10

                            Else
                                TrackBarWarning.Value = 0
                            End If
                            If radarOfficialContainerSetts.distanze.NormalModeFrontRed / 25 * 10 <= TrackBarAlarm.Maximum Then
                                TrackBarAlarm.Value = radarOfficialContainerSetts.distanze.NormalModeFrontRed / 25 * 10

                            Else
                                TrackBarAlarm.Value = 0
                            End If
                        Case 2
                        Case 3

                    End Select

                    ' The False argument selects the activation flags. If moreThanOneActive
                    ' reports true, the error group box is shown and brought to the front.
                    Dim check = moreThanOneActive(ComboBoxSelRadar.SelectedIndex, False)
                    If check Then
                        GroupboxRadarError.Visible = True
                        GroupboxRadarError.BringToFront()
                    End If
                    Dim indexIn = findIndexOfActivationSensor(ComboBoxSelRadar.SelectedIndex, False)
                    ' The index of the active activation input goes through
                    ' mapIndexByteConfigRadar before it is used as the combo position.
                    ComboBoxAttivaRadar.SelectedIndex = mapIndexByteConfigRadar(indexIn)


                    ' The True argument repeats the same check for the switch flags, and it shares
                    ' the same error box.
                    Dim checkSw = moreThanOneActive(ComboBoxSelRadar.SelectedIndex, True)
                    If checkSw Then
                        GroupboxRadarError.Visible = True
                        GroupboxRadarError.BringToFront()
                    End If
                    Dim indexInSw = findIndexOfActivationSensor(ComboBoxSelRadar.SelectedIndex, True)
                    ComboBoxSwitchCorsia.SelectedIndex = mapIndexByteConfigRadar(indexInSw)

                    '-------Carichiamo l'avviso acustico-----------------
                    radarSetts.loadParametri()
                    Select Case ComboBoxSelRadar.SelectedIndex
                        Case 0
                            ' Both radio buttons are set explicitly from the stored value, and any
                            ' nonzero value selects inverse.
                            RadioButtonRadarNormal.Checked = Not CBool(radarSetts.RadarBackInverse)
                            RadioButtonRadarInverse.Checked = CBool(radarSetts.RadarBackInverse)

                            ' In normal mode, radar 0 owns bits 0 and 1 of each output byte, with
                            ' bit 0 as the yellow or warning flag and bit 1 as the red one. Radar
                            ' 1 owns bits 2 and 3.
                            Dim B As Byte
                            B = radarSetts.Rele1RadarByteConf
                            CkbRadarRL1.Checked = CBool(B >> 0 And 1)
                            CkbRadarRedRL1.Checked = CBool(B >> 1 And 1)

                            B = radarSetts.Rele2RadarByteConf
                            CkbRadarRL2.Checked = CBool(B >> 0 And 1)
                            CkbRadarRedRL2.Checked = CBool(B >> 1 And 1)

                            B = radarSetts.Rele3RadarByteConf
                            CkbRadarRL3.Checked = CBool(B >> 0 And 1)
                            CkbRadarRedRL3.Checked = CBool(B >> 1 And 1)

                            B = radarSetts.EtsBuzRadarByteConf
                            CkbRadarBuzzer.Checked = CBool(B >> 0 And 1)
                            CkbRadarRedBuzzer.Checked = CBool(B >> 1 And 1)


                            B = radarSetts.EtsYellowLightRadarByteConf
                            CkbRadarSemaforo.Checked = CBool(B >> 0 And 1)

                            B = radarSetts.EtsRedLightRadarByteConf
                            ' The traffic-light flags come from two separate bytes: yellow from
                            ' EtsYellowLightRadarByteConf and red from EtsRedLightRadarByteConf at
                            ' the next bit. This matches how scriviRadarRele writes them.
                            CkbRadarRedSemaforo.Checked = CBool(B >> 1 And 1)

                        Case 1
                            RadioButtonRadarNormal.Checked = Not CBool(radarSetts.RadarFrontInverse)
                            RadioButtonRadarInverse.Checked = CBool(radarSetts.RadarFrontInverse)

                            ' This is the same layout as radar 0, shifted by two bits.
                            Dim B As Byte
                            B = radarSetts.Rele1RadarByteConf
                            CkbRadarRL1.Checked = CBool(B >> 2 And 1)
                            CkbRadarRedRL1.Checked = CBool(B >> 3 And 1)

                            B = radarSetts.Rele2RadarByteConf
                            CkbRadarRL2.Checked = CBool(B >> 2 And 1)
                            CkbRadarRedRL2.Checked = CBool(B >> 3 And 1)

                            B = radarSetts.Rele3RadarByteConf
                            CkbRadarRL3.Checked = CBool(B >> 2 And 1)
                            CkbRadarRedRL3.Checked = CBool(B >> 3 And 1)

                            B = radarSetts.EtsBuzRadarByteConf
                            CkbRadarBuzzer.Checked = CBool(B >> 2 And 1)
                            CkbRadarRedBuzzer.Checked = CBool(B >> 3 And 1)

                            B = radarSetts.EtsYellowLightRadarByteConf
                            CkbRadarSemaforo.Checked = CBool(B >> 2 And 1)

                            B = radarSetts.EtsRedLightRadarByteConf
                            CkbRadarRedSemaforo.Checked = CBool(B >> 3 And 1)

                        Case 2
                        Case 3

                    End Select
                    ' The tower checkbox is checked for any nonzero EtsLedTower value.
                    CheckBoxTorretta.Checked = Not radarSetts.EtsLedTower = 0
                Catch ex As Exception
                    ' Any failure in normal-mode loading is logged, and the wait message is still
                    ' cleared afterwards.
                    AggiornaLog(ex)
                End Try

            End If
            showWaitMsg(Nothing)
            ' Once the controls hold the loaded values, the unsaved flag is cleared, so the next
            ' read or tab action does not prompt.
            touched = False
        End If

    End Sub
    ''' <summary>
    ''' Sets exactly one of the five switch flags in one-hot form. For example, switchIndex 2 sets
    ''' only IP2 to True. An index outside 0 to 4 leaves all five False.
    ''' </summary>
    Public Sub scriviRadarSwitch(ByVal radarIndex, ByVal switchIndex)
        radarOfficialContainerSetts.radars(radarIndex).byteConfSwitch.optionOn = switchIndex = 0
        radarOfficialContainerSetts.radars(radarIndex).byteConfSwitch.IP1 = switchIndex = 1
        radarOfficialContainerSetts.radars(radarIndex).byteConfSwitch.IP2 = switchIndex = 2
        radarOfficialContainerSetts.radars(radarIndex).byteConfSwitch.IN1 = switchIndex = 3
        radarOfficialContainerSetts.radars(radarIndex).byteConfSwitch.IN2 = switchIndex = 4
    End Sub


    ''' <summary>
    ''' Activation works the same way as the switch, on byteConfAttivazione. Index 0 means optionOn,
    ''' and 1 to 4 mean IP1, IP2, IN1 and IN2.
    ''' </summary>
    Public Sub scriviRadarAct(ByVal radarIndex, ByVal actIndex)

        radarOfficialContainerSetts.radars(radarIndex).byteConfAttivazione.optionOn = actIndex = 0
        radarOfficialContainerSetts.radars(radarIndex).byteConfAttivazione.IP1 = actIndex = 1
        radarOfficialContainerSetts.radars(radarIndex).byteConfAttivazione.IP2 = actIndex = 2
        radarOfficialContainerSetts.radars(radarIndex).byteConfAttivazione.IN1 = actIndex = 3
        radarOfficialContainerSetts.radars(radarIndex).byteConfAttivazione.IN2 = actIndex = 4
    End Sub


    ''' <summary>
    ''' Stored distances come from the trackbar positions and reverse the read scaling. For example,
    ''' a position of 20 gives 20 / 10 * 25 = 50. Radars 2 and 3 change nothing but still trigger a
    ''' save.
    ''' </summary>
    Public Sub scriviRadarDistanze(ByVal radarIndex, ByVal yellowDist, ByVal redDist)
        Select Case radarIndex
            Case 0

                radarOfficialContainerSetts.distanze.NormalModeRearYel = TrackBarWarning.Value / 10 * 25
                radarOfficialContainerSetts.distanze.NormalModeRearRed = TrackBarAlarm.Value / 10 * 25
            Case 1

                radarOfficialContainerSetts.distanze.NormalModeFrontYel = TrackBarWarning.Value / 10 * 25
                radarOfficialContainerSetts.distanze.NormalModeFrontRed = TrackBarAlarm.Value / 10 * 25
            Case 2
            Case 3
        End Select
        radarOfficialContainerSetts.distanze.saveNormalModeParametri()
    End Sub
    ''' <summary>
    ''' Radars 2 and 3 change nothing here, but saveParametri runs for every index.
    ''' </summary>
    Public Sub scriviModoSpecchio(ByVal radarIndex, ByVal bInverted)
        Select Case radarIndex
            Case 0
                ' In VB, CInt(True) is -1, so Abs turns a true flag into 1 and a false flag into
                ' 0, which is the form the read side checks for nonzero.
                radarSetts.RadarBackInverse = Math.Abs(CInt(bInverted))

            Case 1
                radarSetts.RadarFrontInverse = Math.Abs(CInt(bInverted))

            Case 2
            Case 3
        End Select
        radarSetts.saveParametri()
    End Sub

    ''' <summary>
    ''' Starts from the current bytes and only sets or clears the selected radar's two bits. This
    ''' keeps the other radar's bits unchanged. For example, with radar 1 and RL1 checked, 0x01
    ''' becomes 0x05.
    ''' </summary>
    Public Sub scriviRadarRele(ByVal radarIndex, ByVal azzera)
        Dim byteETS1 As Byte = radarSetts.Rele1RadarByteConf
        Dim byteETS2 As Byte = radarSetts.Rele2RadarByteConf
        Dim byteETS3 As Byte = radarSetts.Rele3RadarByteConf
        Dim byteETSbuz As Byte = radarSetts.EtsBuzRadarByteConf
        Dim byteETSyellow As Byte = radarSetts.EtsYellowLightRadarByteConf
        Dim byteETSred As Byte = radarSetts.EtsRedLightRadarByteConf

        Select Case radarIndex
            Case 0
                If CkbRadarRL1.Checked Then byteETS1 = byteETS1 Or (1 << 0) Else byteETS1 = byteETS1 And Not (1 << 0)
                If CkbRadarRedRL1.Checked Then byteETS1 = byteETS1 Or (1 << 1) Else byteETS1 = byteETS1 And Not (1 << 1)
                If CkbRadarRL2.Checked Then byteETS2 = byteETS2 Or (1 << 0) Else byteETS2 = byteETS2 And Not (1 << 0)
                If CkbRadarRedRL2.Checked Then byteETS2 = byteETS2 Or (1 << 1) Else byteETS2 = byteETS2 And Not (1 << 1)
                If CkbRadarRL3.Checked Then byteETS3 = byteETS3 Or (1 << 0) Else byteETS3 = byteETS3 And Not (1 << 0)
                If CkbRadarRedRL3.Checked Then byteETS3 = byteETS3 Or (1 << 1) Else byteETS3 = byteETS3 And Not (1 << 1)
                If CkbRadarBuzzer.Checked Then byteETSbuz = byteETSbuz Or (1 << 0) Else byteETSbuz = byteETSbuz And Not (1 << 0)
                If CkbRadarRedBuzzer.Checked Then byteETSbuz = byteETSbuz Or (1 << 1) Else byteETSbuz = byteETSbuz And Not (1 << 1)
                If CkbRadarSemaforo.Checked Then byteETSyellow = byteETSyellow Or (1 << 0) Else byteETSyellow = byteETSyellow And Not (1 << 0)
                ' The red traffic light uses bit 1 of its own byte, while yellow uses bit 0 of the
                ' yellow byte.
                If CkbRadarRedSemaforo.Checked Then byteETSred = byteETSred Or (1 << 1) Else byteETSred = byteETSred And Not (1 << 1)
            Case 1
                If CkbRadarRL1.Checked Then byteETS1 = byteETS1 Or (1 << 2) Else byteETS1 = byteETS1 And Not (1 << 2)
                If CkbRadarRedRL1.Checked Then byteETS1 = byteETS1 Or (1 << 3) Else byteETS1 = byteETS1 And Not (1 << 3)
                If CkbRadarRL2.Checked Then byteETS2 = byteETS2 Or (1 << 2) Else byteETS2 = byteETS2 And Not (1 << 2)
                If CkbRadarRedRL2.Checked Then byteETS2 = byteETS2 Or (1 << 3) Else byteETS2 = byteETS2 And Not (1 << 3)
                If CkbRadarRL3.Checked Then byteETS3 = byteETS3 Or (1 << 2) Else byteETS3 = byteETS3 And Not (1 << 2)
                If CkbRadarRedRL3.Checked Then byteETS3 = byteETS3 Or (1 << 3) Else byteETS3 = byteETS3 And Not (1 << 3)
                If CkbRadarBuzzer.Checked Then byteETSbuz = byteETSbuz Or (1 << 2) Else byteETSbuz = byteETSbuz And Not (1 << 2)
                If CkbRadarRedBuzzer.Checked Then byteETSbuz = byteETSbuz Or (1 << 3) Else byteETSbuz = byteETSbuz And Not (1 << 3)
                If CkbRadarSemaforo.Checked Then byteETSyellow = byteETSyellow Or (1 << 2) Else byteETSyellow = byteETSyellow And Not (1 << 2)
                If CkbRadarRedSemaforo.Checked Then byteETSred = byteETSred Or (1 << 3) Else byteETSred = byteETSred And Not (1 << 3)
        End Select
        ' All six bytes are written back, including unchanged ones, and then saved together.
        radarSetts.Rele1RadarByteConf = byteETS1
        radarSetts.Rele2RadarByteConf = byteETS2
        radarSetts.Rele3RadarByteConf = byteETS3
        radarSetts.EtsBuzRadarByteConf = byteETSbuz
        radarSetts.EtsRedLightRadarByteConf = byteETSred
        radarSetts.EtsYellowLightRadarByteConf = byteETSyellow
        radarSetts.saveParametri()
    End Sub
    ''' <summary>
    ''' Returns Ok without asking when `touched` is false, so callers can treat Ok as permission to
    ''' go on.
    ''' </summary>
    Private Function showChangeUnsavedAlert()
        Dim res As MsgBoxResult = MsgBoxResult.Ok
        If touched Then
            res = MsgBox("Attenzione, ci sono modifiche non ancora scritte , procedendo le perderai. Procedere?", MsgBoxStyle.OkCancel)
        End If
        Return res
    End Function

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If showChangeUnsavedAlert() = MsgBoxResult.Ok Then
            ' The user has agreed to lose the edits, so neither read below prompts again.
            touched = False
            ' The radar read runs first, then the lane page is added and selected before the lane
            ' read fills it.
            ButtonReadRadar_Click(Nothing, Nothing)
            TabControl2.TabPages.Add(TabPage8)
            TabControl2.SelectedTab = TabPage8
            TabPage8.Enabled = True
            ButtonLeggiCorsia_Click(Nothing, Nothing)
        End If
    End Sub

    Public Sub readRLInvert()
        ' The reply is parsed as an integer, and its low three bits set the normally-closed boxes
        ' for relays 1 to 3. For example, a reply of 5 (binary 101) marks RL1 and RL3 as NC. The
        ' NO boxes are always the inverse. A non-numeric reply makes CLng throw.
        Dim strBufferRL As String = AT.RDW_Command("R07", 1009, "", False, False, "", 3000, -1)
        RL1NC.Checked = CLng(strBufferRL) >> 0 And 1
        RL2NC.Checked = CLng(strBufferRL) >> 1 And 1
        RL3NC.Checked = CLng(strBufferRL) >> 2 And 1
        RL1NO.Checked = Not RL1NC.Checked
        RL2NO.Checked = Not RL2NC.Checked
        RL3NO.Checked = Not RL3NC.Checked
    End Sub

    Private Sub ButtonLeggiCorsia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLeggiCorsia.Click
        If (showChangeUnsavedAlert() = MsgBoxResult.Cancel) Then Exit Sub
        Try
            ' The label shows the selected combo item, or nothing when no radar is selected.
            LabelNumeroRadar.Text = ComboBoxSelRadar.SelectedItem
            radarBasicSetts.loadParametri()

            ' Relay inversion is read after the basic parameters load. A failure here, such as an
            ' unparsable reply, is caught and logged below.
            readRLInvert()
            ' The node numbers are copied only while GroupBox33 is visible.
            If (GroupBox33.Visible) Then
                NumericUpDownNodoBack.Value = radarBasicSetts.NodoBack
                NumericUpDownNodoFront.Value = radarBasicSetts.NodoFront
                NumericUpDownNodoTorretta.Value = radarBasicSetts.NodoTorretta
            End If
            ' Sets rileggi and then asks Panel to repaint.
            rileggi = True
            Panel.Invalidate()
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
        ' The unsaved flag is cleared even if the read failed and was only logged.
        touched = False
    End Sub

End Class
