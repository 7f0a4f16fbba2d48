''' <summary>
''' Declares the status class, whose shown body defines no members.
''' </summary>
Public Class status

End Class
