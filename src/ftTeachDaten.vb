''' <summary>
''' Daten des Programms, die ftTeachMain in ftTeachDaten.XML liest und schreibt.
''' Eintrag 0 der Listen ist jeweils der aktuelle Satz, die folgenden sind die gespeicherten.
''' </summary>
Public Class ftTeachDaten
    Public FormLeft As Integer = 100
    Public FormTop As Integer = 100
    Public RobModelle() As RobSatz
    Public IntModelle() As IntSatz

    Public Sub New()
        Dim greifer As New RobSatz
        greifer.Name = "IR-G"
        greifer.Typ = RobType.Greifer
        greifer.Text = "Industry Robot mit Greifer"
        greifer.SauleMax = 150
        greifer.ArmHMax = 100
        greifer.ArmVMax = 80
        greifer.GreiferMax = 20

        Dim magnet As RobSatz = greifer
        magnet.Name = "IR-M"
        magnet.Typ = RobType.Magnet
        magnet.Text = "Industry Robot mit Magnet"
        magnet.GreiferMax = 0
        RobModelle = New RobSatz() {greifer, greifer, magnet}

        Dim usb As New IntSatz
        usb.Typ = FishFace40.IFTypen.UsbIF
        usb.PortNr = 0
        usb.SerialNr = 1
        usb.FirmwareVersion = ""

        Dim com As New IntSatz
        com.Typ = FishFace40.IFTypen.SeriellIF
        com.PortNr = 1
        com.FirmwareVersion = ""
        IntModelle = New IntSatz() {usb, usb, com}
    End Sub
End Class
