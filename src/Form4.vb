''' <summary>
''' The drill of wariai3: Form2 as it is, with a default instance and a TextBox3 of its own for seiseki.
''' </summary>
Public Class Form4
    Inherits Form2
End Class
