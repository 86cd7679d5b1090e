''' <summary>
''' A Structure, so assigning a RobSatz copies all its fields, and changing the copy leaves the
''' source entry untouched.
''' </summary>
Public Structure RobSatz
    ''' <summary>
    ''' Name des Robotschnitts
    ''' </summary>
    Public Name As String

    ''' <summary>
    ''' Typ des Robotschnitt
    ''' </summary>
    Public Typ As Integer

    ''' <summary>
    ''' Text für Auswahlfenster
    ''' </summary>
    Public Text As String


    ''' <summary>
    ''' Maximale Position der Säule in Inkrementen
    ''' Nach oben und unten
    ''' </summary>
    Public SauleMax As Integer

    ''' <summary>
    ''' Maximale Position des Horizontalen Arms
    ''' Nach oben und unten
    ''' </summary>
    Public ArmHMax As Integer

    ''' <summary>
    ''' Maximale Position des Vertikalen Arms
    ''' Nach oben und unten
    ''' </summary>
    Public ArmVMax As Integer

    ''' <summary>
    ''' Maximale Position des Greifers
    ''' Nach oben und unten
    ''' </summary>
    Public GreiferMax As Integer

End Structure
