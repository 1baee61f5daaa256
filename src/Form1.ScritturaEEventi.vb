' Handles writing the radar lane and radar panel settings and the form events that feed them. The
' lane write caps the red and yellow vertex lengths into radarBasicSetts and then saves. The radar
' write either packs the advanced tables and checkbox grids into radarSetts,
' radarOfficialContainerSetts and radarBasicSetts, or hands the current control values to the
' scriviRadar* helpers. The Panel mouse handlers share m_DraggingHandle and m_DraggingHandleColor,
' where -1 means no drag. MouseDown picks a vertex, MouseMove drags it and MouseUp snaps it and
' clears the drag state. Input handlers set touched = True and the write buttons reset it, while a
' Ctrl+Alt key sequence or PictureBoxUnlock prompts before showing the hidden node box.
Imports System.IO.Ports
Imports System.Threading.Thread

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lane write: every step sits in one Try, so if any step throws, the later steps are skipped,
    ''' including the save, Panel.Invalidate and the reset of touched.
    ''' </summary>
    Private Sub ButtonScriviCorsia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonScriviCorsia.Click
        Try
            ' Each vertex length is capped at 255 so it fits one byte: 120 stays 120 and 300
            ' becomes 255. The arrays must hold at least 11 entries. A shorter one throws here,
            ' the Catch logs it, nothing is saved and the edits stay marked unsaved.
            radarBasicSetts.Red1 = IIf(redVerticesLength(0) < 255, redVerticesLength(0), 255)
            radarBasicSetts.Red2 = IIf(redVerticesLength(1) < 255, redVerticesLength(1), 255)
            radarBasicSetts.Red3 = IIf(redVerticesLength(2) < 255, redVerticesLength(2), 255)
            radarBasicSetts.Red4 = IIf(redVerticesLength(3) < 255, redVerticesLength(3), 255)
            radarBasicSetts.Red5 = IIf(redVerticesLength(4) < 255, redVerticesLength(4), 255)
            radarBasicSetts.Red6 = IIf(redVerticesLength(5) < 255, redVerticesLength(5), 255)
            radarBasicSetts.Red7 = IIf(redVerticesLength(6) < 255, redVerticesLength(6), 255)
            radarBasicSetts.Red8 = IIf(redVerticesLength(7) < 255, redVerticesLength(7), 255)
            radarBasicSetts.Red9 = IIf(redVerticesLength(8) < 255, redVerticesLength(8), 255)
            radarBasicSetts.Red10 = IIf(redVerticesLength(9) < 255, redVerticesLength(9), 255)
            radarBasicSetts.Red11 = IIf(redVerticesLength(10) < 255, redVerticesLength(10), 255)

            radarBasicSetts.Yellow1 = IIf(yellowVerticesLength(0) < 255, yellowVerticesLength(0), 255)
            radarBasicSetts.Yellow2 = IIf(yellowVerticesLength(1) < 255, yellowVerticesLength(1), 255)
            radarBasicSetts.Yellow3 = IIf(yellowVerticesLength(2) < 255, yellowVerticesLength(2), 255)
            radarBasicSetts.Yellow4 = IIf(yellowVerticesLength(3) < 255, yellowVerticesLength(3), 255)
            radarBasicSetts.Yellow5 = IIf(yellowVerticesLength(4) < 255, yellowVerticesLength(4), 255)
            radarBasicSetts.Yellow6 = IIf(yellowVerticesLength(5) < 255, yellowVerticesLength(5), 255)
            radarBasicSetts.Yellow7 = IIf(yellowVerticesLength(6) < 255, yellowVerticesLength(6), 255)
            radarBasicSetts.Yellow8 = IIf(yellowVerticesLength(7) < 255, yellowVerticesLength(7), 255)
            radarBasicSetts.Yellow9 = IIf(yellowVerticesLength(8) < 255, yellowVerticesLength(8), 255)
            radarBasicSetts.Yellow10 = IIf(yellowVerticesLength(9) < 255, yellowVerticesLength(9), 255)
            radarBasicSetts.Yellow11 = IIf(yellowVerticesLength(10) < 255, yellowVerticesLength(10), 255)


            ' GroupBox33 only becomes visible through showNodiBox after the prompt in
            ' chiediPassword. Until then the node numbers are not copied, and radarBasicSetts
            ' keeps whatever node values it already held when it saves.
            If GroupBox33.Visible Then
                radarBasicSetts.NodoBack = NumericUpDownNodoBack.Value
                radarBasicSetts.NodoFront = NumericUpDownNodoFront.Value
                radarBasicSetts.NodoTorretta = NumericUpDownNodoTorretta.Value
            End If
            ' The relay inversion bits are sent before saving, so a failure there also leaves the
            ' lane vertices unsaved.
            writeRLInvert()
            ' rileggi is raised before saveParametri and again after it, so it ends True whatever
            ' the save does to it.
            rileggi = True
            radarBasicSetts.saveParametri()
            rileggi = True

            Panel.Invalidate()
            ' Only reached when the whole write succeeded, so a failed save leaves the edits
            ' marked as unsaved.
            touched = False
        Catch ex As Exception
            AggiornaLog(ex)
        End Try
    End Sub

    Public Sub writeRLInvert()
        ' Packs the three NC checkboxes into bits 0 to 2: RL1 is bit 0, RL2 is bit 1 and RL3 is
        ' bit 2. In VB << binds tighter than Or, so RL1 and RL3 checked gives 1 Or 4 = 5 and all
        ' three give 7.
        Dim coils As Object = (0 Or IIf(RL1NC.Checked, 1, 0) << 0 Or IIf(RL2NC.Checked, 1, 0) << 1 Or IIf(RL3NC.Checked, 1, 0) << 2)
        ' The packed value travels with the fixed arguments "W07" and 1009, and the timeout
        ' argument is 3000.
        AT.RDW_Command("W07", 1009, coils, False, False, "", 3000, -1)
    End Sub

