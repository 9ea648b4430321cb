''' <summary>
''' The drill of wariai2: Form2 as it is, with a default instance and a TextBox3 of its own for seiseki.
''' </summary>
Public Class Form3
    Inherits Form2
End Class
