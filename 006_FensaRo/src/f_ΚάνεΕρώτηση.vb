''' <summary>
''' Declares an empty class that adds no members or behaviour.
''' </summary>
Public Class f_ΚάνεΕρώτηση

End Class