#Region "Tab8 - Parametri Radar ETS"

    Private Sub TabPage8_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage8.Leave
        TabControl2.TabPages.Remove(TabPage8)
    End Sub

#End Region

#Region "Pannello Radar: Tabella Pannello Avanzate"


    Private Sub ButtonWriteRadar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWriteRadar.Click

        ' SelectedIndex -1 means no radar is chosen. The sub exits before the wait message
        ' appears, so there is nothing to clear.
        If ComboBoxSelRadar.SelectedIndex = -1 Then
            MsgBox("Errore selezionare almeno un radar")
            Exit Sub
        Else
            ' The wait message shown here is cleared after the If on both paths, because each path
            ' catches its own exceptions.
            showWaitMsg("Writing...")
        End If

        If CheckBoxAvanzateRadar.Checked = True Then

            Try
                ' EtsLedTower is written as 0 or 1 from CheckBoxTorretta on both paths.
                radarSetts.EtsLedTower = 0
                If CheckBoxTorretta.Checked = True Then radarSetts.EtsLedTower = 1

                'Tabella Avanzate                

                'Attivazione
                radarOfficialContainerSetts.radars(ComboBoxSelRadar.SelectedIndex).byteConfAttivazione.optionOn = DataGridViewAvanzateAct.Rows(0).Cells(0).Value
                ' Row 0 of the activation grid maps cell 0 to optionOn and cells 1 to 4 to IP1,
                ' IP2, IN1 and IN2. SelectedIndex indexes radars directly, so the combo order must
                ' match the radars order.
                radarOfficialContainerSetts.radars(ComboBoxSelRadar.SelectedIndex).byteConfAttivazione.IP1 = DataGridViewAvanzateAct.Rows(0).Cells(1).Value
                radarOfficialContainerSetts.radars(ComboBoxSelRadar.SelectedIndex).byteConfAttivazione.IP2 = DataGridViewAvanzateAct.Rows(0).Cells(2).Value
                radarOfficialContainerSetts.radars(ComboBoxSelRadar.SelectedIndex).byteConfAttivazione.IN1 = DataGridViewAvanzateAct.Rows(0).Cells(3).Value
                radarOfficialContainerSetts.radars(ComboBoxSelRadar.SelectedIndex).byteConfAttivazione.IN2 = DataGridViewAvanzateAct.Rows(0).Cells(4).Value
                'Switch
                radarOfficialContainerSetts.radars(ComboBoxSelRadar.SelectedIndex).byteConfSwitch.optionOn = DataGridViewAvanzateSwitch.Rows(0).Cells(0).Value
                ' Same cell layout as the activation grid, written to the byteConfSwitch entry of
                ' the same radar.
                radarOfficialContainerSetts.radars(ComboBoxSelRadar.SelectedIndex).byteConfSwitch.IP1 = DataGridViewAvanzateSwitch.Rows(0).Cells(1).Value
                radarOfficialContainerSetts.radars(ComboBoxSelRadar.SelectedIndex).byteConfSwitch.IP2 = DataGridViewAvanzateSwitch.Rows(0).Cells(2).Value
                radarOfficialContainerSetts.radars(ComboBoxSelRadar.SelectedIndex).byteConfSwitch.IN1 = DataGridViewAvanzateSwitch.Rows(0).Cells(3).Value
                radarOfficialContainerSetts.radars(ComboBoxSelRadar.SelectedIndex).byteConfSwitch.IN2 = DataGridViewAvanzateSwitch.Rows(0).Cells(4).Value

                Dim byteHelper As Byte = 0
                ' Each output packs four checkboxes into the low nibble: R is bit 0, RT bit 1, Y
                ' bit 2 and YT bit 3. CInt(True) is -1 in VB, so Math.Abs turns it into 1. For
                ' example, R and Y checked gives 1 Or 4 = 5.
                byteHelper = Math.Abs(CInt(RadarRL1R.Checked)) Or Math.Abs(CInt(RadarRL1RT.Checked)) << 1 Or Math.Abs(CInt(RadarRL1Y.Checked)) << 2 Or Math.Abs(CInt(RadarRL1YT.Checked)) << 3
                radarSetts.Rele1RadarByteConf = byteHelper

                byteHelper = Math.Abs(CInt(RadarRL2R.Checked)) Or Math.Abs(CInt(RadarRL2RT.Checked)) << 1 Or Math.Abs(CInt(RadarRL2Y.Checked)) << 2 Or Math.Abs(CInt(RadarRL2YT.Checked)) << 3
                radarSetts.Rele2RadarByteConf = byteHelper

                byteHelper = Math.Abs(CInt(RadarRL3R.Checked)) Or Math.Abs(CInt(RadarRL3RT.Checked)) << 1 Or Math.Abs(CInt(RadarRL3Y.Checked)) << 2 Or Math.Abs(CInt(RadarRL3YT.Checked)) << 3
                radarSetts.Rele3RadarByteConf = byteHelper

                byteHelper = Math.Abs(CInt(RadarBuzR.Checked)) Or Math.Abs(CInt(RadarBuzRT.Checked)) << 1 Or Math.Abs(CInt(RadarBuzY.Checked)) << 2 Or Math.Abs(CInt(RadarBuzYT.Checked)) << 3
                radarSetts.EtsBuzRadarByteConf = byteHelper

                byteHelper = Math.Abs(CInt(RadarRedR.Checked)) Or Math.Abs(CInt(RadarRedRT.Checked)) << 1 Or Math.Abs(CInt(RadarRedY.Checked)) << 2 Or Math.Abs(CInt(RadarRedYT.Checked)) << 3
                radarSetts.EtsRedLightRadarByteConf = byteHelper

                byteHelper = Math.Abs(CInt(RadarYellowR.Checked)) Or Math.Abs(CInt(RadarYellowRT.Checked)) << 1 Or Math.Abs(CInt(RadarYellowY.Checked)) << 2 Or Math.Abs(CInt(RadarYellowYT.Checked)) << 3
                radarSetts.EtsYellowLightRadarByteConf = byteHelper

                byteHelper = Math.Abs(CInt(RadarGreenR.Checked)) Or Math.Abs(CInt(RadarGreenRT.Checked)) << 1 Or Math.Abs(CInt(RadarGreenY.Checked)) << 2 Or Math.Abs(CInt(RadarGreenYT.Checked)) << 3
                radarSetts.EtsGreenLightRadarByteConf = byteHelper


                ' The raw SelectedIndex is stored, which is -1 when a position combo has no
                ' selection.
                radarSetts.RadarBackInverse = ComboBoxPosRadarBack.SelectedIndex
                radarSetts.RadarFrontInverse = ComboBoxPosRadarFront.SelectedIndex
                radarSetts.Radar3Inverse = ComboBoxPosRadar3.SelectedIndex
                radarSetts.Radar4Inverse = ComboBoxPosRadar4.SelectedIndex

                ' The spinner value is multiplied by 25 and capped at 200. For example, 3 gives
                ' 75, while 9 gives 225 and is stored as 200.
                radarBasicSetts.NormalModeFrontRed = IIf(NumericUpDownRedFront.Value * 25 < 200, NumericUpDownRedFront.Value * 25, 200)
                radarBasicSetts.NormalModeFrontYel = IIf(NumericUpDownYelFront.Value * 25 < 200, NumericUpDownYelFront.Value * 25, 200)

                radarBasicSetts.NormalModeRearRed = IIf(NumericUpDownRedRear.Value * 25 < 200, NumericUpDownRedRear.Value * 25, 200)
                radarBasicSetts.NormalModeRearYel = IIf(NumericUpDownYelRear.Value * 25 < 200, NumericUpDownYelRear.Value * 25, 200)


                ' The three saves run in this order. If one throws, the ones after it are skipped
                ' and the exception is only logged.
                radarBasicSetts.saveNormalModeParametri()
                radarOfficialContainerSetts.saveRadars()
                radarSetts.saveParametri()
            Catch ex As Exception
                AggiornaLog(ex)
            End Try
        Else

            Try


                radarSetts.EtsLedTower = 0
                If CheckBoxTorretta.Checked = True Then radarSetts.EtsLedTower = 1

                ' Simple path: the current control values are captured and passed to the
                ' scriviRadar* helpers for the selected radar.
                Dim oldSelected As Integer = ComboBoxSelRadar.SelectedIndex
                Dim oldActSelected As Integer = ComboBoxAttivaRadar.SelectedIndex
                'Scelta attivazione
                scriviRadarAct(ComboBoxSelRadar.SelectedIndex, oldActSelected)

                'Scelta switch
                Dim oldSwitchSelected As Integer = ComboBoxSwitchCorsia.SelectedIndex
                scriviRadarSwitch(ComboBoxSelRadar.SelectedIndex, oldSwitchSelected)

                'Scelta distanze
                Dim oldWarningVal As Integer = TrackBarWarning.Value
                Dim oldAlarmVal As Integer = TrackBarAlarm.Value
                scriviRadarDistanze(ComboBoxSelRadar.SelectedIndex, oldWarningVal, oldAlarmVal)
                ' saveRadars runs after activation, switch and distances are written, but before
                ' the relay and mirror-mode writes.
                radarOfficialContainerSetts.saveRadars()

                scriviRadarRele(ComboBoxSelRadar.SelectedIndex, False)

                Dim oldRadarInverse As Boolean = RadioButtonRadarInverse.Checked

                ' scriviModoSpecchio gets the radar index captured at the start together with the
                ' Inverse radio state.
                scriviModoSpecchio(oldSelected, oldRadarInverse)

                ' Sent last on this path, with the same 3000 timeout argument as writeRLInvert. It
                ' is skipped if any earlier step threw.
                AT.RDW_Command("L02", "", "", False, False, "", 3000, -1)

            Catch ex As Exception
                AggiornaLog(ex)
            End Try

        End If

        ' Clears the wait message on both paths. touched is reset even when the Catch only logged
        ' an error.
        showWaitMsg(Nothing)

        touched = False

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' "Disattiva tutti": every box of the "Attivazione Relè" table is cleared.
        For Each box As CheckBox In TableLayoutPanel17.Controls.OfType(Of CheckBox)()
            box.Checked = False
        Next
        ' Clearing the boxes counts as an unsaved edit.
        touched = True
    End Sub

    'Settaggio standard allarme Avvisi
    Private Sub TrackBarWarning_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarWarning.ValueChanged
        ' Keeps warning >= alarm. Lowering warning below alarm drags alarm down with it and shows
        ' the notice label. The label is hidden first, so it reflects only this change.
        LabelRadarAvvisoDistanze.Visible = False
        If TrackBarWarning.Value < TrackBarAlarm.Value Then
            ' Setting TrackBarAlarm.Value raises its handler, which sees alarm equal to warning
            ' and changes nothing, so the two handlers do not loop.
            TrackBarAlarm.Value = TrackBarWarning.Value
            LabelRadarAvvisoDistanze.Visible = True
        End If
        ' The trackbars hold tenths, so a value of 35 is shown as 3.5.
        TextBox206.Text = TrackBarWarning.Value / 10
        TextBox207.Text = TrackBarAlarm.Value / 10
        touched = True
    End Sub

    Private Sub TrackBarAlarm_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarAlarm.ValueChanged
        LabelRadarAvvisoDistanze.Visible = False
        ' Mirror of the warning handler: raising alarm above warning pushes warning up to match.
        If TrackBarAlarm.Value > TrackBarWarning.Value Then
            TrackBarWarning.Value = TrackBarAlarm.Value
            LabelRadarAvvisoDistanze.Visible = True
        End If
        TextBox206.Text = TrackBarWarning.Value / 10
        TextBox207.Text = TrackBarAlarm.Value / 10
        touched = True
    End Sub


