Public Class KeyGenerator


    Public Function GenerateKey(ByVal serial As Long) As Long

        Dim x As Long = serial

        ' "/" divides as Double. For example, serial 4 gives 16 + 13.25 + 113 = 142.25, returned
        ' as 142.
        Return x * x + 53 / x + 113 * (x / 4)

    End Function
End Class
