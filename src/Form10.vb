''' <summary>
''' The drill of wariai6: Form2 as it is, with a default instance and a TextBox3 of its own for seiseki.
''' </summary>
Public Class Form10
    Inherits Form2
End Class
