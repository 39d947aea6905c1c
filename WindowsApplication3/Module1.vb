''' <summary>
''' Holds public values shared across the whole project; integers start at zero and fName at Nothing
''' until assigned.
''' </summary>
Module Module1
    Public velocidad As Integer
    Public pitch As Integer
    Public maxvelocidad As Integer
    Public maxpitch As Integer
    Public minvelocidad As Integer
    Public minpitch As Integer
    Public fName As String
    Public nengines As Integer
    Public engineActual As Integer
End Module