#End Region

#Region "TAB CORSIE : Settaggio disegno corsie tramite mouse"

    Private Sub CheckBoxEditRadar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxEditRadar.CheckedChanged
        ' sender is late-bound here. Only the CheckBoxEditRadar event reaches this handler, so
        ' .checked resolves on that checkbox.
        RadioButtonEditRed.Enabled = sender.checked
        RadioButtonEditYellow.Enabled = sender.checked
        Panel.Invalidate()
    End Sub

    Private Sub TabControl2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl2.Enter
        ' Choosing index 0 raises ComboBoxSelRadar_SelectedIndexChanged, which reads the first
        ' radar.
        If Me.ComboBoxSelRadar.SelectedIndex < 0 Then ComboBoxSelRadar.SelectedIndex = 0
    End Sub

#End Region

#Region "TAB RADAR : combobox radar"

    Private Sub ComboBoxAttivaRadar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxAttivaRadar.SelectedIndexChanged
        Dim radarAttivo As Boolean
        ' Only an item equal to the literal "OFF" disables the distance, relay and related group
        ' boxes. Any other item enables them.
        radarAttivo = Not (ComboBoxAttivaRadar.SelectedItem = "OFF")
        GroupBox40.Enabled = radarAttivo
        GroupBox38.Enabled = radarAttivo
        GroupBox36.Enabled = radarAttivo
        touched = True
    End Sub

    Private Sub ComboBoxSwitchCorsia_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSwitchCorsia.SelectedIndexChanged
        Dim switchAttivo As Boolean
        ' Button3 follows the same "OFF" test on the lane switch combo.
        switchAttivo = Not (ComboBoxSwitchCorsia.SelectedItem = "OFF")
        Button3.Enabled = switchAttivo
        touched = True
    End Sub

