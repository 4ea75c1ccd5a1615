''' <summary>
''' The small window shown while OpenDoc loads a file.
''' </summary>
Public Class formControl
End Class
