' Groups Form1's radar configuration into nested classes that move single values between fields
' and numbered addresses through AT.RDW_Command. An "R07" call's result fills a field, and a "W07"
' call sends the field back to the same address. Each save method ends with one "L02" call, so a
' class's load and save methods must list the same addresses. RadarBasicSettings takes the radar
' index from Form1's ComboBoxSelRadar to place 22 yellow and red values in that radar's block,
' while its node and normal-mode values sit at fixed addresses. The container class joins four
' per-radar profile holders, a list over them, and one shared RadarBasicSettings.
Imports System
Imports System.Net.Sockets
Imports Microsoft.VisualBasic.Logging
Imports Microsoft.Win32


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Partial Public Class RadarSettings

        ''' <summary>
        ''' Fills twelve fields from R07 results: seven at consecutive addresses &amp;H900 to
        ''' &amp;H906, four at &amp;H8B0 plus 6 to 9, and one at &amp;H89F. All the calls share one
        ''' Try, so if a call throws, the fields after it keep their previous values, and the
        ''' exception goes only to FunzioniVarie.AggiornaLog, never to the caller.
        ''' </summary>
        Public Sub loadParametri()
            Try
                ' Each read passes the command, an Integer address sum, an empty value, two False
                ' flags, an empty string, 3000 and -1. Across this file, only the command, address
                ' and value differ between calls.
                _rele1RadarByteConf = AT.RDW_Command("R07", 0 + &H900, "", False, False, "", 3000, -1)
                _rele2RadarByteConf = AT.RDW_Command("R07", 1 + &H900, "", False, False, "", 3000, -1)
                _rele3RadarByteConf = AT.RDW_Command("R07", 2 + &H900, "", False, False, "", 3000, -1)
                _etsBuzRadarByteConf = AT.RDW_Command("R07", 3 + &H900, "", False, False, "", 3000, -1)
                _etsRedLightRadarByteConf = AT.RDW_Command("R07", 4 + &H900, "", False, False, "", 3000, -1)
                _etsYellowLightRadarByteConf = AT.RDW_Command("R07", 5 + &H900, "", False, False, "", 3000, -1)
                _etsGreenLightRadarByteConf = AT.RDW_Command("R07", 6 + &H900, "", False, False, "", 3000, -1)
                ' The inverse flags are not in field order: front is 7 + &H8B0 = &H8B7, and back
                ' is 6 + &H8B0 = &H8B6, just below it. saveParametri uses the same pairing, so a
                ' changed address must be changed in both methods.
                _radarFrontInverse = AT.RDW_Command("R07", 7 + &H8B0, "", False, False, "", 3000, -1)
                _radarBackInverse = AT.RDW_Command("R07", 6 + &H8B0, "", False, False, "", 3000, -1)
                ' Radars 3 and 4 continue the group at &H8B8 and &H8B9, right after front at
                ' &H8B7.
                _radar3Inverse = AT.RDW_Command("R07", 8 + &H8B0, "", False, False, "", 3000, -1)
                _radar4Inverse = AT.RDW_Command("R07", 9 + &H8B0, "", False, False, "", 3000, -1)
                _etsLedTower = AT.RDW_Command("R07", &H89F, "", False, False, "", 3000, -1)
            Catch ex As Exception
                FunzioniVarie.AggiornaLog(ex)
            End Try
        End Sub
        ''' <summary>
        ''' Sends the twelve fields back with W07 in the order loadParametri read them, with the
        ''' field itself as the value argument where the load passes an empty string. A throw stops
        ''' the sequence: earlier writes have already been sent, later ones are skipped, and the
        ''' exception is logged, not raised.
        ''' </summary>
        Public Sub saveParametri()
            Try
                AT.RDW_Command("W07", 0 + &H900, _rele1RadarByteConf, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 1 + &H900, _rele2RadarByteConf, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 2 + &H900, _rele3RadarByteConf, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 3 + &H900, _etsBuzRadarByteConf, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 4 + &H900, _etsRedLightRadarByteConf, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 5 + &H900, _etsYellowLightRadarByteConf, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 6 + &H900, _etsGreenLightRadarByteConf, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 7 + &H8B0, _radarFrontInverse, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 6 + &H8B0, _radarBackInverse, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 8 + &H8B0, _radar3Inverse, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 9 + &H8B0, _radar4Inverse, False, False, "", 3000, -1)
                AT.RDW_Command("W07", &H89F, _etsLedTower, False, False, "", 3000, -1)
                ' L02 takes no address or value and runs only after every W07 above has returned
                ' without throwing.
                AT.RDW_Command("L02", "", "", False, False, "", 3000, -1)
            Catch ex As Exception
                FunzioniVarie.AggiornaLog(ex)
            End Try
        End Sub

    End Class

    ''' <summary>
    ''' Holds, as Byte fields, one radar's 11 yellow and 11 red bytes, three node bytes and four
    ''' normal-mode bytes. The yellow and red fields belong to whichever radar ComboBoxSelRadar
    ''' showed at the last loadParametri. Changing the selection before saveParametri therefore
    ''' writes these values into the newly selected radar's block.
    ''' </summary>
    Public Class RadarBasicSettings

        Private _yellow1 As Byte
        Private _yellow2 As Byte
        Private _yellow3 As Byte
        Private _yellow4 As Byte
        Private _yellow5 As Byte
        Private _yellow6 As Byte
        Private _yellow7 As Byte
        Private _yellow8 As Byte
        Private _yellow9 As Byte
        Private _yellow10 As Byte
        Private _yellow11 As Byte
        Private _red1 As Byte
        Private _red2 As Byte
        Private _red3 As Byte
        Private _red4 As Byte
        Private _red5 As Byte
        Private _red6 As Byte
        Private _red7 As Byte
        Private _red8 As Byte
        Private _red9 As Byte
        Private _red10 As Byte
        Private _red11 As Byte
        Private _nodoBack As Byte
        Private _nodoFront As Byte
        Private _nodoTorretta As Byte

        ''' <summary>
        ''' These four are filled and sent only by loadNormalModeParametri and
        ''' saveNormalModeParametri, never by loadParametri or saveParametri.
        ''' </summary>
        Private _normalModeRearRed As Byte
        Private _normalModeRearYel As Byte
        Private _normalModeFrontRed As Byte
        Private _normalModeFrontYel As Byte

        ''' <summary>
        ''' An Integer property over a Byte field. With Visual Basic's default overflow checking,
        ''' setting a value below 0 or above 255 raises OverflowException in the setter. The getter
        ''' widens the stored byte, so 200 reads back as 200.
        ''' </summary>
        Public Property NormalModeRearRed As Integer
            Get
                Return _normalModeRearRed
            End Get
            Set(value As Integer)
                _normalModeRearRed = value
            End Set
        End Property

        Public Property NormalModeRearYel As Integer
            Get
                Return _normalModeRearYel
            End Get
            Set(value As Integer)
                _normalModeRearYel = value
            End Set
        End Property

        Public Property NormalModeFrontRed As Integer
            Get
                Return _normalModeFrontRed
            End Get
            Set(value As Integer)
                _normalModeFrontRed = value
            End Set
        End Property

        Public Property NormalModeFrontYel As Integer
            Get
                Return _normalModeFrontYel
            End Get
            Set(value As Integer)
                _normalModeFrontYel = value
            End Set
        End Property

        ''' <summary>
        ''' Like the normal-mode properties, NodoBack, NodoFront and NodoTorretta expose Byte
        ''' storage as Integer, so the same 0 to 255 limit applies when setting them.
        ''' </summary>
        Public Property NodoBack As Integer
            Get
                Return _nodoBack
            End Get
            Set(value As Integer)
                _nodoBack = value
            End Set
        End Property

        Public Property NodoFront As Integer
            Get
                Return _nodoFront
            End Get
            Set(value As Integer)
                _nodoFront = value
            End Set
        End Property

        Public Property NodoTorretta As Integer
            Get
                Return _nodoTorretta
            End Get
            Set(value As Integer)
                _nodoTorretta = value
            End Set
        End Property

        ''' <summary>
        ''' Yellow1 and Yellow2 are typed Integer while Yellow3 to Yellow11 are typed Byte. For the
        ''' first two the conversion to Byte happens inside the setter; for the rest it happens at
        ''' the caller, before the setter runs.
        ''' </summary>
        Public Property Yellow1 As Integer
            Get
                Return _yellow1
            End Get
            Set(value As Integer)
                _yellow1 = value
            End Set
        End Property

        Public Property Yellow2 As Integer
            Get
                Return _yellow2
            End Get
            Set(value As Integer)
                _yellow2 = value
            End Set
        End Property

        Public Property Yellow3 As Byte
            Get
                Return _yellow3
            End Get
            Set(value As Byte)
                _yellow3 = value
            End Set
        End Property

        Public Property Yellow4 As Byte
            Get
                Return _yellow4
            End Get
            Set(value As Byte)
                _yellow4 = value
            End Set
        End Property

        Public Property Yellow5 As Byte
            Get
                Return _yellow5
            End Get
            Set(value As Byte)
                _yellow5 = value
            End Set
        End Property

        Public Property Yellow6 As Byte
            Get
                Return _yellow6
            End Get
            Set(value As Byte)
                _yellow6 = value
            End Set
        End Property

        Public Property Yellow7 As Byte
            Get
                Return _yellow7
            End Get
            Set(value As Byte)
                _yellow7 = value
            End Set
        End Property

        Public Property Yellow8 As Byte
            Get
                Return _yellow8
            End Get
            Set(value As Byte)
                _yellow8 = value
            End Set
        End Property

        Public Property Yellow9 As Byte
            Get
                Return _yellow9
            End Get
            Set(value As Byte)
                _yellow9 = value
            End Set
        End Property

        Public Property Yellow10 As Byte
            Get
                Return _yellow10
            End Get
            Set(value As Byte)
                _yellow10 = value
            End Set
        End Property

        Public Property Yellow11 As Byte
            Get
                Return _yellow11
            End Get
            Set(value As Byte)
                _yellow11 = value
            End Set
        End Property

        ''' <summary>
        ''' Red1 to Red11 map in order to offsets 11 to 21 of the selected radar's block in
        ''' loadParametri and saveParametri, just as Yellow1 to Yellow11 map to offsets 0 to 10.
        ''' </summary>
        Public Property Red1 As Byte
            Get
                Return _red1
            End Get
            Set(value As Byte)
                If value > 255 Then
                    _red1 = 255
                ElseIf value < 0 Then
                    _red1 = 0
                Else
                    _red1 = value
                End If
            End Set
        End Property

        Public Property Red2 As Byte
            Get
                Return _red2
            End Get
            Set(value As Byte)
                If value > 255 Then
                    _red2 = 255
                ElseIf value < 0 Then
                    _red2 = 0
                Else
                    _red2 = value
                End If
            End Set
        End Property

        Public Property Red3 As Byte
            Get
                Return _red3
            End Get
            Set(value As Byte)
                If value > 255 Then
                    _red3 = 255
                ElseIf value < 0 Then
                    _red3 = 0
                Else
                    _red3 = value
                End If
            End Set
        End Property

        Public Property Red4 As Byte
            Get
                Return _red4
            End Get
            Set(value As Byte)
                If value > 255 Then
                    _red4 = 255
                ElseIf value < 0 Then
                    _red4 = 0
                Else
                    _red4 = value
                End If
            End Set
        End Property

        Public Property Red5 As Byte
            Get
                Return _red5
            End Get
            Set(value As Byte)
                If value > 255 Then
                    _red5 = 255
                ElseIf value < 0 Then
                    _red5 = 0
                Else
                    _red5 = value
                End If
            End Set
        End Property

        Public Property Red6 As Byte
            Get
                Return _red6
            End Get
            Set(value As Byte)
                If value > 255 Then
                    _red6 = 255
                ElseIf value < 0 Then
                    _red6 = 0
                Else
                    _red6 = value
                End If
            End Set
        End Property

        Public Property Red7 As Byte
            Get
                Return _red7
            End Get
            Set(value As Byte)
                If value > 255 Then
                    _red7 = 255
                ElseIf value < 0 Then
                    _red7 = 0
                Else
                    _red7 = value
                End If
            End Set
        End Property

        Public Property Red8 As Byte
            Get
                Return _red8
            End Get
            Set(value As Byte)
                If value > 255 Then
                    _red8 = 255
                ElseIf value < 0 Then
                    _red8 = 0
                Else
                    _red8 = value
                End If
            End Set
        End Property

        Public Property Red9 As Byte
            Get
                Return _red9
            End Get
            Set(value As Byte)
                If value > 255 Then
                    _red9 = 255
                ElseIf value < 0 Then
                    _red9 = 0
                Else
                    _red9 = value
                End If
            End Set
        End Property

        Public Property Red10 As Byte
            Get
                Return _red10
            End Get
            Set(value As Byte)
                If value > 255 Then
                    _red10 = 255
                ElseIf value < 0 Then
                    _red10 = 0
                Else
                    _red10 = value
                End If
            End Set
        End Property

        Public Property Red11 As Byte
            Get
                Return _red11
            End Get
            Set(value As Byte)
                If value > 255 Then
                    _red11 = 255
                ElseIf value < 0 Then
                    _red11 = 0
                Else
                    _red11 = value
                End If
            End Set
        End Property


        ''' <summary>
        ''' Reads the four normal-mode bytes at &amp;H8CA to &amp;H8CD. Each pair puts yellow at the
        ''' even address and red at the next one: rear yellow &amp;H8CA, rear red &amp;H8CB, front
        ''' yellow &amp;H8CC, front red &amp;H8CD. The "0 +" leaves each address unchanged. If a
        ''' call throws, the remaining fields keep their old values and the exception is only
        ''' logged.
        ''' </summary>
        Public Sub loadNormalModeParametri()
            Try
                _normalModeRearRed = AT.RDW_Command("R07", 0 + &H8CB, "", False, False, "", 3000, -1)
                _normalModeRearYel = AT.RDW_Command("R07", 0 + &H8CA, "", False, False, "", 3000, -1)
                _normalModeFrontRed = AT.RDW_Command("R07", 0 + &H8CD, "", False, False, "", 3000, -1)
                _normalModeFrontYel = AT.RDW_Command("R07", 0 + &H8CC, "", False, False, "", 3000, -1)
            Catch ex As Exception
                FunzioniVarie.AggiornaLog(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Writes the same four addresses in the same order as loadNormalModeParametri, then sends
        ''' L02. Like the other save methods, it stops at the first exception, skips L02 and logs
        ''' the exception.
        ''' </summary>
        Public Sub saveNormalModeParametri()
            Try
                AT.RDW_Command("W07", 0 + &H8CB, _normalModeRearRed, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 0 + &H8CA, _normalModeRearYel, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 0 + &H8CD, _normalModeFrontRed, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 0 + &H8CC, _normalModeFrontYel, False, False, "", 3000, -1)
                AT.RDW_Command("L02", "", "", False, False, "", 3000, -1)
            Catch ex As Exception
                FunzioniVarie.AggiornaLog(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Reads the three node bytes and the 22 yellow and red bytes of the radar selected in
        ''' ComboBoxSelRadar on the default Form1 instance.
        ''' </summary>
        Public Sub loadParametri()

            ' With nothing selected the index is -1, which would put the block at &H908 - &H16 =
            ' &H8F2. Forcing index 0 picks radar 0, changes the visible selection and raises the
            ' combo's SelectedIndexChanged event. This check runs outside the Try, so an exception
            ' from the combo box reaches the caller here, unlike in saveParametri.
            If My.Forms.Form1.ComboBoxSelRadar.SelectedIndex = -1 Then
                My.Forms.Form1.ComboBoxSelRadar.SelectedIndex = 0
            End If
            ' The index is captured once, so every address below uses the same radar even if the
            ' selection changes during the reads. Valid indexes are 0 to 3: index 4 would start at
            ' &H908 + &H58 = &H960, the tower node's own address.
            Dim radar As Integer = My.Forms.Form1.ComboBoxSelRadar.SelectedIndex


            Try

                ' The node bytes do not depend on the radar: back and front are at &H8FC and
                ' &H8FD, and the tower is at &H960, whatever the selection. Loading any radar
                ' therefore refreshes all three.
                _nodoBack = AT.RDW_Command("R07", 0 + &H8FC, "", False, False, "", 3000, -1)
                _nodoFront = AT.RDW_Command("R07", 1 + &H8FC, "", False, False, "", 3000, -1)
                _nodoTorretta = AT.RDW_Command("R07", 0 + &H960, "", False, False, "", 3000, -1)

                ' Each radar owns a block of &H16 (22) bytes at &H908 + &H16 * radar. Offsets 0
                ' to 21 fill that block exactly: yellow is at 0 to 10 and red at 11 to 21.
                ' Example: for radar 1, Red1 is at 11 + &H908 + 22 = &H929. The four blocks end
                ' just before the tower node at &H960.
                _yellow1 = AT.RDW_Command("R07", 0 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                _yellow2 = AT.RDW_Command("R07", 1 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                _yellow3 = AT.RDW_Command("R07", 2 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                _yellow4 = AT.RDW_Command("R07", 3 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                _yellow5 = AT.RDW_Command("R07", 4 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                _yellow6 = AT.RDW_Command("R07", 5 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                _yellow7 = AT.RDW_Command("R07", 6 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                _yellow8 = AT.RDW_Command("R07", 7 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                _yellow9 = AT.RDW_Command("R07", 8 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                _yellow10 = AT.RDW_Command("R07", 9 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                _yellow11 = AT.RDW_Command("R07", 10 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                _red1 = AT.RDW_Command("R07", 11 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                _red2 = AT.RDW_Command("R07", 12 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                _red3 = AT.RDW_Command("R07", 13 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                _red4 = AT.RDW_Command("R07", 14 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                _red5 = AT.RDW_Command("R07", 15 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                _red6 = AT.RDW_Command("R07", 16 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                _red7 = AT.RDW_Command("R07", 17 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                _red8 = AT.RDW_Command("R07", 18 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                _red9 = AT.RDW_Command("R07", 19 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                _red10 = AT.RDW_Command("R07", 20 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
                ' A throw partway through leaves this radar's earlier values mixed with later
                ' fields from the previous load, possibly of another radar.
                _red11 = AT.RDW_Command("R07", 21 + &H908 + (&H16 * radar), "", False, False, "", 3000, -1)
            Catch ex As Exception
                FunzioniVarie.AggiornaLog(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Writes the node bytes, then the 22 bytes into the block of the radar selected now, which
        ''' must be the one that was loaded, and then sends L02. Here the index check sits inside
        ''' the Try, so a combo box exception is logged too and no write takes place.
        ''' </summary>
        Public Sub saveParametri()
            Try

                If My.Forms.Form1.ComboBoxSelRadar.SelectedIndex = -1 Then
                    My.Forms.Form1.ComboBoxSelRadar.SelectedIndex = 0
                End If
                Dim radar As Integer = My.Forms.Form1.ComboBoxSelRadar.SelectedIndex

                'a seconda del radar chiamo i parametri salvati
                AT.RDW_Command("W07", 0 + &H8FC, _nodoBack, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 1 + &H8FC, _nodoFront, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 0 + &H960, _nodoTorretta, False, False, "", 3000, -1)

                AT.RDW_Command("W07", 0 + &H908 + (&H16 * radar), _yellow1, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 1 + &H908 + (&H16 * radar), _yellow2, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 2 + &H908 + (&H16 * radar), _yellow3, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 3 + &H908 + (&H16 * radar), _yellow4, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 4 + &H908 + (&H16 * radar), _yellow5, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 5 + &H908 + (&H16 * radar), _yellow6, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 6 + &H908 + (&H16 * radar), _yellow7, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 7 + &H908 + (&H16 * radar), _yellow8, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 8 + &H908 + (&H16 * radar), _yellow9, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 9 + &H908 + (&H16 * radar), _yellow10, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 10 + &H908 + (&H16 * radar), _yellow11, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 11 + &H908 + (&H16 * radar), _red1, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 12 + &H908 + (&H16 * radar), _red2, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 13 + &H908 + (&H16 * radar), _red3, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 14 + &H908 + (&H16 * radar), _red4, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 15 + &H908 + (&H16 * radar), _red5, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 16 + &H908 + (&H16 * radar), _red6, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 17 + &H908 + (&H16 * radar), _red7, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 18 + &H908 + (&H16 * radar), _red8, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 19 + &H908 + (&H16 * radar), _red9, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 20 + &H908 + (&H16 * radar), _red10, False, False, "", 3000, -1)
                AT.RDW_Command("W07", 21 + &H908 + (&H16 * radar), _red11, False, False, "", 3000, -1)
                ' L02 follows the 25 writes above and is skipped if any of them throws.
                AT.RDW_Command("L02", "", "", False, False, "", 3000, -1)
            Catch ex As Exception
                FunzioniVarie.AggiornaLog(ex)
            End Try

        End Sub
    End Class

    ''' <summary>
    ''' Pairs the profiloSwitchRadar instances built with 0 and 1, and loadProfili and saveProfili
    ''' always call the first before the second. Neither method catches exceptions, so one thrown by
    ''' the first call prevents the second and reaches the caller.
    ''' </summary>
    Public Class radarOfficialSettingsType 'serve per tenere assieme i due byte di ogni profilo switch
        Public byteConfAttivazione As New profiloSwitchRadar(0)
        Public byteConfSwitch As New profiloSwitchRadar(1)
        Public Sub loadProfili()
            'carico i parametri dei profili nelle rispettive classi 
            byteConfAttivazione.LoadParametri()
            byteConfSwitch.LoadParametri()

        End Sub
        ''' <summary>
        ''' Sends from the same two objects that loadProfili fills, so calling it without a prior
        ''' load sends whatever the two objects hold since construction.
        ''' </summary>
        Public Sub saveProfili()
            'Salvo i parametri dei profili dalle classi al radar 
            byteConfAttivazione.SalvaParametri()
            byteConfSwitch.SalvaParametri()

        End Sub
    End Class
    Partial Public Class radarofficialContainerSettingsType
        Public radarA As New radarOfficialSettingsType
        Public radarB As New radarOfficialSettingsType
        Public radarC As New radarOfficialSettingsType
        Public radarD As New radarOfficialSettingsType
        ''' <summary>
        ''' One RadarBasicSettings is shared by all four radars. Its yellow and red values follow
        ''' ComboBoxSelRadar rather than any position in radars.
        ''' </summary>
        Public distanze As New RadarBasicSettings
        ''' <summary>
        ''' The instance fields above are initialised first, in declaration order, so this list
        ''' holds those same four objects: radars(0) is radarA and radars(3) is radarD. Declaring
        ''' radars above them would fill it with Nothing.
        ''' </summary>
        Public radars As New List(Of radarOfficialSettingsType) From {radarA, radarB, radarC, radarD}
    End Class


End Class
