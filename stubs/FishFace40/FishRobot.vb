' Stand-in for the robot interface library FishFace40 and the robot device behind it:
' a simulated interface whose four motors count one impulse a step towards their targets.
Imports System.Windows.Forms

Public Class FishRobot
    ''' <summary>
    ''' Millisekunden je Impuls
    ''' </summary>
    Private Const Takt As Integer = 5

    Public Event PositionChange(ByVal sender As Object, ByVal ActPositions() As Integer)

    Public MotCntl(3) As Motor
    ''' <summary>
    ''' True hält eine laufende Fahrt, Home-Fahrt oder Pause an
    ''' </summary>
    Public NotHalt As Boolean

    'Nothing, solange das Interface geschlossen ist
    Private Geraet As Device
    'Ausgänge der laufenden Motoren und der geschalteten Motoren, zwei Bits je Motor
    Private Laufend As Integer
    Private Geschaltet As Integer

    ''' <summary>
    ''' Jede Zeile: Motornummer (1 bis 4) und deren maximale Position
    ''' </summary>
    Public Sub New(ByVal params(,) As Integer)
        For m As Integer = 0 To 3
            MotCntl(m) = New Motor
        Next
        For z As Integer = 0 To params.GetLength(0) - 1
            MotCntl(params(z, 0) - 1).maxPos = params(z, 1)
        Next
    End Sub

    ''' <summary>
    ''' Interface an einem COM-Port öffnen; die beiden letzten Werte nutzt die Simulation nicht
    ''' </summary>
    Public Sub OpenInterface(ByVal typ As IFTypen, ByVal portNr As Integer, ByVal wert As Integer, ByVal flag As Boolean)
        Geraet = New Device(0)
    End Sub

    ''' <summary>
    ''' Interface über USB mit seiner Seriennummer öffnen
    ''' </summary>
    Public Sub OpenInterface(ByVal typ As IFTypen, ByVal serialNr As Integer, ByVal flag As Boolean)
        Geraet = New Device(serialNr)
    End Sub

    Public Sub CloseInterface()
        Geraet = Nothing
        Laufend = 0
        Geschaltet = 0
    End Sub

    Public ReadOnly Property ActDevice() As Device
        Get
            Return Geraet
        End Get
    End Property

    Public ReadOnly Property Outputs() As Integer
        Get
            Pruefen()
            Return Laufend Or Geschaltet
        End Get
    End Property

    Public Sub SetMotor(ByVal motor As Integer, ByVal wert As Integer)
        Pruefen()
        Geschaltet = Geschaltet And Not (3 << (2 * (motor - 1)))
        If wert <> 0 Then Geschaltet = Geschaltet Or (1 << (2 * (motor - 1)))
    End Sub

    Public Sub ClearMotors()
        Pruefen()
        Geschaltet = 0
    End Sub

    Public Sub MoveTo(ByVal saule As Integer, ByVal armH As Integer, ByVal armV As Integer)
        Fahren(saule, armH, armV, MotCntl(3).actPos)
    End Sub

    Public Sub MoveTo(ByVal saule As Integer, ByVal armH As Integer, ByVal armV As Integer, ByVal greifer As Integer)
        Fahren(saule, armH, armV, greifer)
    End Sub

    Public Sub MoveHome()
        Fahren(0, 0, 0, 0)
    End Sub

    Public Sub Pause(ByVal ms As Integer)
        Pruefen()
        Warten(ms)
    End Sub

    ''' <summary>
    ''' Alle Motoren zugleich je einen Impuls auf ihr Ziel zu, bis alle stehen oder NotHalt
    ''' </summary>
    Private Sub Fahren(ByVal ParamArray ziele() As Integer)
        Pruefen()
        Do While Not NotHalt AndAlso Geraet IsNot Nothing
            Laufend = 0
            For m As Integer = 0 To 3
                Dim ziel As Integer = Math.Max(0, Math.Min(ziele(m), MotCntl(m).maxPos))
                If MotCntl(m).actPos < ziel Then
                    MotCntl(m).actPos += 1
                    Laufend = Laufend Or (1 << (2 * m))
                ElseIf MotCntl(m).actPos > ziel Then
                    MotCntl(m).actPos -= 1
                    Laufend = Laufend Or (2 << (2 * m))
                End If
            Next
            If Laufend = 0 Then Exit Do
            RaiseEvent PositionChange(Me, New Integer() {MotCntl(0).actPos, MotCntl(1).actPos, _
                MotCntl(2).actPos, MotCntl(3).actPos})
            Warten(Takt)
        Loop
        Laufend = 0
    End Sub

    Private Sub Warten(ByVal ms As Integer)
        Dim uhr As Stopwatch = Stopwatch.StartNew
        Do While uhr.ElapsedMilliseconds < ms AndAlso Not NotHalt
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        Loop
    End Sub

    Private Sub Pruefen()
        If Geraet Is Nothing Then Throw New FishFaceException("Interface ist nicht geöffnet")
    End Sub
End Class

Public Class Motor
    ''' <summary>
    ''' Position in Impulsen, 0 nach der Home-Fahrt
    ''' </summary>
    Public actPos As Integer
    Public maxPos As Integer
End Class

Public Class Device
    Public ReadOnly Firmware As String = "FishFace40 Stand-in 1.0"
    Public ReadOnly SerialNr As Integer

    Public Sub New(ByVal serialNr As Integer)
        Me.SerialNr = serialNr
    End Sub
End Class
