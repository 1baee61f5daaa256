' Keeps two groups of radar settings inside the form: a profile whose five on/off flags are packed
' into bits 0 to 4 of a number held as text, and a holder of byte settings for relays, light and
' buzzer outputs and radar inversion. The text is the shared state. LoadParametri reads flags out
' of StringaByteConf, so that string must be assigned first. SalvaParametri writes the flags back
' into it and then issues the L02 command, so flag changes must come before the save.
Imports System.IO.Ports

Partial Public Class Form1


    ''' <summary>
    ''' Stores the argument passed to New in numero, but no shown member reads that field back.
    ''' </summary>
    Public Class profiloSwitchRadar

        ''' <summary>
        ''' The backing fields are typed Object but only ever hold Boolean values, so each Boolean
        ''' property converts on get and set.
        ''' </summary>
        Private _optionOn As Object
        Private _IP1 As Object
        Private _IP2 As Object
        Private _IN1 As Object
        Private _IN2 As Object
        Private numero As Integer

        Public Property optionOn() As Boolean
            Get
                Return _optionOn
            End Get
            Set(ByVal value As Boolean)
                _optionOn = value
            End Set
        End Property

        Public Property IP1() As Boolean
            Get
                Return _IP1
            End Get
            Set(ByVal value As Boolean)
                _IP1 = value
            End Set
        End Property

        Public Property IP2() As Boolean
            Get
                Return _IP2
            End Get
            Set(ByVal value As Boolean)
                _IP2 = value
            End Set
        End Property

        Public Property IN1() As Boolean
            Get
                Return _IN1
            End Get
            Set(ByVal value As Boolean)
                _IN1 = value
            End Set
        End Property

        Public Property IN2() As Boolean
            Get
                Return _IN2
            End Get
            Set(ByVal value As Boolean)
                _IN2 = value
            End Set
        End Property


        ''' <summary>
        ''' Holds the packed flags as the decimal text of an integer, for example "9".
        ''' SalvaParametri rewrites it and LoadParametri reads it.
        ''' </summary>
        Public _stringa As String
        Public Property StringaByteConf() As String

            Get
                Return _stringa
            End Get

            Set(ByVal value As String)
                _stringa = value

            End Set

        End Property

        ''' <summary>
        ''' Every flag starts False. StringaByteConf stays Nothing until it is assigned or
        ''' SalvaParametri runs.
        ''' </summary>
        Public Sub New(ByVal x As Integer)

            _optionOn = False
            _IP1 = False
            _IP2 = False
            _IN1 = False
            _IN2 = False
            numero = x

        End Sub

        ''' <summary>
        ''' Unpacks the flags. The text in StringaByteConf is converted to a number before each
        ''' shift, and bit n sets one flag. For "5" (binary 101), optionOn and IP2 become True and
        ''' the other three become False.
        ''' </summary>
        Public Sub LoadParametri()

            Dim x As String = StringaByteConf

            ' Bit 0 maps to optionOn, bit 1 to IP1, bit 2 to IP2, bit 3 to IN1 and bit 4 to IN2.
            ' SalvaParametri uses the same order, so a save followed by a load gives back the same
            ' flags.
            _optionOn = CBool((x >> 0) And 1)
            _IP1 = CBool((x >> 1) And 1)
            _IP2 = CBool((x >> 2) And 1)
            _IN1 = CBool((x >> 3) And 1)
            _IN2 = CBool((x >> 4) And 1)

        End Sub

        Public Sub SalvaParametri()


            Try
                Dim x As Integer = 0
                ' CInt(True) is -1 in VB. Math.Abs turns it into 1, so the shift sets exactly one
                ' bit. Without it, -1 shifted left would set every higher bit as well.
                x = x Or Math.Abs(CInt(_optionOn)) << 0
                x = x Or Math.Abs(CInt(_IP1)) << 1
                x = x Or Math.Abs(CInt(_IP2)) << 2
                x = x Or Math.Abs(CInt(_IN1)) << 3
                x = x Or Math.Abs(CInt(_IN2)) << 4

                ' With optionOn and IN1 True, x is 1 Or 8, which is 9, so the string becomes "9".
                ' The L02 command is sent only after this update and only if nothing before it has
                ' thrown.
                _stringa = CStr(x)


                'aggiorna la stringa nel radar
                AT.RDW_Command("L02", "", "", False, False, "", 3000, -1)

            Catch ex As Exception

                ' Any exception from packing or from the command is passed to AggiornaLog. The
                ' method does not rethrow it, so callers cannot tell whether the save succeeded.
                AggiornaLog(ex)

            End Try
        End Sub

    End Class

