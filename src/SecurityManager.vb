Imports System.Management

Class SecurityManager

    ''' <summary>
    ''' Folds the MAC address of the last IP-enabled adapter into a number; with no such adapter the
    ''' string stays empty and the result is 0.
    ''' </summary>
    Function GetSerial() As Int64
        Dim mc As New ManagementClass("Win32_NetworkAdapterConfiguration")
        Dim strMacAddress As String = ""
        Dim moc = mc.GetInstances()

        For Each mo As ManagementObject In moc
            If CBool(mo("IPEnabled")) Then
                strMacAddress = mo("MacAddress").ToString()
            End If
        Next
        mc.Dispose()
        Dim serial As Int64 = 0
        Dim i As Integer = 1
        For Each c As Char In strMacAddress
            If Char.IsDigit(c) Then
                ' Each step doubles the running total and adds the hex digit's value times twice
                ' its position, so "0A" gives 0, then 0+0+10*4 = 40; separators such as colons add
                ' nothing but still advance i.
                serial += serial + Int32.Parse(c) * (i * 2)
            ElseIf Char.IsLetter(c) Then
                Select Case c.ToString().ToUpper()
                    Case "A"
                        serial += serial + 10 * (i * 2)
                    Case "B"
                        serial += serial + 11 * (i * 2)
                    Case "C"
                        serial += serial + 12 * (i * 2)
                    Case "D"
                        serial += serial + 13 * (i * 2)
                    Case "E"
                        serial += serial + 14 * (i * 2)
                    Case "F"
                        serial += serial + 15 * (i * 2)
                End Select
            End If
            i = i + 1
        Next
        Return serial
    End Function

    Public Function CheckKey(key As Int64) As Boolean
        Dim serial As Int64 = GetSerial()
        ' The quarter of the current date (1 to 4) makes the divisor 2 to 5, so the matching key
        ' changes each quarter.
        Dim check As Int64 = Int(serial * serial + 53 / serial + 113 * (serial / (DatePart("q", Now) + 1)))
        Return check = key
    End Function

End Class
