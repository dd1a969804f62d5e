''' <summary>
''' Holds byte patterns as arrays of two-character hex strings. GetBUFF fills Active, Ambient,
''' Duration, Id and Amplifier by cutting each constant string into consecutive pairs. Each loop
''' bound equals its array's upper bound and the string's pair count minus one, so every pair is
''' used. GetYaoID fills YaoShuiID by hand. Until the matching function runs, the elements hold
''' Nothing.
''' </summary>
Module ModuleBuff
    Public YaoShuiID(23) As String
    'Active Ambient Duration Id
    Public Active(19) As String
    Public Ambient(10) As String
    Public Duration(14) As String
    Public Id(5) As String
    Public Amplifier(10) As String

    Public Function GetBUFF()
        Dim st As String = "4163746976654566666563747376000000017F00"
        For i = 0 To 19
            ' Element i takes characters 2i+1 and 2i+2. Example: i = 0 takes characters 1 to 2,
            ' and i = 19 takes 39 to 40, the last pair of the 40-character string.
            Active(i) = Mid(st, 2 * i + 1, 2)
        Next

        st = "07416D6269656E74007D00"
        For i = 0 To 10
            Ambient(i) = Mid(st, 2 * i + 1, 2)
        Next

        st = "084475726174696F6E0000014B7F00"
        For i = 0 To 14
            Duration(i) = Mid(st, 2 * i + 1, 2)
        Next

        st = "024964107F00"
        For i = 0 To 5
            Id(i) = Mid(st, 2 * i + 1, 2)
        Next

        st = "09416D706C696669657200"
        For i = 0 To 10
            Amplifier(i) = Mid(st, 2 * i + 1, 2)
        Next

        Return 0
    End Function

    Public Function GetYaoID()
        YaoShuiID(0) = "13"
        YaoShuiID(1) = "10"
        YaoShuiID(2) = "08"
        YaoShuiID(3) = "01"
        YaoShuiID(4) = "0E"
        YaoShuiID(5) = "0D"
        YaoShuiID(6) = "05"
        YaoShuiID(7) = "0A"
        YaoShuiID(8) = "0B"
        YaoShuiID(9) = "0C"
        YaoShuiID(10) = "03"
        YaoShuiID(11) = "17"
        YaoShuiID(12) = "06"
        YaoShuiID(13) = "15"
        YaoShuiID(14) = "16"
        YaoShuiID(15) = "02"
        YaoShuiID(16) = "04"
        YaoShuiID(17) = "07"
        YaoShuiID(18) = "09"
        YaoShuiID(19) = "0F"
        YaoShuiID(20) = "11"
        YaoShuiID(21) = "12"
        YaoShuiID(22) = "13"
        YaoShuiID(23) = "14"
        Return 0
    End Function

End Module
