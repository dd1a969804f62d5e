' Edits a compressed level.dat save file in the program folder in one pass. It copies the file to
' a timestamped backup, decompresses it to a temporary file named level, and loads the bytes into
' myData and their two-character hex text into myHex. It then scans for fixed byte sequences to
' find field offsets, shows the stored day, hour, coordinates, three single-byte values and walk
' speed, and overwrites the fields that the form's controls select. Last, it rewrites level,
' compresses it to level.gz and renames that over level.dat, logging each stage and the total
' elapsed time to TextBoxInfo. The offsets are kept in fields such as i_Day and i_Exp, so the scan
' must finish before any read or write uses them.
Imports System.IO 'IO

Partial Public Class mitefc
    Inherits System.Windows.Forms.Form

    Private Sub ButtonT1_Click(sender As Object, e As EventArgs) Handles ButtonT1.Click

        ' Start time for the elapsed-time report at the end of the method.
        Dim myTimeA As DateTime = Now
        TextBoxInfo.Text = ""

        '-------基础修改-------
        TextBoxInfo.AppendText("基础修改" & vbCrLf)
        Dim hstr1 As String
        Dim iCoord As Long
        Dim NowDay As Long
        Dim NowHour As Long
        Dim NowTime As Long
        ' Underscores only, so the stamp can go in a file name. Each click within a new second
        ' gets its own backup, and a second click in the same second overwrites that backup
        ' because CopyFile is called with overwrite set to True.
        Dim fileDate As String = Format(DateTime.Now, "yyyy_MM_dd_HH_mm_ss")               '时间格式化
        Dim vS As String
        Dim yS As String
        Dim bakPath As String
        Dim timeHex As String

        Dim pathLevelDat As String = Application.StartupPath & "\level.dat"

        If File.Exists(Application.StartupPath & "\level.dat") = False Then
            MsgBox("程序目录下，存档文件level.dat不存在")
            Exit Sub
        End If

        '解密文件 -------------------------------------
        yS = fileDate & "_level.dat"
        bakPath = Application.StartupPath & "\【备份】\" & yS

        ' The backup is taken before anything is renamed or rewritten, so it always holds the save
        ' as it was before this click.
        My.Computer.FileSystem.CopyFile(pathLevelDat, bakPath, True)


        Dim pathout As String
        ' Temporary uncompressed copy. It is read here, rewritten later, and then compressed back
        ' into level.dat.
        pathout = Application.StartupPath & "\level"

        '========================begin==================
        Dim pathDat As String
        Dim pathGz As String
        pathDat = Application.StartupPath & "\level.dat"
        pathGz = Application.StartupPath & "\level.gz"

        Try
            ' The file is renamed to .gz for decompression and renamed back at once (in the Catch
            ' if decompression throws), so level.dat is in place again before any later check can
            ' exit.
            My.Computer.FileSystem.RenameFile(pathDat, "level.gz")
            Call ModuleZip.DecompressFile(pathGz, pathout)
            My.Computer.FileSystem.RenameFile(pathGz, "level.dat")
        Catch ex As Exception
            ' Renames back only if level.dat is absent, so a failure that happens after the first
            ' rename still leaves the save under its usual name.
            If File.Exists(pathDat) = False Then My.Computer.FileSystem.RenameFile(pathGz, "level.dat")
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "解密过程出错")
            Exit Sub
        End Try

        TextBoxInfo.AppendText(TimeOfDay & " 解密")

        '========================end======================
        '读取直接的十六进制码----------------------------------------------------------------------
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\level") = False Then
            MsgBox("没有发现缓存文件level", MsgBoxStyle.OkOnly, "错误3")
            Exit Sub
        End If

        ' Later code uses myData as the bytes to edit and myHex as their text form for pattern
        ' matching. Both are indexed by the same offsets.
        myData = My.Computer.FileSystem.ReadAllBytes(pathout)
        vS = ""
        ' Hex can give one digit, so it is padded to two. A byte of 10 becomes "0A" rather than
        ' "A", and every myHex entry can then be compared with two-character patterns.
        Dim maxIndex As Long = UBound(myData)
        ReDim myHex(maxIndex)

        For M = 0 To maxIndex
            hstr1 = Hex(myData(M))
            If Len(hstr1) = 1 Then
                hstr1 = "0" & hstr1
            End If
            myHex(M) = hstr1
        Next M

        '记天数
        For N = 0 To UBound(myData)

            ' Stopping ten bytes short keeps the reads at N+1 to N+5 inside the array. Any later
            ' match overwrites i_Day, so the last match in range wins.
            If N + 10 = UBound(myData) Then Exit For
            If myHex(N) = "05" And myHex(N + 1) = "54" And myHex(N + 2) = "69" And myHex(N + 3) = "6D" And myHex(N + 4) = "65" And myHex(N + 5) = "30" Then
                ' The 8-byte time value starts right after the six matched bytes.
                i_Day = N + 6
            End If
        Next N

        vS = ""
        ' The eight bytes are joined in file order, most significant first, so the text parses as
        ' one 64-bit big-endian number.
        For M = 0 To 7
            vS = vS & myHex(i_Day + M)
        Next M

        NowTime = CType("&H" & vS, Long)
        ' The stored tick count is offset by 6000 and counts 1000 per hour, so 47000 ticks gives
        ' 53 hours, which is day 3, hour 5. Ticks past a whole hour are dropped.
        NowDay = ((NowTime + 6000) \ 1000) \ 24 + 1
        NowHour = ((NowTime + 6000) \ 1000) Mod 24

        LabelDay.Text = NowDay
        LabelHour.Text = NowHour
        '记天数结束-----------------

        i_TangNiaoBing = 0


        '读取属性操作------------------------------------------------
        For N = 0 To UBound(myData)

            ' Stops 50 bytes before the end so that every look-ahead below (the furthest is N+18)
            ' stays inside the array. As with the day scan, a later match replaces an earlier
            ' offset for the same field.
            If N + 50 = UBound(myData) Then Exit For

            '谷物
            If myHex(N) = "70" And myHex(N + 1) = "72" And myHex(N + 2) = "6F" And myHex(N + 3) = "74" And myHex(N + 4) = "65" And myHex(N + 5) = "69" And myHex(N + 6) = "6E" Then
                ' Each offset is a fixed distance past its matched sequence. That distance is
                ' where the code reads or writes the field's value, which can lie beyond the last
                ' matched byte, as at N+14 here.
                i_Protein = N + 7
            End If

            '植物
            If myHex(N) = "70" And myHex(N + 1) = "68" And myHex(N + 2) = "79" And myHex(N + 3) = "74" And myHex(N + 4) = "6F" And myHex(N + 5) = "6E" And myHex(N + 6) = "75" And myHex(N + 7) = "74" Then
                i_Phyto = N + 14
            End If

            '坐标x
            If myHex(N) = "73" And myHex(N + 1) = "70" And myHex(N + 2) = "61" And myHex(N + 3) = "77" And myHex(N + 4) = "6E" And myHex(N + 5) = "5F" And myHex(N + 6) = "78" Then
                i_X = N + 7
            End If
            '坐标y
            If myHex(N) = "73" And myHex(N + 1) = "70" And myHex(N + 2) = "61" And myHex(N + 3) = "77" And myHex(N + 4) = "6E" And myHex(N + 5) = "5F" And myHex(N + 6) = "79" Then
                i_Y = N + 7
            End If
            '坐标z
            If myHex(N) = "73" And myHex(N + 1) = "70" And myHex(N + 2) = "61" And myHex(N + 3) = "77" And myHex(N + 4) = "6E" And myHex(N + 5) = "5F" And myHex(N + 6) = "7A" Then
                i_Z = N + 7
            End If

            '糖尿病
            If myHex(N) = "69" And myHex(N + 1) = "6E" And myHex(N + 2) = "73" And myHex(N + 3) = "75" And myHex(N + 4) = "6C" And myHex(N + 5) = "69" And myHex(N + 6) = "6E" And myHex(N + 18) = "00" Then
                ' The extra check on N+18 accepts a match only where the value slot begins with a
                ' zero byte. i_TangNiaoBing was reset to 0 above, so without a match it stays 0
                ' instead of keeping an offset from an earlier click.
                i_TangNiaoBing = N + 18

            End If

            '新版本
            If myHex(N) = "65" And myHex(N + 1) = "61" And myHex(N + 2) = "72" And myHex(N + 3) = "6C" And myHex(N + 4) = "69" And myHex(N + 5) = "65" And myHex(N + 6) = "73" And myHex(N + 8) = "5F" Then
                i_V1 = N + 31
            End If
            'latest_M
            If myHex(N) = "6C" And myHex(N + 1) = "61" And myHex(N + 2) = "74" And myHex(N + 3) = "65" And myHex(N + 4) = "73" And myHex(N + 5) = "74" And myHex(N + 6) = "5F" And myHex(N + 7) = "4D" Then
                i_V2 = N + 29
            End If
            'LMRN
            If myHex(N) = "04" And myHex(N + 1) = "4C" And myHex(N + 2) = "4D" And myHex(N + 3) = "52" And myHex(N + 4) = "4E" And myHex(N + 5) = "00" Then
                i_V3 = N + 8
            End If

            '步速
            If myHex(N) = "09" And myHex(N + 1) = "77" And myHex(N + 2) = "61" And myHex(N + 3) = "6C" And myHex(N + 4) = "6B" And myHex(N + 5) = "53" And myHex(N + 6) = "70" And myHex(N + 8) = "65" Then
                i_WalkSpeed = N + 10
            End If

            '点信息
            If myHex(N) = "03" And myHex(N + 1) = "50" And myHex(N + 2) = "6F" And myHex(N + 3) = "73" And myHex(N + 4) = "7A" Then
                ' Start of three consecutive 8-byte doubles for X, Y and Z, written further down
                ' when CheckBoxNow is set.
                i_PosNow = N + 9
            End If

            '维度
            If myHex(N) = "09" And myHex(N + 1) = "44" And myHex(N + 2) = "69" And myHex(N + 3) = "6D" And myHex(N + 4) = "65" And myHex(N + 5) = "6E" And myHex(N + 6) = "73" And myHex(N + 7) = "69" Then
                i_Dimension = N + 10
            End If

            '经验值
            If myHex(N) = "0A" And myHex(N + 1) = "65" And myHex(N + 2) = "78" And myHex(N + 3) = "70" And myHex(N + 4) = "65" And myHex(N + 5) = "72" And myHex(N + 6) = "69" And myHex(N + 7) = "65" Then
                i_Exp = N + 11
            End If

        Next N

        '防止上次的残留显示，先归零
        NowTime = 0

        'i_X-----------------------------------------------------------------

        iCoord = i_X

        If myHex(iCoord) = "00" Then
            ' A leading 00 means a non-negative value, so the four bytes read as a big-endian
            ' Integer. For example, 00 00 01 2C shows as 300.
            LabelX.Text = CType("&H" & myHex(iCoord) & myHex(iCoord + 1) & myHex(iCoord + 2) & myHex(iCoord + 3), Integer)
        ElseIf myHex(iCoord) = "FF" Then
            ' A leading FF marks a negative coordinate, shown as its distance from 100000000 with a
            ' minus sign. A leading byte other than 00 or FF leaves the label as it was.
            NowTime = &H100000000L - CType("&H" & myHex(iCoord) & myHex(iCoord + 1) & myHex(iCoord + 2) & myHex(iCoord + 3), Long)
            LabelX.Text = "-" & NowTime
        End If

        '...............i_X end

        'i_Y-----------------------------------------------------------------

        iCoord = i_Y

        If myHex(iCoord) = "00" Then
            LabelY.Text = CType("&H" & myHex(iCoord) & myHex(iCoord + 1) & myHex(iCoord + 2) & myHex(iCoord + 3), Integer)
        ElseIf myHex(iCoord) = "FF" Then
            ' Same sign handling as X. For example, FF FF FF 9C gives &H100000000 - &HFFFFFF9C =
            ' 100, which shows as "-100".
            NowTime = &H100000000L - CType("&H" & myHex(iCoord) & myHex(iCoord + 1) & myHex(iCoord + 2) & myHex(iCoord + 3), Long)
            LabelY.Text = "-" & NowTime
        End If

        '...............i_Y end

        'i_Z-----------------------------------------------------------------

        iCoord = i_Z

        If myHex(iCoord) = "00" Then
            LabelZ.Text = CType("&H" & myHex(iCoord) & myHex(iCoord + 1) & myHex(iCoord + 2) & myHex(iCoord + 3), Integer)
        ElseIf myHex(iCoord) = "FF" Then
            NowTime = &H100000000L - CType("&H" & myHex(iCoord) & myHex(iCoord + 1) & myHex(iCoord + 2) & myHex(iCoord + 3), Long)
            LabelZ.Text = "-" & NowTime
        End If

        '...............i_Z end


        TextBoxV1.Text = CType("&H" & myHex(i_V1), Integer)
        TextBoxV2.Text = CType("&H" & myHex(i_V2), Integer)
        TextBoxV3.Text = CType("&H" & myHex(i_V3), Integer)


        '读取步速
        Dim fdataS(4) As Byte                                                           'bitconvert用
        Dim fdataB(4) As Byte
        Dim fdataI As Long
        '-----------
        fdataI = CType("&H" & myHex(i_WalkSpeed) & myHex(i_WalkSpeed + 1) & myHex(i_WalkSpeed + 2) & myHex(i_WalkSpeed + 3), Long)
        '-----------
        fdataS(1) = fdataI \ &H1000000 And &HFF
        fdataS(2) = fdataI \ &H10000 And &HFF
        fdataS(3) = fdataI \ &H100 And &HFF
        fdataS(4) = fdataI And &HFF
        '-----------||
        fdataB(1) = fdataS(4)
        fdataB(2) = fdataS(3)
        fdataB(3) = fdataS(2)
        fdataB(4) = fdataS(1)

        '更新速度滑块
        Dim speedLevel As Single = BitConverter.ToSingle(fdataB, 1)
        ' Takes the first three characters of the float's text and multiplies by 10. Text starting
        ' "0.3" gives 3, and "0.2" gives 2.
        speedLevel = CType(Mid(speedLevel, 1, 3), Double) * 10

        ' Only levels 2 to 5 get their own label, and any other value, including one from an
        ' unexpected float, shows as 1.
        If speedLevel = 2 Then
            LabelSpeed.Text = "2"
        ElseIf speedLevel = 3 Then
            LabelSpeed.Text = "3"
        ElseIf speedLevel = 4 Then
            LabelSpeed.Text = "4"
        ElseIf speedLevel = 5 Then
            LabelSpeed.Text = "5"
        Else
            LabelSpeed.Text = "1"
        End If


        TextBoxInfo.AppendText(TimeOfDay & " 读取")                    '记录

        '读取直接的十六进制码 end----------------------------------------------------------------


        pathout = Application.StartupPath & "\level"

        '写入存活天数-----------------------------------------------------------------------------
        If IsNumeric(TextBoxD.Text) = False Then
            MsgBox("输入的生存天数不是数字", MsgBoxStyle.OkOnly, "中断修改")
            Exit Sub
        End If

        ' A negative day is made positive and written back to the box, so the box shows the value
        ' that will be saved.
        NowDay = Math.Abs(CType(TextBoxD.Text, Integer))

        TextBoxD.Text = NowDay

        ' The hour is the combo index plus one, so the first entry is hour 1. With no entry
        ' selected (-1), the hour is 0.
        NowHour = ComboBoxH.SelectedIndex + 1

        If NowDay > 99999 Then
            MsgBox("输入的天数不能超过99999，请重新输入")

            Exit Sub
        End If

        '写入减一的时间
        NowTime = ((NowDay - 1) * 24 + NowHour) * 1000 - 6000

        '转为十六进制
        timeHex = Hex(NowTime)

        ' Pads the hex text to 16 digits for the 8-byte slot. Day 3, hour 5 gives
        ' ((3-1)*24+5)*1000-6000 = 47000 = B798, which becomes "000000000000B798".
        If Len(timeHex) < 16 Then
            For M = 1 To (16 - Len(timeHex))
                timeHex = "0" & timeHex
            Next M
        End If

        '写入天数
        If NowDay <> 1 Then
            ' A day of 1 leaves the stored time bytes as they were, whatever hour is selected.
            For M = 1 To 16 Step 2
                ' M runs over 1, 3, ..., 15, so (M-1)/2 gives byte offsets 0 to 7. Each byte takes
                ' two hex digits, most significant first.
                myData(i_Day + (M - 1) / 2) = Convert.ToByte(Mid(timeHex, M, 2), 16)
            Next M
        End If

        '写入天数  end---------------------



        '食物、血清
        If CheckBoxNutrition.Checked = True Then
            '1到4 bytes为tag.
            myData(i_Protein + 0) = Convert.ToByte("00", 16)
            ' Both fields get the same four bytes, written at each offset found by the scan.
            myData(i_Protein + 1) = Convert.ToByte("02", 16)
            myData(i_Protein + 2) = Convert.ToByte("71", 16)
            myData(i_Protein + 3) = Convert.ToByte("00", 16)
            '食物和血清按同样的值来修改
            myData(i_Phyto + 0) = Convert.ToByte("00", 16)
            myData(i_Phyto + 1) = Convert.ToByte("02", 16)
            myData(i_Phyto + 2) = Convert.ToByte("71", 16)
            myData(i_Phyto + 3) = Convert.ToByte("00", 16)
        End If


        '糖尿病--------------------
        If CheckBoxTang.Checked = True Then
            ' Writes the fixed four-byte value at the located offset. If the scan found no match,
            ' this offset is 0.
            myData(i_TangNiaoBing + 0) = Convert.ToByte("00", 16)
            myData(i_TangNiaoBing + 1) = Convert.ToByte("00", 16)
            myData(i_TangNiaoBing + 2) = Convert.ToByte("00", 16)
            myData(i_TangNiaoBing + 3) = Convert.ToByte("28", 16)
        End If


        '步速 -----------------------
        If ComboBoxWalkSpeed.SelectedIndex = 0 Then

            ' Each speed choice writes its own fixed 4-byte big-endian float into the slot that
            ' was read above. A choice outside indexes 0 to 4 leaves the slot unchanged.
            myData(i_WalkSpeed + 0) = Convert.ToByte("3D", 16)
            myData(i_WalkSpeed + 1) = Convert.ToByte("CC", 16)
            myData(i_WalkSpeed + 2) = Convert.ToByte("CC", 16)
            myData(i_WalkSpeed + 3) = Convert.ToByte("CD", 16)

        ElseIf ComboBoxWalkSpeed.SelectedIndex = 1 Then

            myData(i_WalkSpeed + 0) = Convert.ToByte("3E", 16)
            myData(i_WalkSpeed + 1) = Convert.ToByte("4C", 16)
            myData(i_WalkSpeed + 2) = Convert.ToByte("CC", 16)
            myData(i_WalkSpeed + 3) = Convert.ToByte("CD", 16)

        ElseIf ComboBoxWalkSpeed.SelectedIndex = 2 Then

            myData(i_WalkSpeed + 0) = Convert.ToByte("3E", 16)
            myData(i_WalkSpeed + 1) = Convert.ToByte("99", 16)
            myData(i_WalkSpeed + 2) = Convert.ToByte("99", 16)
            myData(i_WalkSpeed + 3) = Convert.ToByte("9A", 16)

        ElseIf ComboBoxWalkSpeed.SelectedIndex = 3 Then

            myData(i_WalkSpeed + 0) = Convert.ToByte("3E", 16)
            myData(i_WalkSpeed + 1) = Convert.ToByte("CC", 16)
            myData(i_WalkSpeed + 2) = Convert.ToByte("CC", 16)
            myData(i_WalkSpeed + 3) = Convert.ToByte("CD", 16)

        ElseIf ComboBoxWalkSpeed.SelectedIndex = 4 Then

            myData(i_WalkSpeed + 0) = Convert.ToByte("3F", 16)
            myData(i_WalkSpeed + 1) = Convert.ToByte("00", 16)
            myData(i_WalkSpeed + 2) = Convert.ToByte("00", 16)
            myData(i_WalkSpeed + 3) = Convert.ToByte("01", 16)

        End If

        If CheckBoxNow.Checked = True Then
            ' All three coordinates are checked before any byte is written, so an invalid entry
            ' leaves the position untouched.
            If IsNumeric(TextBoxNowX.Text) = False Or IsNumeric(TextBoxNowY.Text) = False Or IsNumeric(TextBoxNowZ.Text) = False Then
                MsgBox("输入的坐标不是数字", MsgBoxStyle.OkOnly, "错误的坐标")
                Exit Sub
            End If

            Dim px As Double

            px = CType(TextBoxNowX.Text, Double)

            Dim conMatchData(7) As Byte
            Dim nowFindData(7) As Byte

            ' The GetBytes output is reversed before storing, so each double is written in the
            ' reverse of BitConverter's byte order, into eight consecutive bytes.
            nowFindData = BitConverter.GetBytes(px)
            For M = 0 To 7
                conMatchData(M) = nowFindData(7 - M)
                myData(i_PosNow + M) = conMatchData(M)
            Next M

            ' i_PosNow is moved forward in place, so after this block it points at the Z slot
            ' rather than at X.
            i_PosNow += 8


            px = CType(TextBoxNowY.Text, Double)
            nowFindData = BitConverter.GetBytes(px)
            For M = 0 To 7
                conMatchData(M) = nowFindData(7 - M)
                myData(i_PosNow + M) = conMatchData(M)
            Next M

            i_PosNow += 8


            px = CType(TextBoxNowZ.Text, Double)
            nowFindData = BitConverter.GetBytes(px)
            For M = 0 To 7
                conMatchData(M) = nowFindData(7 - M)
                myData(i_PosNow + M) = conMatchData(M)
            Next M

            TextBoxInfo.AppendText(TimeOfDay & " 坐标")                    '输出时间

            TextBoxInfo.AppendText(TimeOfDay & " 维度")                    '输出时间

            ' The index is shifted by one. Entry 1 writes FFFFFFFE, entry 2 writes FFFFFFFF, and
            ' entry 0, no selection or any later entry write zero.
            Select Case ComboBoxDimension.SelectedIndex - 1
                Case 0
                    myData(i_Dimension + 0) = Convert.ToByte("FF", 16)
                    myData(i_Dimension + 1) = Convert.ToByte("FF", 16)
                    myData(i_Dimension + 2) = Convert.ToByte("FF", 16)
                    myData(i_Dimension + 3) = Convert.ToByte("FE", 16)
                Case 1
                    myData(i_Dimension + 0) = Convert.ToByte("FF", 16)
                    myData(i_Dimension + 1) = Convert.ToByte("FF", 16)
                    myData(i_Dimension + 2) = Convert.ToByte("FF", 16)
                    myData(i_Dimension + 3) = Convert.ToByte("FF", 16)
                Case Else
                    myData(i_Dimension + 0) = Convert.ToByte("00", 16)
                    myData(i_Dimension + 1) = Convert.ToByte("00", 16)
                    myData(i_Dimension + 2) = Convert.ToByte("00", 16)
                    myData(i_Dimension + 3) = Convert.ToByte("00", 16)
            End Select

        End If

        '写入维度 END --------------------


        '写入经验
        If IsNumeric(TextBoxExp.Text) = False Then                              '经验值必须是数字
            TextBoxInfo.AppendText(TimeOfDay & " 中断：不是数字")                    '输出时间
            MsgBox("输入的内容不是数字", MsgBoxStyle.OkOnly, "中断")
            Exit Sub
        End If

        Dim expValue As Integer
        ' The text is checked and converted even when CheckBoxExp is off. A non-numeric value
        ' stops the method before anything is saved.
        expValue = CType(TextBoxExp.Text, Integer)                                  '经验值的具体数字


        If CheckBoxExp.Checked = True Then

            ' Only -1 to -40 count as negative levels. Every other negative value falls through to
            ' the out-of-range message.
            If expValue < 0 And expValue > -41 Then                                     '写入负等级
                TextBoxInfo.AppendText(TimeOfDay & " 写入了负等级" & vbCrLf)                    '输出时间
                ' Each negative step is &H14 below &H10000. For example, -1 gives 65536 - 20 =
                ' 65516 = FFEC, which is padded with F to FFFFFFEC.
                expValue = &H10000 + expValue * &H14
                yS = Hex(expValue)
                If Len(yS) < 8 Then
                    For M = 1 To (8 - Len(yS))
                        yS = "F" & yS
                    Next M
                End If
                For M = 1 To 8 Step 2
                    myData(i_Exp + (M - 1) / 2) = Convert.ToByte(Mid(yS, M, 2), 16)
                Next M
                Debug.Print("写入负值")
            ElseIf expValue >= 0 And expValue < 2147483646 Then                         '写入正值
                ' Positive values are padded with zeros to eight hex digits and written
                ' big-endian. For example, 100 becomes 00 00 00 64.
                yS = Hex(expValue)
                If Len(yS) < 8 Then
                    For M = 1 To (8 - Len(yS))
                        yS = "0" & yS
                    Next M
                End If
                For M = 1 To 8 Step 2
                    myData(i_Exp + (M - 1) / 2) = Convert.ToByte(Mid(yS, M, 2), 16)
                Next M
                Debug.Print("写入正值")
            Else
                TextBoxInfo.AppendText(TimeOfDay & " 中断：超出范围")                    '输出时间
                MsgBox("输入的数字过大或过小，应在-40~2147483646之间，请重试！", MsgBoxStyle.OkOnly, "中断")
                Exit Sub
            End If

            TextBoxInfo.AppendText(TimeOfDay & " 经验")                    '输出时间
        End If

        '写入其他信息结束





        '------输出日志开始------------------------------------------------------------------------------------------------------------------------------------------------
        TextBoxInfo.AppendText(TimeOfDay & " 修改")                    '输出时间

        ' The old temporary file is deleted first, so writing in append mode starts from an empty
        ' file and its length equals myData.
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\level") = True Then
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\level")
        End If

        '写入二进制文件
        My.Computer.FileSystem.WriteAllBytes(pathout, myData, True)

        '加密 -----------------------------------------------------
        TextBoxInfo.AppendText(TimeOfDay & " 加密")                    '输出时间


        '加密开始----------------------------
        Try
            ' Compression reads the temporary level file and writes level.gz. The earlier pathGz
            ' name is reused as the output.
            If System.IO.File.Exists(pathout) = False Then
                MsgBox("程序目录未发现level临时文件", MsgBoxStyle.OkOnly, "诡异的文件消失")
                Exit Sub
            End If

            '正式压缩
            Call CompressFile(pathout, pathGz)

            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\level.dat") = True Then
                ' RenameFile throws if the target name exists, so the old level.dat must go first.
                ' It goes only once the packed file is written, so a failed compression leaves it.
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\level.dat")
            End If
            My.Computer.FileSystem.RenameFile(pathGz, "level.dat")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        '加密结束------------------------

        '加密 end-------------------------------------------------
        TextBoxInfo.AppendText(TimeOfDay & " 完成")                    '输出时间


        Dim myTimeB As DateTime = Now
        Dim TimeSp1 As TimeSpan = myTimeB - myTimeA

        Dim showTime As String
        Dim Hh, mm, ss, mSec As String

        ' TimeSpan text has the form hh:mm:ss.fffffff, so the Mid calls take the hours, minutes
        ' and seconds, plus the first four digits of the fraction.
        showTime = TimeSp1.ToString()
        Hh = Mid(showTime, 1, 2)
        mm = Mid(showTime, 4, 2)
        ss = Mid(showTime, 7, 2)
        mSec = Mid(showTime, 10, 4)

        If Hh = "00" Then
            Hh = ""
        Else
            Hh = Hh & "时"
        End If

        If mm = "00" Then
            mm = ""
        Else
            mm = mm & "分"
        End If


        If ss = "00" Then
            ss = ""
        Else
            ss = ss & "秒"
        End If
        ' The four fraction digits count tenths of a millisecond, so dividing by 10 gives
        ' milliseconds. "2345" becomes 234.5毫秒.
        mSec = (CType(mSec, Integer) / 10) & "毫秒"

        TextBoxInfo.AppendText("耗时:" & Hh & mm & ss & mSec)

    End Sub

End Class
