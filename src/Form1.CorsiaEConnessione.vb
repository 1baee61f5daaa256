' Connects to a unit over a serial port, shows its input and relay status, and lets the user draw
' and edit a radar detection zone on Panel as overlapping yellow and red fans. Each fan is held as
' 11 per-ray lengths in yellowVerticesLength and redVerticesLength. These lengths come from
' radarBasicSetts on the first paint, from ButtonSetupCorsia_Click's lane geometry, or from
' dragging through goToNearestLine. Panel_Paint turns the lengths into screen vertices only while
' modifiche is True, so any code that changes a length array must set modifiche and invalidate
' Panel. Connecting sets bConnected, enables PanelConf and starts Timer1, which polls I/O while
' TabPage4 is visible; disconnecting reverses all of this.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'gestione stato connessione unità
    Public bConnected = False
    Public touched = False
    ' dati radar ricavati da Fw unità
    Public radarSetts As New RadarSettings
    ''' <summary>
    ''' Source of the Red1..Red11 and Yellow1..Yellow11 values that getRedSettings and
    ''' getYellowSettings copy into the length arrays on the first paint.
    ''' </summary>
    Public radarBasicSetts As New RadarBasicSettings
    ''' <summary>
    ''' Not read by the code shown here; the reflection helpers read radarOfficialContainerSetts
    ''' instead.
    ''' </summary>
    Public radarOfficialSingleSetts As New radarOfficialSettingsType
    ''' <summary>
    ''' radars(i) supplies byteConfSwitch and byteConfAttivazione, which moreThanOneActive and
    ''' findIndexOfActivationSensor inspect by reflection.
    ''' </summary>
    Public radarOfficialContainerSetts As New radarofficialContainerSettingsType
    ' Creazione penna per disegnare
    Dim panelPenGrid As New System.Drawing.Pen(Color.Black)
    Dim panelPenRed As New System.Drawing.Pen(Color.Red)
    Dim panelPenYellow As New System.Drawing.Pen(Color.Yellow)
    ' Valori rosso e giallo settati
    Private redVerticesLength(10) As Integer
    ''' <summary>
    ''' Same indexing as redVerticesLength: slot k belongs to the k-th drawn ray. Panel_Paint reads
    ''' each slot as a share of the panel height out of 255.
    ''' </summary>
    Private yellowVerticesLength(10) As Integer
    ''' <summary>
    ''' While True, the next Panel_Paint reloads both length arrays from radarBasicSetts, then
    ''' clears the flag. Because it starts True, the first paint shows the unit's stored zone.
    ''' </summary>
    Dim rileggi = True
    'Deviazioni angolari rispetto alla verticale 

    Dim panelLinesGrid() As Point = {New Point(-120, 0),
                                     New Point(-100, 0),
                                     New Point(-80, 0),
                                     New Point(-60, 0),
                                     New Point(-40, 0),
                                     New Point(0, 0),
                                     New Point(40, 0),
                                     New Point(60, 0),
                                     New Point(80, 0),
                                     New Point(100, 0),
                                     New Point(120, 0)}
    'protezioni per map2range
    Dim modifiche = True
    Dim panelPointsYellow() As Point = {New Point(0, 0),
                                               New Point(0, 0),
                                               New Point(0, 0),
                                               New Point(0, 0),
                                               New Point(0, 0),
                                               New Point(0, 0),
                                               New Point(0, 0),
                                               New Point(0, 0),
                                               New Point(0, 0),
                                               New Point(0, 0),
                                               New Point(0, 0),
                                               New Point(0, 0)}

    Dim panelPointsRed() As Point = {New Point(0, 0),
                                               New Point(0, 0),
                                               New Point(0, 0),
                                               New Point(0, 0),
                                               New Point(0, 0),
                                               New Point(0, 0),
                                               New Point(0, 0),
                                               New Point(0, 0),
                                               New Point(0, 0),
                                               New Point(0, 0),
                                               New Point(0, 0),
                                               New Point(0, 0)}
    'closing protezione

    Dim m_DraggingHandle = -1

    ''' <summary>
    ''' goToNearestLine only acts on 0 or 1. Any other value, including the starting -1, makes a
    ''' drag move nothing.
    ''' </summary>
    Dim m_DraggingHandleColor = -1
    'N.B. Se m_Draggin colore = 0 sarà draggato la linea rossa se nessuna, se colore = 1 allora gialla

    '------------------------
    Dim linesList As New List(Of Line)
    '------------------------


    Dim verticesList() As Point = {New Point(0, 0),
                                  New Point(0, 0),
                                  New Point(0, 0),
                                  New Point(0, 0),
                                  New Point(0, 0),
                                  New Point(0, 0),
                                  New Point(0, 0),
                                  New Point(0, 0),
                                  New Point(0, 0),
                                  New Point(0, 0),
                                  New Point(0, 0)}

    ''' <summary>
    ''' Outer edge of the yellow polygon, one point per ray. Panel_Paint rewrites every entry while
    ''' modifiche is True; goToNearestLine replaces single entries during a drag.
    ''' </summary>
    Dim yellowVerticesList() As Point = {New Point(0, 0),
                                  New Point(0, 0),
                                  New Point(0, 0),
                                  New Point(0, 0),
                                  New Point(0, 0),
                                  New Point(0, 0),
                                  New Point(0, 0),
                                  New Point(0, 0),
                                  New Point(0, 0),
                                  New Point(0, 0),
                                  New Point(0, 0)}

    Dim hotkeyE = False
    Dim hotkeyM = False

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Passing a message disables the whole form and shows the text in LabelConnected. Calling with
    ''' no argument enables the form again and restores the connection text. Because VB compares
    ''' strings with Nothing as "", an empty string also counts as no message.
    ''' </summary>
    Public Sub showWaitMsg(Optional ByVal sMessage As String = Nothing)
        Me.Enabled = (sMessage = Nothing)
        If sMessage <> Nothing Then
            LabelConnected.Text = sMessage
        Else
            LabelConnected.Text = IIf(bConnected, "Connected", "Disconnected")
        End If
    End Sub
    ''' <summary>
    ''' Packs Yellow1..Yellow11 into indices 0..10 so they line up with the ray order Panel_Paint
    ''' uses. The untyped result is stored into the Integer array field.
    ''' </summary>
    Private Function getYellowSettings()
        Dim yellow_(10) As Integer
        yellow_(0) = radarBasicSetts.Yellow1
        yellow_(1) = radarBasicSetts.Yellow2
        yellow_(2) = radarBasicSetts.Yellow3
        yellow_(3) = radarBasicSetts.Yellow4
        yellow_(4) = radarBasicSetts.Yellow5
        yellow_(5) = radarBasicSetts.Yellow6
        yellow_(6) = radarBasicSetts.Yellow7
        yellow_(7) = radarBasicSetts.Yellow8
        yellow_(8) = radarBasicSetts.Yellow9
        yellow_(9) = radarBasicSetts.Yellow10
        yellow_(10) = radarBasicSetts.Yellow11
        Return yellow_
    End Function
    ''' <summary>
    ''' Red counterpart of getYellowSettings, with the same 0..10 ordering.
    ''' </summary>
    Private Function getRedSettings()
        Dim red_(10) As Integer
        red_(0) = radarBasicSetts.Red1
        red_(1) = radarBasicSetts.Red2
        red_(2) = radarBasicSetts.Red3
        red_(3) = radarBasicSetts.Red4
        red_(4) = radarBasicSetts.Red5
        red_(5) = radarBasicSetts.Red6
        red_(6) = radarBasicSetts.Red7
        red_(7) = radarBasicSetts.Red8
        red_(8) = radarBasicSetts.Red9
        red_(9) = radarBasicSetts.Red10
        red_(10) = radarBasicSetts.Red11
        Return red_
    End Function
    ''' <summary>
    ''' Turns a sensor index into a configuration slot. 0..4 map to themselves, and -2
    ''' (findIndexOfActivationSensor's "none set" result) maps to 5. Anything else, such as the -1
    ''' given for radars 2 and 3, shows GroupboxRadarError and returns -1.
    ''' </summary>
    Private Function mapIndexByteConfigRadar(number)
        Select Case number
            Case -2
                Return 5
            Case 0
                Return 0
            Case 1
                Return 1
            Case 2
                Return 2
            Case 3
                Return 3
            Case 4
                Return 4
            Case Else
                GroupboxRadarError.Visible = True
                GroupboxRadarError.BringToFront()
                Return -1
        End Select
    End Function
    ''' <summary>
    ''' Clears the warning and alarm trackbars and unchecks every relay, buzzer and semaforo box in
    ''' both the warning and the red sets.
    ''' </summary>
    Private Sub resetRadarView()
        TrackBarWarning.Value = 0
        TrackBarAlarm.Value = 0
        CkbRadarRL1.Checked = False
        CkbRadarRedRL1.Checked = False
        CkbRadarRL2.Checked = False
        CkbRadarRedRL2.Checked = False
        CkbRadarRL3.Checked = False
        CkbRadarRedRL3.Checked = False
        CkbRadarBuzzer.Checked = False
        CkbRadarRedBuzzer.Checked = False
        CkbRadarSemaforo.Checked = False
        CkbRadarRedSemaforo.Checked = False
    End Sub
    ''' <summary>
    ''' Chooses byteConfSwitch when corsia is True, otherwise byteConfAttivazione. It then counts
    ''' the public instance properties whose text parses as True. For example, values True, False,
    ''' True give a count of 2, so the result is True.
    ''' </summary>
    Private Function moreThanOneActive(ByVal radaridx, ByVal corsia)
        Dim ogg
        If corsia = True Then
            ogg = radarOfficialContainerSetts.radars(radaridx).byteConfSwitch
        Else
            ogg = radarOfficialContainerSetts.radars(radaridx).byteConfAttivazione
        End If
        ' Radars 2 and 3 are not inspected, and callers get -1 rather than a Boolean. The radars
        ' entry is still read above, so that index must exist.
        If radaridx = 2 Or radaridx = 3 Then
            Return -1
        End If
        Dim proprietyCount As Integer = 0

        Dim proprietyName As String
        Dim proprietyValue

        Dim myType As Type = ogg.GetType
        'get info on the properties of my type 
        Dim myPropertiesInfo() As System.Reflection.PropertyInfo = myType.GetProperties(System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        For Each info As System.Reflection.PropertyInfo In myPropertiesInfo
            proprietyName = info.Name
            proprietyValue = info.GetValue(ogg, Nothing)
            Dim booledato As Boolean
            ' Boolean.TryParse accepts only "True" or "False" in any letter case. Numbers and
            ' other text leave booledato False, so such properties never count.
            Boolean.TryParse(proprietyValue.ToString, booledato)
            If booledato = True Then
                proprietyCount += 1
            End If
        Next info

        If proprietyCount > 1 Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Returns the zero-based position, in reflection order, of the first property that reads True.
    ''' proprietyIndex is raised before each test, so a True first property gives 0. If the loop
    ''' ends with the index on the last property, the result is -2, which mapIndexByteConfigRadar
    ''' turns into slot 5.
    ''' </summary>
    Private Function findIndexOfActivationSensor(ByVal radaridx, ByVal corsia)
        Dim ogg
        If corsia = True Then
            ogg = radarOfficialContainerSetts.radars(radaridx).byteConfSwitch
        Else
            ogg = radarOfficialContainerSetts.radars(radaridx).byteConfAttivazione
        End If
        If radaridx = 2 Or radaridx = 3 Then
            Return -1
        End If
        Dim proprietyIndex = -1

        Dim proprietyName As String
        Dim proprietyValue

        Dim myType As Type = ogg.GetType
        'get info on the properties of my type 
        Dim myPropertiesInfo() As System.Reflection.PropertyInfo = myType.GetProperties(System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Instance)
        'show each property 
        For Each info As System.Reflection.PropertyInfo In myPropertiesInfo
            proprietyName = info.Name
            proprietyValue = info.GetValue(ogg, Nothing)
            proprietyIndex += 1
            Dim booledato As Boolean
            Boolean.TryParse(proprietyValue.ToString, booledato)
            If booledato = True Then
                Exit For
            End If
            ' Only properties visited before the first True one are written to the console.
            Console.WriteLine(proprietyName & ": " & If(proprietyValue Is Nothing, "Nothing", proprietyValue.ToString()))
        Next info

        If proprietyIndex = myType.GetProperties().Length - 1 Then
            Return -2
        Else
            Return (proprietyIndex)
        End If

    End Function
    ''' <summary>
    ''' Builds both zones from a lane width and two distances. Each side ray gets the distance from
    ''' the apex to the lane edge, found as half the width divided by the cosine of the ray angle.
    ''' That distance is capped at the alarm distance and scaled by 25 into the length arrays, and
    ''' the panel is then repainted.
    ''' </summary>
    Private Sub ButtonSetupCorsia_Click(sender As Object, e As EventArgs) Handles ButtonSetupCorsia.Click
        Try
            'calcolo angolo tra linea verticale e panel
            'trigonometria calcolo del raggio 
            'filtraggio punto di disegno



            Dim larghezzaCorsiaStr = InputBox("Inserire la larghezza della corsia in metri")
            Dim DistAllarmeRossoStr = InputBox("Inserire la distanza di allarme (rosso)")
            Dim Distprealarmestr = InputBox("Inserire la distanza di pre-allarme (giallo)")

            ' Replacing commas lets "2,5" read as 2.5. Val stops at the first character it cannot
            ' use and gives 0 for text with no leading number or for a cancelled prompt.
            larghezzaCorsiaStr = Val(larghezzaCorsiaStr.Replace(",", "."))
            DistAllarmeRossoStr = Val(DistAllarmeRossoStr.Replace(",", "."))
            Distprealarmestr = Val(Distprealarmestr.Replace(",", "."))

            'verifica numero 
            Dim larghezzaCorsia As Double = Double.Parse(larghezzaCorsiaStr)
            ' Half the width is the leg next to each ray angle, so half / cos(angle) gives the ray
            ' length up to the lane edge.
            Dim medialarghezza = larghezzaCorsia / 2

            Dim angolodeviazione As Double = 8

            ' Angles run 46, 54, 62, 70, 78 for i = 0..4. With a 3 m lane (half 1.5), i=0 gives
            ' 1.5/cos 46° ≈ 2.16 and i=4 gives 1.5/cos 78° ≈ 7.21.
            Dim angoloGradi As Double = 46
            Dim distanzaBordo As Double = 8
            Dim angolorad As Double = 8

            Dim listavertici(10) As Double

            For i = 0 To 4
                angoloGradi = 46 + angolodeviazione * i
                'calcolo tan 
                angolorad = (Math.PI * angoloGradi) / 180
                'calcolo valore altezza other - X fisso

                distanzaBordo = medialarghezza / Math.Cos(angolorad)
                listavertici(i) = distanzaBordo

            Next i

            ' The centre ray (slot 5) has no lane edge to reach, so it takes the entered pre-alarm
            ' distance directly.
            listavertici(5) = Distprealarmestr
            For i = 6 To 10
                ' Mirrors the left rays onto the right: slot 6 copies 4, 7 copies 3, 8 copies 2, 9
                ' copies 1 and 10 copies 0.
                listavertici(i) = listavertici(10 - i)
            Next i

            ' A clone is clipped so that listavertici keeps its unclipped edge distances for the
            ' red pass below.
            Dim listavertici2() As Double = listavertici.Clone()

            For j = 0 To listavertici2.Count - 1

                ' Caps each ray at the pre-alarm distance. With a 3 m lane and 4 m, the values
                ' 2.16, 2.55, 3.19, 4.39 become 2.16, 2.55, 3.19, 4.
                If listavertici2(j) > Distprealarmestr Then
                    listavertici2(j) = Distprealarmestr
                End If
            Next j

            'map list '150 max perimetro 
            For j = 0 To yellowVerticesLength.Count - 1
                ' Storing into an Integer rounds the result, so 2.16 × 25 becomes 54 and 4 × 25
                ' becomes 100.
                yellowVerticesLength(j) = listavertici2(j) * 25
            Next


            ' Starts again from the unclipped distances, with the centre slot now set to the alarm
            ' distance.
            listavertici(5) = DistAllarmeRossoStr
            listavertici2 = listavertici.Clone()
            For j = 0 To listavertici2.Count - 1

                If listavertici2(j) > DistAllarmeRossoStr Then
                    listavertici2(j) = DistAllarmeRossoStr
                End If
            Next j
            For j = 0 To redVerticesLength.Count - 1
                redVerticesLength(j) = listavertici2(j) * 25
            Next

            ' Without this flag the next paint would keep the old vertex points and ignore the new
            ' lengths.
            modifiche = True
            Panel.Invalidate()

        Catch ex As Exception
            ' Any parse or arithmetic error is logged, and the zone keeps whatever was written
            ' before the error.
            FunzioniVarie.AggiornaLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' For each red vertex, shows its pixel distance from the bottom-centre next to the full ray's
    ''' _lenght, then 255 times their ratio. A 200 px ray with its vertex at 100 px shows 510. It
    ''' needs linesList filled and iVisualCenterX/iVisualBottom set, which only happens after a
    ''' paint.
    ''' </summary>
    Public Sub printaLunghezze()
        Dim index As Integer = 0

        For Each element As System.Drawing.Point In verticesList
            Dim dataref As System.Drawing.Point = element
            Dim dist As Single = DistanceBetween(iVisualCenterX, iVisualBottom, dataref.X, dataref.Y)
            Dim lunghezzaRaggio As Double = linesList(index)._lenght
            MsgBox(dist & " a confronto con " & lunghezzaRaggio)
            Dim quanto As Double = lunghezzaRaggio / dist
            MsgBox("scriverei " & 255 * quanto)
            index += 1
        Next

    End Sub
    ''' <summary>
    ''' Euclidean distance. For example, (0,0) to (3,4) gives 5. Squaring makes the Abs calls change
    ''' nothing.
    ''' </summary>
    Public Function DistanceBetween(X1 As Single, Y1 As Single, X2 As Single, Y2 As Single) As Single
        Return CSng(Math.Sqrt(Math.Pow(Math.Abs(X2 - X1), 2) + Math.Pow(Math.Abs(Y2 - Y1), 2)))
    End Function
    ''' <summary>
    ''' Intersects the infinite lines AB and CD. If the cross-multiplied directions are equal, the
    ''' lines are parallel, so it shows a message and returns (0,0).
    ''' </summary>
    Function getnode(ByVal A As Point, ByVal B As Point, ByVal C As Point, ByVal D As Point) As Point
        Dim slope1 As Double = B.Y - A.Y
        Dim slope2 As Double = D.Y - C.Y
        Dim slope1_X As Double = B.X - A.X
        Dim slope2_X As Double = D.X - C.X
        If slope1 * slope2_X = slope2 * slope1_X Then
            MessageBox.Show("no point")
            Return New Point(0, 0)
        End If

        Dim x As Double = (C.Y - A.Y) * slope1_X * slope2_X + slope1 * slope2_X * A.X - slope2 * slope1_X * C.X
        x = x / (slope1 * slope2_X - slope2 * slope1_X)

        ' y comes from AB's slope. goToNearestLine passes a horizontal AB, so y is A.Y. For
        ' example, A.Y=300 with C=(200,400) and D=(100,200) gives x = 150 and y = 300.
        Dim y As Double = A.Y + (slope1 / slope1_X * (x - A.X))

        Return New Point(x, y)
    End Function
    ''' <summary>
    ''' Draws the reference circle and the 11 ray lines, then fills the yellow fan with the red fan
    ''' over it. When editing, it also adds drag handles. Vertex positions are recalculated only
    ''' when modifiche is set.
    ''' </summary>
    Private Sub Panel_Paint(sender As Object, e As PaintEventArgs) Handles Panel.Paint

        Dim dMidx = Panel.Width / 2
        Dim dMidy2 = Panel.Height

        Dim iWidth = Panel.Width
        Dim iHeight = Panel.Height

        Dim iBottom = iHeight
        iVisualBottom = iBottom
        ' These values are shared with printaLunghezze and goToNearestLine as the fan's apex for
        ' distance calculations.
        iVisualCenterX = iWidth / 2
        Dim xc As Double = dMidy2
        ' Vertices are measured from (Height, Height), while ray lines start at (Width/2, Height).
        ' The two match only when Width is twice Height.
        Dim yc As Double = dMidy2

        Dim theta As Double = 0
        Dim dtheta As Double = 0.13962634015954636

        e.Graphics.DrawEllipse(System.Drawing.Pens.Black, 0, 0, 2 * dMidy2, 2 * dMidy2)

        ' Inizio algortmo per prendere le impostazioni correnti del radar
        Dim vert_index = 0
        If rileggi = True Then
            redVerticesLength = getRedSettings()
            yellowVerticesLength = getYellowSettings()
            modifiche = True
            rileggi = False
        End If
        ' Fine algoritmo per prendere le impostazioni correrenti del radar 
        For i As Integer = 1 To 45

            Dim x2 = xc + Math.Cos(theta) * dMidy2
            Dim y2 = yc + Math.Sin(theta) * dMidy2


            ' Only iterations 30..40 are used, giving exactly 11 rays, one for each slot 0..10.
            If (i > 29 And i < 41) Then

                Dim panelCurrentLine As New Line(New Point(dMidx, iBottom), New Point(x2, y2))
                ' linesList is filled once. After it holds 11 rays, later paints reuse the stored
                ' rays even if the panel was resized.
                If linesList.Count < 11 Then
                    linesList.Add(panelCurrentLine)
                End If
                If modifiche = True Then
                    ' The length is a share of the radius out of 255. A length of 255 reaches the
                    ' circle, and with Height 255 a length of 100 lands 100 px out.
                    Dim x3 = xc + Math.Cos(theta) * (dMidy2 * redVerticesLength(vert_index) / 255)
                    Dim y3 = yc + Math.Sin(theta) * (dMidy2 * redVerticesLength(vert_index) / 255)

                    Dim x_3 = xc + Math.Cos(theta) * (dMidy2 * yellowVerticesLength(vert_index) / 255)
                    Dim y_3 = yc + Math.Sin(theta) * (dMidy2 * yellowVerticesLength(vert_index) / 255)

                    yellowVerticesList(vert_index) = New Point(x_3, y_3)
                    verticesList(vert_index) = New Point(x3, y3)

                    ' The slot advances only when vertices are rebuilt, so ray k always writes
                    ' slot k.
                    vert_index += 1
                End If
            End If
            theta = theta + dtheta
        Next
        ' Clearing the flag stops the next paint from overwriting vertices that goToNearestLine
        ' moved directly.
        modifiche = False
        'provvisorio disegna le linee
        ' PERIMETRO 
        For Each element As Line In linesList
            e.Graphics.DrawLine(System.Drawing.Pens.Aquamarine, element._start, element._end)
        Next


        ' end perimetro 
        Dim redVerticesArray() As Point = {verticesList(0),
                                  verticesList(1),
                                  verticesList(2),
                                  verticesList(3),
                                  verticesList(4),
                                  verticesList(5),
                                  verticesList(6),
                                  verticesList(7),
                                  verticesList(8),
                                  verticesList(9),
                                  verticesList(10),
                                  New Point(iVisualCenterX, iVisualBottom)}
        ' Ending each polygon with the bottom-centre point closes it into a fan shape that starts
        ' at the apex.
        Dim YellowVerticesArray() As Point = {yellowVerticesList(0),
                                     yellowVerticesList(1),
                                     yellowVerticesList(2),
                                     yellowVerticesList(3),
                                     yellowVerticesList(4),
                                     yellowVerticesList(5),
                                     yellowVerticesList(6),
                                     yellowVerticesList(7),
                                     yellowVerticesList(8),
                                     yellowVerticesList(9),
                                     yellowVerticesList(10),
                                     New Point(iVisualCenterX, iVisualBottom)}
        Dim brushGialla As New SolidBrush(Color.Yellow)
        Dim Brush As New SolidBrush(Color.Red)
        ' Yellow is filled first so the nearer red zone is drawn on top of it.
        e.Graphics.FillPolygon(brushGialla, YellowVerticesArray)
        e.Graphics.FillPolygon(Brush, redVerticesArray)
        ' Disegno le icone per la modifica
        Dim dataBrushRosso As New SolidBrush(Color.DarkRed)
        Dim dataBrushGiallo As New SolidBrush(Color.Orange)
        ' Handles appear only while Edit is checked, and only for the colour chosen by the radio
        ' buttons.
        If RadioButtonEditYellow.Checked = True And CheckBoxEditRadar.Checked = True Then
            For Each elementY As System.Drawing.Point In yellowVerticesList
                ' Each handle is an 8×8 ellipse whose box is shifted 3 px left of the vertex.
                Dim ellipseBound As New Rectangle(New Point(elementY.X - 3, elementY.Y), New Size(8, 8))
                e.Graphics.FillEllipse(dataBrushGiallo, ellipseBound)
            Next
        End If
        If RadioButtonEditRed.Checked = True And CheckBoxEditRadar.Checked = True Then
            For Each elementY As System.Drawing.Point In verticesList
                Dim ellipseBound As New Rectangle(New Point(elementY.X - 3, elementY.Y), New Size(8, 8))
                e.Graphics.FillEllipse(dataBrushRosso, ellipseBound)
            Next
        End If
        brushGialla.Dispose() : Brush.Dispose() : dataBrushRosso.Dispose() : dataBrushGiallo.Dispose()

    End Sub


    ''' <summary>
    ''' Moves the dragged colour's vertex on ray index to where a horizontal line through (x,y)
    ''' meets that ray, and stores the new length in pixels. An index of -1 returns vbNull, and
    ''' other paths return Nothing.
    ''' </summary>
    Private Function goToNearestLine(ByVal x As Double, ByVal y As Double, ByVal index As Integer)
        If index = -1 Then
            Return vbNull
        Else
            Dim linecoord1 As New Point(CInt(x), CInt(y))
            Dim linecoord2 As New Point(CInt(x) + 100, CInt(y))
            Dim line1 As Point = linesList(index)._start
            Dim line2 As Point = linesList(index)._end
            Dim iPntIntersection As Point = getnode(linecoord1, linecoord2, line1, line2)
            If m_DraggingHandleColor = 0 Then
                ' An intersection at or below the panel bottom is ignored, so the vertex stays
                ' where it was.
                If iPntIntersection.Y < Panel.Height Then
                    redVerticesLength(index) = DistanceBetween(iVisualCenterX, iVisualBottom, iPntIntersection.X, iPntIntersection.Y) + 6 '(1/2 larghezza puntino) 
                    verticesList(index) = iPntIntersection
                    Panel.Invalidate()
                End If
            ElseIf m_DraggingHandleColor = 1 Then
                If iPntIntersection.Y < Panel.Height Then
                    yellowVerticesLength(index) = DistanceBetween(iVisualCenterX, iVisualBottom, iPntIntersection.X, iPntIntersection.Y) + 6

                    yellowVerticesList(index) = iPntIntersection
                    Panel.Invalidate()
                End If
            End If

        End If
    End Function

    ''' <summary>
    ''' Creates AT and gives it wide version limits before anything is connected. It then hides
    ''' TabPage8, fills the port list by reusing the port click handler, selects the first radar and
    ''' puts the assembly version in the title.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim sVersione = My.Application.Info.Version.ToString
        AT = New Comandi_AT
        AT.minSupportedVersion = 0
        AT.MAXSupportedVersion = 99999
        AT.minMDCSupportedVersion = 0

        TabControl2.TabPages.Remove(TabPage8)
        'Setup porte
        ComboBoxComPort_Click(ComboBoxComPort, Nothing)
        ComboBoxSelRadar.SelectedIndex = 0
        Me.Text = "Radar Client v" & sVersione
    End Sub


    ''' <summary>
    ''' Connessione returning "KO" counts as failure, and any other reply counts as connected. On
    ''' success the unit's reply to R00 fills LabelInfo. The radar selection handler is then re-run
    ''' so the chosen radar is shown, and polling starts.
    ''' </summary>
    Private Sub BtnConnetti_Click(sender As Object, e As EventArgs) Handles BtnConnetti.Click
        Dim sPortaDaConnettere As String = ComboBoxComPort.SelectedItem
        If AT.Connessione(sPortaDaConnettere) = "KO" Then
            LabelConnected.ForeColor = Color.FromName("DarkRed")
            LabelConnected.Text = "Disconnected"
            MsgBox("errore")
        Else
            bConnected = True
            LabelConnected.ForeColor = Color.FromName("DarkGreen")
            LabelConnected.Text = "Connected"
        End If
        ' PanelConf and both buttons follow bConnected, so only the action valid for the current
        ' state is available.
        PanelConf.Enabled = bConnected
        If bConnected Then
            LabelInfo.Text = AT.RDW_Command("R00", "", "", False, False, "", 3000, -1)
        End If
        ' attivo com bindata at
        If bConnected Then
            TabControl2.SelectedTab = TabPage10
            ComboBoxSelRadar_SelectedIndexChanged(ComboBoxSelRadar, Nothing)
            Timer1.Start()
        End If
        BtnConnetti.Enabled = Not bConnected
        BtnDisconnetti.Enabled = bConnected
    End Sub


    ''' <summary>
    ''' Shows the window title and the unit information read when connecting.
    ''' </summary>
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        MsgBox(Me.Text & vbCrLf & "Unità: " & LabelInfo.Text, MsgBoxStyle.Information)
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        MsgBox("1. Scegliere la porta seriale e premere Connect." & vbCrLf &
               "2. Scegliere il radar: Leggi legge le impostazioni dall'unità, Scrivi le salva." & vbCrLf &
               "3. Modalità avanzata mostra tutte le attivazioni e i relè." & vbCrLf &
               "4. Configura Corsia disegna la zona: Edit permette di trascinare i vertici." & vbCrLf &
               "5. Input Output Status mostra ingressi e relè e carica il firmware.", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Sends a typed command and shows the reply. An empty box or a cancelled prompt sends nothing.
    ''' </summary>
    Private Sub PictureBoxAt_Click(sender As Object, e As EventArgs) Handles PictureBoxAt.Click
        Dim comando As String = InputBox("Comando da inviare, senza AT (es. R00)")
        If comando <> "" Then MsgBox(AT.RDW_Command(comando, "", "", False, False, "", 3000, -1))
    End Sub

    ''' <summary>
    ''' Closes the device link and returns every control and the timer to the disconnected state.
    ''' </summary>
    Private Sub BtnDisconnetti_Click(sender As Object, e As EventArgs) Handles BtnDisconnetti.Click
        AT.DisconnessioneDispositivo()
        LabelConnected.ForeColor = Color.FromName("DarkRed")
        LabelConnected.Text = "Disconnected"
        bConnected = False

        Timer1.Enabled = bConnected
        PanelConf.Enabled = bConnected
        BtnConnetti.Enabled = Not bConnected
        BtnDisconnetti.Enabled = bConnected

        Timer1.Stop()
    End Sub
    ''' <summary>
    ''' Turns an I/O field into a label. Fields from the R01 reply arrive as strings, and late-bound
    ''' comparison matches "0" to OFF and "1" to ON; anything else gives N/A.
    ''' </summary>
    Function getIOText(ByVal status)
        Select Case status
            Case 0
                Return "OFF"
            Case 1
                Return "ON"
            Case Else
                Return "N/A"
        End Select
    End Function
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is stopped during the blocking command so that ticks cannot pile up while the
        ' unit is answering.
        Timer1.Stop()
        If TabPage4.Visible Then
            ' Fields are separated by '|': the first four are inputs IP1..IP4 and the next three
            ' are relays RL1..RL3.
            Dim datip = AT.RDW_Command("R01", "", "", False, False, "", 3000, -1).Split("|"c)
            ' A reply with fewer than seven fields leaves all the labels showing their previous
            ' values.
            If datip.Length >= 7 Then
                IP1.Text = getIOText(datip(0))
                IP2.Text = getIOText(datip(1))
                IP3.Text = getIOText(datip(2))
                IP4.Text = getIOText(datip(3))
                RL1.Text = getIOText(datip(4))
                RL2.Text = getIOText(datip(5))
                RL3.Text = getIOText(datip(6))
            End If
        End If
        ' Restarting only after the reply is handled keeps one full timer interval between polls.
        Timer1.Start()
    End Sub

End Class
