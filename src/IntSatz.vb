''' <summary>
''' Record for one interface connection; the connection dialog treats PortNr 0 as USB.
''' </summary>
Public Structure IntSatz
    Public Typ As FishFace40.IFTypen
    Public PortNr As Integer
    Public SerialNr As Integer
    Public FirmwareVersion As String
End Structure
