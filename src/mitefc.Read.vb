' Loads the level.dat save that sits beside the executable and shows its values on the form. The
' file is unpacked through DecompressFile, read into myData, and mirrored in myHex as two-digit
' uppercase hex strings so that byte markers can be matched as text. Scans of myHex record offsets
' relative to each marker in the form's i_ fields, which outlive this handler. Values are then
' read at those offsets, mostly as big-endian integers, with the positions and walk speed
' reinterpreted as IEEE floats. Progress and the elapsed time are appended to TextBoxInfo.
Partial Public Class mitefc
    Inherits System.Windows.Forms.Form

    Private Sub ButtonT0_Click(sender As Object, e As EventArgs) Handles ButtonT0.Click

        Dim t2 = Now
        TextBoxInfo.Text = ""
        TextBoxInfo.AppendText("信息读取" & vbNewLine)

        Dim path = Application.StartupPath & "\level"
        Dim path0 = Application.StartupPath & "\level.dat"
        Dim input = Application.StartupPath & "\level.gz"
        Try
            ' The save is renamed to .gz for DecompressFile and renamed back after, or in the
            ' Catch if decompression throws. The unpacked copy goes to "level" with no extension.
            ' On any failure the handler stops.
            My.Computer.FileSystem.RenameFile(path0, "level.gz")
            DecompressFile(input, path)
            My.Computer.FileSystem.RenameFile(input, "level.dat")
        Catch ex As Exception
            ' Both checks matter here. If the first rename failed, level.gz does not exist. If
            ' level.dat already exists, renaming back would collide with it. In either case the
            ' file is left as it is.
            If My.Computer.FileSystem.FileExists(input) And Not My.Computer.FileSystem.FileExists(path0) Then My.Computer.FileSystem.RenameFile(input, "level.dat")
            MsgBox(ex.Message, , "解密过程出错")
            Exit Sub
        End Try
        TextBoxInfo.AppendText(TimeOfDay & " 解密")

        ' The save is restored whether or not DecompressFile wrote any output, so the unpacked
        ' copy is checked for separately.
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\level") = False Then
            MsgBox("没有发现缓存文件level", , "错误3")
            Exit Sub
        End If
        myData = My.Computer.FileSystem.ReadAllBytes(path)

        Dim f As String = ""
        Dim i As Long
        ' Hex pads one-digit results with a leading 0, so every entry has exactly two characters.
        ' Byte 5 becomes "05" and byte 171 becomes "AB", which lets every marker test compare
        ' fixed strings.
        ReDim Preserve myHex(UBound(myData))
        For i = 0 To UBound(myData)
            Dim fc As String = Hex(myData(i))
            If Len(fc) = 1 Then fc = "0" & fc
            myHex(i) = fc
        Next

        Dim z1 As Long
        Dim z As Integer
        For z = 0 To UBound(myData)
            ' The scan stops 10 bytes before the end, so z+5 never passes the array bound. No
            ' match exits the loop early, so the last occurrence wins. If nothing matches, i_Day
            ' keeps whatever value it had before.
            If z + 10 = UBound(myData) Then Exit For
            If myHex(z) = "05" And myHex(z + 1) = "54" And myHex(z + 2) = "69" And myHex(z + 3) = "6D" And myHex(z + 4) = "65" And myHex(z + 5) = "30" Then i_Day = z + 6
        Next

        '日期
        f = ""
        Dim k As Integer
        For k = 0 To 7
            ' The day counter is 8 bytes, read big-endian by joining 16 hex digits and parsing
            ' them as one Long.
            f = f & myHex(i_Day + k)
        Next
        Dim DataNowID, Day, Hour As Long
        DataNowID = CLng("&H" & f) '天数编号
        ' The +6000 offset makes counter 0 read as day 1, hour 6. Counter 18000 gives 24000\1000 =
        ' 24, so day 24\24+1 = 2 and hour 24 Mod 24 = 0.
        Day = (DataNowID + 6000) \ 1000 \ 24 + 1
        Hour = (DataNowID + 6000) \ 1000 Mod 24
        LabelDay.Text = Day
        LabelHour.Text = Hour

        TextBoxD.Text = Day
        ' The hour combo holds 1 to 24 at indices 0 to 23, so hour 0 counts as 24. For example,
        ' hour 6 selects index 5 and hour 0 selects index 23.
        If Hour = 0 Then
            ComboBoxH.SelectedIndex = 23
        Else
            ComboBoxH.SelectedIndex = Hour - 1
        End If

        '道具栏起始地址
        Dim z3 As Integer
        ' i_Slot1 is reset so that a missing marker is detected below as 0. i_Damage and i_SubType
        ' are only set on a match.
        i_Slot1 = 0
        For z3 = 0 To UBound(myData)
            If z3 + 50 = UBound(myData) Then Exit For
            If myHex(z3) = "04" And myHex(z3 + 1) = "53" And myHex(z3 + 2) = "6C" And myHex(z3 + 3) = "6F" And myHex(z3 + 4) = "74" And myHex(z3 + 5) = "00" Then
                i_Slot1 = z3 + 11 '道具栏起始地址
                i_Damage = z3 - 15 '消耗程度
                i_SubType = z3 - 3 '类型代码
            End If
        Next

        '三件套
        If i_Slot1 = 0 Then
            TextBoxS1.Text = "0"
            LabelShowID.Text = "没有物品"
        Else
            f = ""
            ' The item ID is two big-endian bytes, so 01 13 gives 275.
            f = myHex(i_Slot1) & myHex(i_Slot1 + 1)
            DataNowID = CInt("&H" & f)
            TextBoxS1.Text = DataNowID
            LabelShowID.Text = DataNowID
        End If

        '躺尼玛病
        Dim z4 As Integer
        i_TangNiaoBing = 0
        ' A single pass looks for every remaining marker, and each one keeps its last match. Only
        ' i_TangNiaoBing is reset first. The other offsets keep their earlier values when their
        ' marker is absent.
        For z4 = 0 To UBound(myData)
            If z4 + 50 = UBound(myData) Then Exit For
            If myHex(z4) = "70" And myHex(z4 + 1) = "72" And myHex(z4 + 2) = "6F" And myHex(z4 + 3) = "74" And myHex(z4 + 4) = "65" And myHex(z4 + 5) = "69" And myHex(z4 + 6) = "6E" Then
                i_Protein = z4 + 7
            End If
            If myHex(z4) = "70" And myHex(z4 + 1) = "68" And myHex(z4 + 2) = "79" And myHex(z4 + 3) = "74" And myHex(z4 + 4) = "6F" And myHex(z4 + 5) = "6E" And myHex(z4 + 6) = "75" And myHex(z4 + 7) = "74" Then
                i_Phyto = z4 + 14
            End If
            If myHex(z4) = "73" And myHex(z4 + 1) = "70" And myHex(z4 + 2) = "61" And myHex(z4 + 3) = "77" And myHex(z4 + 4) = "6E" And myHex(z4 + 5) = "5F" And myHex(z4 + 6) = "78" Then
                i_X = z4 + 7 '生成X
            End If
            If myHex(z4) = "73" And myHex(z4 + 1) = "70" And myHex(z4 + 2) = "61" And myHex(z4 + 3) = "77" And myHex(z4 + 4) = "6E" And myHex(z4 + 5) = "5F" And myHex(z4 + 6) = "79" Then
                i_Y = z4 + 7 '生成Y
            End If
            If myHex(z4) = "73" And myHex(z4 + 1) = "70" And myHex(z4 + 2) = "61" And myHex(z4 + 3) = "77" And myHex(z4 + 4) = "6E" And myHex(z4 + 5) = "5F" And myHex(z4 + 6) = "7A" Then
                i_Z = z4 + 7 '生成Z
            End If
            ' The extra test at z4+18 must also hold before this offset is accepted.
            If myHex(z4) = "69" And myHex(z4 + 1) = "6E" And myHex(z4 + 2) = "73" And myHex(z4 + 3) = "75" And myHex(z4 + 4) = "6C" And myHex(z4 + 5) = "69" And myHex(z4 + 6) = "6E" And myHex(z4 + 18) = "00" Then
                i_TangNiaoBing = z4 + 18
            End If

            If myHex(z4) = "65" And myHex(z4 + 1) = "61" And myHex(z4 + 2) = "72" And myHex(z4 + 3) = "6C" And myHex(z4 + 4) = "69" And myHex(z4 + 5) = "65" And myHex(z4 + 6) = "73" And myHex(z4 + 8) = "5F" Then
                i_V1 = z4 + 31
            End If

            If myHex(z4) = "6C" And myHex(z4 + 1) = "61" And myHex(z4 + 2) = "74" And myHex(z4 + 3) = "65" And myHex(z4 + 4) = "73" And myHex(z4 + 5) = "74" And myHex(z4 + 6) = "5F" And myHex(z4 + 7) = "4D" Then
                i_V2 = z4 + 29
            End If
            If myHex(z4) = "04" And myHex(z4 + 1) = "4C" And myHex(z4 + 2) = "4D" And myHex(z4 + 3) = "52" And myHex(z4 + 4) = "4E" And myHex(z4 + 5) = "00" Then
                i_V3 = z4 + 8
            End If

            If myHex(z4) = "09" And myHex(z4 + 1) = "77" And myHex(z4 + 2) = "61" And myHex(z4 + 3) = "6C" And myHex(z4 + 4) = "6B" And myHex(z4 + 5) = "53" And myHex(z4 + 6) = "70" And myHex(z4 + 8) = "65" Then
                i_WalkSpeed = z4 + 10
            End If

            If myHex(z4) = "03" And myHex(z4 + 1) = "50" And myHex(z4 + 2) = "6F" And myHex(z4 + 3) = "73" And myHex(z4 + 4) = "7A" Then
                i_PosNow = z4 + 9
            End If

            If myHex(z4) = "09" And myHex(z4 + 1) = "44" And myHex(z4 + 2) = "69" And myHex(z4 + 3) = "6D" And myHex(z4 + 4) = "65" And myHex(z4 + 5) = "6E" And myHex(z4 + 6) = "73" And myHex(z4 + 7) = "69" Then
                i_Dimension = z4 + 10
            End If

            If myHex(z4) = "0A" And myHex(z4 + 1) = "65" And myHex(z4 + 2) = "78" And myHex(z4 + 3) = "70" And myHex(z4 + 4) = "65" And myHex(z4 + 5) = "72" And myHex(z4 + 6) = "69" And myHex(z4 + 7) = "65" Then
                i_Exp = z4 + 11
            End If
        Next
        Debug.Print("-----------")
        Debug.Print(i_Dimension)

        Dim promeX As Long
        Dim promeY As Long
        Dim promeZ As Long

        Dim promeTang As Long

        Dim expValue As Int32

        promeX = 0
        z1 = i_X
        ' The value is 4 bytes big-endian. A leading 00 is shown as is, and a leading FF is shown
        ' as "-" followed by 100000000 minus the value (FFFFFFFB shows "-5"). For any other leading
        ' byte the label is left unchanged.
        If myHex(z1) = "00" Then
            LabelX.Text = CInt("&H" & myHex(z1) & myHex(z1 + 1) & myHex(z1 + 2) & myHex(z1 + 3))

        ElseIf myHex(z1) = "FF" Then
            promeX = CLng("&H100000000") - CLng("&H" & myHex(z1) & myHex(z1 + 1) & myHex(z1 + 2) & myHex(z1 + 3))
            LabelX.Text = "-" & promeX
        End If

        z1 = i_Y
        If myHex(z1) = "00" Then
            LabelY.Text = CInt("&H" & myHex(z1) & myHex(z1 + 1) & myHex(z1 + 2) & myHex(z1 + 3))

        ElseIf myHex(z1) = "FF" Then
            promeY = CLng("&H100000000") - CLng("&H" & myHex(z1) & myHex(z1 + 1) & myHex(z1 + 2) & myHex(z1 + 3))
            LabelY.Text = "-" & promeY
        End If

        z1 = i_Z
        If myHex(z1) = "00" Then
            LabelZ.Text = CInt("&H" & myHex(z1) & myHex(z1 + 1) & myHex(z1 + 2) & myHex(z1 + 3))

        ElseIf myHex(z1) = "FF" Then
            promeZ = CLng("&H100000000") - CLng("&H" & myHex(z1) & myHex(z1 + 1) & myHex(z1 + 2) & myHex(z1 + 3))
            LabelZ.Text = "-" & promeZ
        End If

        Dim b(7) As Byte
        Dim a(7) As Byte

        Dim i_Now As Integer
        Dim j As Integer

        ' Each position is an 8-byte big-endian double. The bytes are reversed because
        ' BitConverter reads in the host's byte order, which is little-endian on x86. X and Z are
        ' rounded by CInt, while Y is shown in full. Each read moves i_PosNow on by 8, so the
        ' three doubles are consecutive.
        f = myHex(i_PosNow) & myHex(i_PosNow + 1) & myHex(i_PosNow + 2) & myHex(i_PosNow + 3) & myHex(i_PosNow + 4) & myHex(i_PosNow + 5) & myHex(i_PosNow + 6) & myHex(i_PosNow + 7)
        For i_Now = 0 To 7
            a(i_Now) = Convert.ToByte(Mid(f, 2 * i_Now + 1, 2), 16)
        Next
        For j = 0 To 7
            b(j) = a(7 - j)
        Next
        LabelNowX.Text = CInt(BitConverter.ToDouble(b, 0))
        TextBoxNowX.Text = LabelNowX.Text
        i_PosNow = i_PosNow + 8

        f = myHex(i_PosNow) & myHex(i_PosNow + 1) & myHex(i_PosNow + 2) & myHex(i_PosNow + 3) & myHex(i_PosNow + 4) & myHex(i_PosNow + 5) & myHex(i_PosNow + 6) & myHex(i_PosNow + 7)
        For i_Now = 0 To 7
            a(i_Now) = Convert.ToByte(Mid(f, 2 * i_Now + 1, 2), 16)
        Next
        For j = 0 To 7
            b(j) = a(7 - j)
        Next
        LabelNowY.Text = BitConverter.ToDouble(b, 0)
        TextBoxNowY.Text = LabelNowY.Text
        i_PosNow = i_PosNow + 8

        f = myHex(i_PosNow) & myHex(i_PosNow + 1) & myHex(i_PosNow + 2) & myHex(i_PosNow + 3) & myHex(i_PosNow + 4) & myHex(i_PosNow + 5) & myHex(i_PosNow + 6) & myHex(i_PosNow + 7)
        For i_Now = 0 To 7
            a(i_Now) = Convert.ToByte(Mid(f, 2 * i_Now + 1, 2), 16)
        Next
        For j = 0 To 7
            b(j) = a(7 - j)
        Next
        LabelNowZ.Text = CInt(BitConverter.ToDouble(b, 0))
        TextBoxNowZ.Text = LabelNowZ.Text


        ' The 4-byte count is divided by 20 and split into minutes and seconds. For example, 2400
        ' becomes 120, which shows "2分0秒".
        promeTang = CLng("&H" & myHex(i_TangNiaoBing) & myHex(i_TangNiaoBing + 1) & myHex(i_TangNiaoBing + 2) & myHex(i_TangNiaoBing + 3))
        promeTang = promeTang / 20
        LabelIsTang.Text = (promeTang \ 60) & "分" & (promeTang Mod 60) & "秒"

        ' Each of these fields is a single byte, shown as a decimal number.
        TextBoxV1.Text = CInt("&H" & myHex(i_V1))
        TextBoxV2.Text = CInt("&H" & myHex(i_V2))
        TextBoxV3.Text = CInt("&H" & myHex(i_V3))

        Dim ac(4) As Byte
        Dim bc(4) As Byte
        Dim cd As Single

        Dim promeW As Long
        promeW = CLng("&H" & myHex(i_WalkSpeed) & myHex(i_WalkSpeed + 1) & myHex(i_WalkSpeed + 2) & myHex(i_WalkSpeed + 3))

        ' The 4 big-endian bytes are split into bc(1..4) and reversed into ac(1..4) for a
        ' little-endian read. ac(0) is unused, so ToSingle starts at index 1.
        bc(1) = (promeW \ &H1000000) And &HFF
        bc(2) = (promeW \ &H10000) And &HFF
        bc(3) = (promeW \ &H100) And &HFF
        bc(4) = (promeW) And &HFF

        ac(1) = bc(4)
        ac(2) = bc(3)
        ac(3) = bc(2)
        ac(4) = bc(1)

        cd = BitConverter.ToSingle(ac, 1)
        ' Only the first three characters of the float's text are kept and multiplied by 10, so a
        ' value whose text begins "0.3" gives 3. Any result other than 2 to 5 shows as "1".
        cd = 10 * Mid(cd, 1, 3)

        If cd = 2 Then
            LabelSpeed.Text = "2"
        ElseIf cd = 3 Then
            LabelSpeed.Text = "3"
        ElseIf cd = 4 Then
            LabelSpeed.Text = "4"
        ElseIf cd = 5 Then
            LabelSpeed.Text = "5"
        Else
            LabelSpeed.Text = "1"
        End If

        TextBoxInfo.AppendText(TimeOfDay & " 读取")

        '维度
        Dim dimensionByte = myHex(i_Dimension + 3)
        ' Only the fourth byte of the field is examined. When the byte is unknown, the combo keeps
        ' its previous selection.
        Select Case dimensionByte
            Case "00"
                ComboBoxDimension.SelectedIndex = 0
            Case "FE"
                ComboBoxDimension.SelectedIndex = 1
            Case "FF"
                ComboBoxDimension.SelectedIndex = 2
            Case Else
                TextBoxInfo.AppendText(vbNewLine & "维度读取失败！")
        End Select
        Debug.Print(dimensionByte)

        '经验
        If myHex(i_Exp) = "FF" Then
            expValue = Convert.ToInt32(CDec("&H" & myHex(i_Exp + 2) & myHex(i_Exp + 3)))
            expValue = (expValue - 65536) \ 20
        Else
            expValue = Convert.ToInt32(CDec("&H" & myHex(i_Exp) & myHex(i_Exp + 1) & myHex(i_Exp + 2) & myHex(i_Exp + 3)))
        End If
        TextBoxExp.Text = expValue

        TextBoxInfo.AppendText(TimeOfDay & " 完成")

        Dim t3 = Now
        Dim t4 = t3 - t2
        ' The TimeSpan text is sliced by position from the hh:mm:ss.fffffff layout, and parts
        ' equal to "00" are left out. The first four fraction digits count tenths of a
        ' millisecond. For example, 00:00:01.2345678 shows "01秒234.5毫秒".
        Dim t As String = t4.ToString
        Dim result_h As String = Mid(t, 1, 2)
        Dim result_m As String = Mid(t, 4, 2)
        Dim result_s As String = Mid(t, 7, 2)
        Dim result_ms As String = Mid(t, 10, 4)
        If result_h = "00" Then
            result_h = ""
        Else
            result_h = result_h & "时"
        End If
        If result_m = "00" Then
            result_m = ""
        Else
            result_m = result_m & "分"
        End If
        If result_s = "00" Then
            result_s = ""
        Else
            result_s = result_s & "秒"
        End If
        result_ms = (CInt(result_ms) / 10) & "毫秒"

        TextBoxInfo.AppendText("耗时:" & result_h & result_m & result_s & result_ms)

    End Sub

End Class