#End Region

#Region "TAB CORSIE - RADAR : mouse handling"



    Private Sub RadioButtonEditRed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonEditRed.CheckedChanged
        Panel.Invalidate()
    End Sub

    Private Sub RadioButtonEditYellow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonEditYellow.CheckedChanged
        Panel.Invalidate()
    End Sub


    Private Sub Panel_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel.MouseMove
        ' Dragging stops updating when no handle is held, when editing is off, or when the pointer
        ' is within 5 pixels of the panel bottom.
        If (m_DraggingHandle = -1) Or ((e.Y + 5) > Panel.Height) Or Not CheckBoxEditRadar.Checked Then Exit Sub
        If m_DraggingHandleColor = 0 Then
            ' The label shows (distance from the visual centre-bottom point + 12) / 25. For
            ' example, 113 pixels gives 125 / 25 = 5.
            LabelDebugCoords.Text = "m: " & (DistanceBetween(iVisualCenterX, iVisualBottom, e.X, e.Y) + 12) / 25
            ' Colour 0 drags a point in verticesList and colour 1 a point in yellowVerticesList.
            ' The index comes from MouseDown.
            verticesList(m_DraggingHandle) = New System.Drawing.Point(e.X, e.Y)
            touched = True
            Panel.Invalidate()
        ElseIf m_DraggingHandleColor = 1 Then
            LabelDebugCoords.Text = "m:" & (DistanceBetween(iVisualCenterX, iVisualBottom, e.X, e.Y) + 12) / 25
            yellowVerticesList(m_DraggingHandle) = New System.Drawing.Point(e.X, e.Y)
            touched = True
            Panel.Invalidate()
        End If

    End Sub

    Private Sub PanelCorsiaMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel.MouseDown
        If Not (CheckBoxEditRadar.Checked) Then Exit Sub
        ' Only the list for the colour chosen by the radio buttons is searched, so a red handle
        ' cannot be grabbed while yellow is selected.
        Dim selObj As Boolean = (RadioButtonEditYellow.Checked)
        If selObj = False Then 'RED

            For i As Integer = 0 To verticesList.Count - 1
                Dim diff_x As Integer = Math.Abs(verticesList(i).X - e.X)
                Dim diff_y As Integer = Math.Abs(verticesList(i).Y - e.Y)
                ' A hit is a 23 by 23 pixel box around the vertex. Exit For means the lowest index
                ' wins when handles overlap. With no hit, m_DraggingHandle keeps its previous
                ' value.
                If diff_x < 12 And diff_y < 12 Then
                    m_DraggingHandleColor = 0
                    m_DraggingHandle = i
                    Panel.Cursor = Cursors.Hand
                    ' The grabbed vertex jumps to the click point at once, before any MouseMove.
                    verticesList(i) = New System.Drawing.Point(e.X, e.Y)
                    Exit For
                End If
            Next

        End If

        If selObj = True Then 'YELLOW

            For i As Integer = 0 To yellowVerticesList.Count - 1
                Dim diff_x As Integer = Math.Abs(yellowVerticesList(i).X - e.X)
                Dim diff_y As Integer = Math.Abs(yellowVerticesList(i).Y - e.Y)
                If diff_x < 12 And diff_y < 12 Then
                    m_DraggingHandleColor = 1
                    m_DraggingHandle = i
                    Panel.Cursor = Cursors.Hand
                    yellowVerticesList(i) = New System.Drawing.Point(e.X, e.Y)
                    Exit For
                End If
            Next

        End If

        Panel.Invalidate()
    End Sub

    Private Sub PanelCorsiaMouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel.MouseUp
        If Not (CheckBoxEditRadar.Checked) Then Exit Sub
        ' goToNearestLine receives the handle index before it is reset to -1. That index is -1
        ' when MouseDown grabbed nothing.
        goToNearestLine(e.X, e.Y, m_DraggingHandle)
        Panel.Cursor = Cursors.Default
        m_DraggingHandle = -1
        m_DraggingHandleColor = -1
        touched = True
        ' Besides touched, MouseUp also raises modifiche. It does so on every release while
        ' editing, even without a drag.
        modifiche = True
        Panel.Invalidate()
    End Sub

