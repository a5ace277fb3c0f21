' Stand-in for the hardware protection key library (class Superpro). No key is attached here:
' the program only constructs it, and it grants nothing.

Namespace Global

    Public Class Superpro
    End Class

End Namespace
