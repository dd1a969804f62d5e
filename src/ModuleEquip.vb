''' <summary>
''' Sets module-wide Long values and fills myE with a 112-entry template, each entry a two-digit
''' upper-case hex string. Nothing here reads these fields, and GetMyE must run before any other
''' code uses them. Until then the Long fields are zero and every element of myE is Nothing. Calling
''' it again rewrites the same constants, so repeated calls change nothing.
''' </summary>
Module ModuleEquip

    Public Etag As Long
    Public Ecount As Long
    Public Eench As Long
    Public Ebegin As Long
    Public Eend As Long
    Public Equa As Long

    ''' <summary>
    ''' The bound of 111 gives entries 0 to 111. Every one of them is assigned by GetMyE.
    ''' </summary>
    Public myE(111) As String
    '正常直接使用
    Public Function GetMyE()
        Ecount = 49     '无附魔的最长长度
        Etag = 6
        Eench = 12    '符合变化的二值 +12 = 有附魔的最短长度
        Ebegin = 16
        Eend = 17

        ' Equa receives 12, the same value as Eench, but they are separate fields, so a later
        ' change to one does not affect the other.
        Equa = 12
        ' Each index is written by hand. Inserting or removing a byte means renumbering every
        ' later assignment and changing the array bound to match. Each value stays in the form
        ' that Convert.ToByte(value, 16) accepts.
        myE(0) = "06"
        myE(1) = "64"
        myE(2) = "61"
        myE(3) = "6D"
        myE(4) = "61"
        myE(5) = "67"
        myE(6) = "65"
        myE(7) = "00"
        myE(8) = "00"
        myE(9) = "00"
        myE(10) = "00"
        myE(11) = "7E"
        myE(12) = "00"
        myE(13) = "07"
        myE(14) = "73"
        myE(15) = "75"
        myE(16) = "62"
        myE(17) = "74"
        myE(18) = "79"
        myE(19) = "70"
        myE(20) = "65"
        myE(21) = "00"
        myE(22) = "00"
        myE(23) = "7F"
        myE(24) = "00"
        myE(25) = "04"
        myE(26) = "53"
        myE(27) = "6C"
        myE(28) = "6F"
        myE(29) = "74"
        myE(30) = "00"
        myE(31) = "7E"
        myE(32) = "00"
        myE(33) = "02"
        myE(34) = "69"
        myE(35) = "64"
        myE(36) = "04"
        myE(37) = "39"
        myE(38) = "7F"
        myE(39) = "00"
        myE(40) = "05"
        myE(41) = "43"
        myE(42) = "6F"
        myE(43) = "75"
        myE(44) = "6E"
        myE(45) = "74"
        myE(46) = "01"
        myE(47) = "76"
        myE(48) = "00"
        myE(49) = "03"
        myE(50) = "74"
        myE(51) = "61"
        myE(52) = "67"
        myE(53) = "77"
        myE(54) = "00"
        myE(55) = "04"
        myE(56) = "65"
        myE(57) = "6E"
        myE(58) = "63"
        myE(59) = "68"
        myE(60) = "76"
        myE(61) = "00"
        myE(62) = "00"
        myE(63) = "00"
        myE(64) = "02"
        myE(65) = "7E"
        myE(66) = "00"
        myE(67) = "03"
        myE(68) = "6C"
        myE(69) = "76"
        myE(70) = "6C"
        myE(71) = "7F"
        myE(72) = "FF"
        myE(73) = "7E"
        myE(74) = "00"
        myE(75) = "02"
        myE(76) = "69"
        myE(77) = "64"
        myE(78) = "00"
        myE(79) = "56"
        myE(80) = "00"
        myE(81) = "7E"
        myE(82) = "00"
        myE(83) = "03"
        myE(84) = "6C"
        myE(85) = "76"
        myE(86) = "6C"
        myE(87) = "00"
        myE(88) = "04"
        myE(89) = "7E"
        myE(90) = "00"
        myE(91) = "02"
        myE(92) = "69"
        myE(93) = "64"
        myE(94) = "00"
        myE(95) = "00"
        myE(96) = "00"
        myE(97) = "00"
        myE(98) = "7F"
        myE(99) = "00"
        myE(100) = "07"
        myE(101) = "71"
        myE(102) = "75"
        myE(103) = "61"
        myE(104) = "6C"
        myE(105) = "69"
        myE(106) = "74"
        myE(107) = "79"
        myE(108) = "02"
        myE(109) = "00"
        myE(110) = "7D"
        myE(111) = "00"

        Return 0
    End Function


End Module