#End Region

#Region "COMBOX CON COM PORT: selezione porta"

    Private Sub ComboBoxComPort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxComPort.Click
        'http://csharp.net-informations.com/communications/csharp-serial-port.htm

        Dim ports As String() = SerialPort.GetPortNames
        ' The list is rebuilt from SerialPort.GetPortNames on each click, so unplugged ports
        ' disappear and the first port is preselected.
        sender.Items.Clear()
        For Each port In ports
            sender.Items.Add(port)
        Next
        If sender.Items.Count > 0 Then
            sender.SelectedIndex = 0
        End If

    End Sub

#End Region


#Region "Pannello radar esterno: combobox settaggio seriale slave"


    Private Sub ComboBoxSelRadar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSelRadar.SelectedIndexChanged
        ' Every selection change re-reads the chosen radar into the controls, passing Nothing as
        ' the event arguments.
        ButtonReadRadar_Click(ButtonReadRadar, Nothing)
    End Sub

    Private Sub CheckBoxAvanzateRadar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAvanzateRadar.CheckedChanged
        Dim state As Object = sender.checked
        ' state is an Object, so Select Case compares it late-bound against True and False.
        Select Case state
            Case True : PanelRadarAvanzate.BringToFront()
            Case False : PanelRadarAvanzate.SendToBack()
        End Select
        PanelRadarAvanzate.Visible = sender.Checked
        ' Switching between the advanced and simple views re-reads the radar so the newly shown
        ' controls are filled.
        ButtonReadRadar_Click(sender, e)
    End Sub

    Private Sub CkbRadarRL1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkbRadarRedSemaforo.CheckedChanged, CkbRadarRedBuzzer.CheckedChanged, CkbRadarRedRL3.CheckedChanged, CkbRadarRedRL2.CheckedChanged, CkbRadarRedRL1.CheckedChanged, CkbRadarSemaforo.CheckedChanged, CkbRadarBuzzer.CheckedChanged, CkbRadarRL3.CheckedChanged, CkbRadarRL2.CheckedChanged, CkbRadarRL1.CheckedChanged, CheckBoxTorretta.CheckedChanged
        ' Shared handler: any relay, buzzer, traffic-light or tower checkbox change marks the form
        ' as edited.
        touched = True
    End Sub

    Private Sub RadioButtonRadarNormal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonRadarInverse.CheckedChanged, RadioButtonRadarNormal.CheckedChanged
        touched = True
    End Sub

    Private Sub CheckBoxDisableFrontRadar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDisableFrontRadar.CheckedChanged
        ' Disabling the front radar greys out its node spinner and forces it to 0. Re-enabling it
        ' leaves the 0 in place.
        NumericUpDownNodoFront.Enabled = Not CheckBoxDisableFrontRadar.Checked
        If CheckBoxDisableFrontRadar.Checked = True Then NumericUpDownNodoFront.Value = 0
    End Sub

    Private Sub CheckBoxDisableRearRadar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDisableBackRadar.CheckedChanged
        ' Same rule for the rear radar node.
        NumericUpDownNodoBack.Enabled = Not CheckBoxDisableBackRadar.Checked
        If CheckBoxDisableBackRadar.Checked = True Then NumericUpDownNodoBack.Value = 0
    End Sub

