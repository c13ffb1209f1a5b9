''' <summary>
''' Byte constants for three clock modes: winter, summer and automatic.
''' </summary>
Class cClock
    Public Const Winter As Byte = 0
    Public Const Summer As Byte = 1
    Public Const Auto As Byte = 2
End Class
