''' <summary>
''' Art des Robotschnitts, in der Reihenfolge der Einträge von cboTyp in ftTeachModell
''' </summary>
Public Enum RobType
    Greifer = 0
    Magnet = 1
End Enum
