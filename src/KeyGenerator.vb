''' <summary>
''' Derives a Long key from a serial by one floating-point formula.
''' </summary>
Public Class KeyGenerator


    Public Function GenerateKey(ByVal serial As Long) As Long

        Return serial * serial + 53 / serial + 113 * (serial / 4)

    End Function
End Class
