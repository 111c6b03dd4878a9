Namespace RaceTab
Public Class Sprint8
    Public Shared Function HexToStr(ByVal d As Byte) As String
        ' Pads single-digit values, e.g. 5 becomes "05".
        Return Right("00" & Hex(d), 2)
    End Function

    Public Shared Function BCDtoASCII(ByVal bcd As Byte) As String
        Return Hex(bcd \ 16) & Hex(bcd And &HF)
    End Function

    Public Shared Function isData(ByVal b As Byte) As Boolean
        ' True only when both nibbles are 0-9, a valid packed-decimal byte; finish and select
        ' codes fail this because their high nibble is A or B.
        Return ((b \ 16) < 10) And ((b Mod 16) < 10)
    End Function

    Public Shared Function isFinish(ByVal b As Byte) As Boolean
        Return ((b >= 161) And (b <= 168))
    End Function

    Public Shared Function isSelect(ByVal b As Byte) As Boolean
        Return ((b >= 177) And (b <= 184))
    End Function

    Public Shared Function ByteToHex(ByVal comByte() As Byte) As String
        'create the new string
        Dim builder As String = ""
        'loop through each byte in the array
        For Each data As Byte In comByte
            ' Every byte adds a trailing space, so output ends with one; an empty array gives "".
            builder &= Convert.ToString(data, 16).PadLeft(2, "0"c).PadRight(3, " "c) 'convert the byte to a string and add it to the result
        Next
        'return the converted value
        Return builder.ToUpper
    End Function

End Class
End Namespace
