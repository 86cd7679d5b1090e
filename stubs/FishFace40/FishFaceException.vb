' Stand-in for the robot interface library FishFace40: the error of every failing call.
Public Class FishFaceException
    Inherits Exception

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class
