' Stand-in for the robot interface library FishFace40: the interface kinds that it knows.
Public Enum IFTypen
    ''' <summary>Interface reached over a COM port</summary>
    SeriellIF
    ''' <summary>Interface reached over USB by its serial number</summary>
    UsbIF
End Enum