#End Region

#Region "oc_wl_360 client - open code window"

    Private Sub showNodiBox()
        ' Both Visible and Enabled are set. The lane write copies node values only while
        ' GroupBox33 is visible.
        GroupBox33.Visible = True
        GroupBox33.Enabled = True
    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' hotkeyE and hotkeyM latch on Ctrl+Alt+E and Ctrl+Alt+M in any order and stay set until
        ' Ctrl+Alt+P consumes them.
        If e.Control And e.Alt And e.KeyCode = Keys.E Then hotkeyE = True
        If e.Control And e.Alt And e.KeyCode = Keys.M Then hotkeyM = True

        If e.Control And e.Alt And hotkeyE And hotkeyM And e.KeyCode = Keys.P Then
            ' Both flags are cleared before prompting, so a second prompt needs the full E, M, P
            ' sequence again.
            hotkeyE = False : hotkeyM = False

            chiediPassword()

        End If

    End Sub

    Private Sub chiediPassword()
        ' The answer must equal a fixed string exactly, case-sensitive. Any other input, or
        ' cancelling, shows "Access denied" and leaves the box hidden.
        If InputBox("").Equals("Belrabex") Then
            showNodiBox()

        Else
            MsgBox("Access denied")
        End If
    End Sub

    Private Sub PictureBoxUnlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxUnlock.Click
        ' The picture box offers the same prompt without the key sequence.
        chiediPassword()
    End Sub

#End Region


    Private Sub NumericUpDownYelRear_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownYelRear.ValueChanged, NumericUpDownRedRear.ValueChanged, NumericUpDownYelFront.ValueChanged, NumericUpDownRedFront.ValueChanged
        ' Shared handler: any of the four normal-mode distance spinners marks the form as edited.
        touched = True
    End Sub

    Private Sub ComboBoxPosRadar4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxPosRadar4.SelectedIndexChanged, ComboBoxPosRadar3.SelectedIndexChanged, ComboBoxPosRadarBack.SelectedIndexChanged, ComboBoxPosRadarFront.SelectedIndexChanged
        ' Shared handler: any of the four radar position combos marks the form as edited.
        touched = True
    End Sub

End Class
