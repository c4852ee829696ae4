''' <summary>
''' Declares the form class with no fields, handlers or logic here.
''' </summary>
Public Class Form2

End Class
