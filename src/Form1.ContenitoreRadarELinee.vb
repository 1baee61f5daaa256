Imports System.IO.Ports
Imports System.Management.ManagementEventWatcher
Imports System.Xml.XPath
Imports System.Drawing.Graphics

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Partial Public Class radarofficialContainerSettingsType


        Public Sub loadRadars()
            distanze.loadNormalModeParametri()
            ' The address goes out as decimal text, so &H8BA is sent as "2234".
            ' loadRadars, saveRadars and writeString must all use the same four addresses for each
            ' radar.
            radarA.byteConfAttivazione._stringa = AT.RDW_Command("R08", &H8BA, "", False, False, "", 3000, -1)  'attivazioni radarA
            radarA.byteConfSwitch._stringa = AT.RDW_Command("R08", &H8E6, "", False, False, "", 3000, -1) 'switch radarA
            radarA.loadProfili()
            radarB.byteConfAttivazione._stringa = AT.RDW_Command("R08", &H8BE, "", False, False, "", 3000, -1) 'attivazioni radarB
            radarB.byteConfSwitch._stringa = AT.RDW_Command("R08", &H8EA, "", False, False, "", 3000, -1) 'switch radarB
            radarB.loadProfili()
        End Sub

        Public Sub saveRadars()
            radarA.saveProfili()

            '1: inviare parametri principali di RadarA
            AT.RDW_Command("W08", &H8BA, radarA.byteConfAttivazione._stringa, False, False, "", 3000, -1)
            AT.RDW_Command("W08", &H8E6, radarA.byteConfSwitch._stringa, False, False, "", 3000, -1)

            radarB.saveProfili()
            '4: inviare parametri principali di RadarB
            AT.RDW_Command("W08", &H8BE, radarB.byteConfAttivazione._stringa, False, False, "", 3000, -1)
            AT.RDW_Command("W08", &H8EA, radarB.byteConfSwitch._stringa, False, False, "", 3000, -1)

            ' Sent only after every W08 write, so the commit to permanent memory covers both
            ' radars. writeString skips this step.
            AT.RDW_Command("L02", "", "", False, False, "", 3000, -1) 'scrive i dati nella eeprom
        End Sub

        ''' <summary>
        ''' Sends only the four settings strings. Profiles are not sent and nothing is committed to
        ''' permanent memory.
        ''' </summary>
        Public Sub writeString()
            '1: inviare parametri principali di RadarA
            AT.RDW_Command("W08", &H8BA, radarA.byteConfAttivazione._stringa, False, False, "", 3000, -1)
            AT.RDW_Command("W08", &H8E6, radarA.byteConfSwitch._stringa, False, False, "", 3000, -1)
            '4: inviare parametri principali di RadarB
            AT.RDW_Command("W08", &H8BE, radarB.byteConfAttivazione._stringa, False, False, "", 3000, -1)
            AT.RDW_Command("W08", &H8EA, radarB.byteConfSwitch._stringa, False, False, "", 3000, -1)
        End Sub

    End Class

    Public Class Line
        Function DistanceBetween(X1 As Single, Y1 As Single, X2 As Single, Y2 As Single) As Single
            ' For example, (0,0) to (3,4) gives 5.
            Return Math.Sqrt((Math.Pow(Math.Abs(X2 - X1), 2)) + (Math.Pow(Math.Abs(Y2 - Y1), 2)))
        End Function
        Sub New(ByVal starts As Point, ByVal ends As Point)
            Me._start = starts
            Me._end = ends
            ' The length is computed once here. Later changes to _start or _end do not update
            ' _lenght.
            Me._lenght = Me.DistanceBetween(Me._start.X, Me._start.Y, Me._end.X, Me._end.Y)
        End Sub


        Property _start As Point 'declaring variable of start point 
        Property _end As Point 'declaring variable of destination 
        Property _lenght As Double

    End Class

    Public Delegate Sub enableMeDelegate(ByVal abilita As Boolean, ByVal src As Control)

    ''' <summary>
    ''' Abilita o disabilita src; senza src i pannelli di lavoro della finestra, non il pannello
    ''' di attesa.
    ''' </summary>
    Public Sub enableMe(ByVal abilita As Boolean, Optional ByVal src As Control = Nothing)
        If Me.InvokeRequired Then
            Me.Invoke(New enableMeDelegate(AddressOf enableMe), abilita, src)
        ElseIf src Is Nothing Then
            Panel2.Enabled = abilita
            PanelConf.Enabled = abilita
        Else
            src.Enabled = abilita
        End If
    End Sub

End Class