End Class

Partial Public Class Form1

    Partial Public Class RadarSettings


        ''' <summary>
        ''' Each setting is a plain Byte that is stored and returned exactly as given. No range is
        ''' checked, and any bit meaning is left to the code that reads these values.
        ''' </summary>
        Private _rele1RadarByteConf As Byte
        Private _rele2RadarByteConf As Byte
        Private _rele3RadarByteConf As Byte

        Private _etsBuzRadarByteConf As Byte
        Private _etsRedLightRadarByteConf As Byte
        Private _etsYellowLightRadarByteConf As Byte
        Private _etsGreenLightRadarByteConf As Byte

        ''' <summary>
        ''' The inversion settings cover four radars, front, back, 3 and 4, each as its own byte.
        ''' </summary>
        Private _radarFrontInverse As Byte
        Private _radarBackInverse As Byte
        Private _radar3Inverse As Byte
        Private _radar4Inverse As Byte

        Private _etsLedTower As Byte

        ''' <summary>
        ''' Each property's getter and setter pass straight through to its private field.
        ''' </summary>
        Public Property RadarFrontInverse() As Byte
            Get
                Return _radarFrontInverse

            End Get
            Set(ByVal value As Byte)
                _radarFrontInverse = value

            End Set
        End Property
        Public Property RadarBackInverse() As Byte
            Get
                Return _radarBackInverse

            End Get
            Set(ByVal value As Byte)
                _radarBackInverse = value

            End Set
        End Property
        Public Property Radar3Inverse() As Byte
            Get
                Return _radar3Inverse

            End Get
            Set(ByVal value As Byte)
                _radar3Inverse = value

            End Set
        End Property

        Public Property Radar4Inverse() As Byte
            Get
                Return _radar4Inverse

            End Get
            Set(ByVal value As Byte)
                _radar4Inverse = value

            End Set
        End Property

        Public Property Rele1RadarByteConf() As Byte
            Get
                Return _rele1RadarByteConf

            End Get
            Set(ByVal value As Byte)
                _rele1RadarByteConf = value

            End Set
        End Property
        Public Property Rele2RadarByteConf() As Byte
            Get
                Return _rele2RadarByteConf

            End Get
            Set(ByVal value As Byte)
                _rele2RadarByteConf = value

            End Set
        End Property

        Public Property Rele3RadarByteConf() As Byte
            Get
                Return _rele3RadarByteConf

            End Get
            Set(ByVal value As Byte)
                _rele3RadarByteConf = value

            End Set
        End Property

        Public Property EtsBuzRadarByteConf() As Byte
            Get
                Return _etsBuzRadarByteConf

            End Get
            Set(ByVal value As Byte)
                _etsBuzRadarByteConf = value

            End Set
        End Property
        Public Property EtsRedLightRadarByteConf() As Byte
            Get
                Return _etsRedLightRadarByteConf

            End Get
            Set(ByVal value As Byte)
                _etsRedLightRadarByteConf = value

            End Set
        End Property
        Public Property EtsYellowLightRadarByteConf() As Byte
            Get
                Return _etsYellowLightRadarByteConf

            End Get
            Set(ByVal value As Byte)
                _etsYellowLightRadarByteConf = value

            End Set
        End Property

        Public Property EtsGreenLightRadarByteConf() As Byte
            Get
                Return _etsGreenLightRadarByteConf

            End Get
            Set(ByVal value As Byte)
                _etsGreenLightRadarByteConf = value

            End Set
        End Property

        ''' <summary>
        ''' Like the other settings, EtsLedTower accepts any byte from 0 to 255.
        ''' </summary>
        Public Property EtsLedTower() As Byte
            Get
                Return _etsLedTower

            End Get
            Set(ByVal value As Byte)
                _etsLedTower = value

            End Set
        End Property


    End Class

End Class
