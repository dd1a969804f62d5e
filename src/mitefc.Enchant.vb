Partial Public Class mitefc
    Inherits Form

    ''' <summary>
    ''' Runs the enchanting step: it backs up and decompresses level.dat, finds the item and
    ''' inventory markers in the hex copy, and builds a new enchantment block from the checked
    ''' boxes. The block is spliced between the bytes before i_Begin and the bytes after i_End, and
    ''' the result is recompressed into level.dat. Every Exit Sub returns before level.dat is
    ''' deleted, so the save on disk stays as it was when a run stops early.
    ''' </summary>
    Private Sub ButtonT2_Click(sender As Object, e As EventArgs) Handles ButtonT2.Click
        Dim dtmStart As Date = Now()
        TextBoxInfo.Text = ""
        TextBoxInfo.AppendText("附魔相关" & vbNewLine)
        ' Cleared at the start of every run and tested only after the new bytes are assembled. A
        ' True value at that point stops the run before the temporary file is rewritten.
        bln_EnNum = False
        Dim ls_Hour, ls_Minute, ls_Second, ls_Milliseconds As String
        ' Timestamp to the second that names the backup copy. The True flag on CopyFile lets a
        ' second run in the same second replace that backup.
        Dim dtmNow2 As String = Format(DateTime.Now, "yyyy_MM_dd_HH_mm_ss")
        Dim F1, F2, ls_gz As String
        F1 = Application.StartupPath & "\" & "level.dat"
        '//以上是存档档级 变量
        Dim ls_level, ls_ToName2 As String
        Dim l_num, l_i, l_j, l_k As Long
        Dim l_num_zfl(), E00() As Long
        '//以上是ICe 变量
        Dim myHexT, Q2 As String
        Dim myLeftBy(), dat44(), E4(), E11(), myGuan() As Byte
        Dim performList() As String
        Dim f3 As String
        If Not IO.File.Exists(Application.StartupPath & "\" & "level.dat") Then
            MsgBox("程序目录下，存档文件level.dat不存在")
            Exit Sub
        End If
        ls_ToName2 = dtmNow2 & "_level.dat"
        f3 = Application.StartupPath & "\" & "【备份】\" & ls_ToName2
        My.Computer.FileSystem.CopyFile(F1, f3, True)
        ls_level = Application.StartupPath & "\" & "level"
        F2 = Application.StartupPath & "\" & "level.dat"
        ls_gz = Application.StartupPath & "\" & "level.gz"
        ' level.dat is renamed to level.gz so DecompressFile can read it and write the plain bytes
        ' to level, and then it is renamed back. If either call throws, the Catch restores the
        ' name only when level.dat is missing, so a failed decompression leaves the save as it
        ' was.
        Try
            My.Computer.FileSystem.RenameFile(F2, "level.gz")
            DecompressFile(ls_gz, ls_level)
            My.Computer.FileSystem.RenameFile(ls_gz, "level.dat")
        Catch ex As Exception
            If Not IO.File.Exists(F2) Then My.Computer.FileSystem.RenameFile(ls_gz, "level.dat")
            MsgBox(ex.Message, , "解密过程出错")
            Exit Sub
        End Try
        TextBoxInfo.AppendText(TimeOfDay & " 解密")
        If Not My.Computer.FileSystem.FileExists(Application.StartupPath & "\" & "level") Then
            MsgBox("没有发现缓存文件level", , "错误3")
            Exit Sub
        End If

        ' myData keeps the raw bytes and myHex gets the same bytes as two-digit uppercase strings.
        ' Markers below are matched by string comparison, and a few item bytes are later copied
        ' straight from myHex by index.
        myData = My.Computer.FileSystem.ReadAllBytes(ls_level)

        l_num = UBound(myData)
        ReDim myHex(l_num)
        For l_n As Long = 0 To l_num
            myHexT = Hex(myData(l_n))
            If Len(myHexT) = 1 Then myHexT = "0" & myHexT
            myHex(l_n) = myHexT
        Next

        ' i_Slot1 stays 0 unless the slot marker is found, and that 0 is what stops the run
        ' further down. The scan starts at 50 because each match also checks the byte 42 positions
        ' back.
        i_Slot1 = 0
        For l_n As Integer = 50 To UBound(myData)
            ' Ending 50 bytes before the last index keeps the forward reads (up to l_n+8 in the
            ' next loop) inside the array.
            If l_n + 50 = UBound(myData) Then Exit For
            If myHex(l_n) = "04" And myHex(l_n + 1) = "53" And myHex(l_n + 2) = "6C" And myHex(l_n + 3) = "6F" And myHex(l_n + 4) = "74" And myHex(l_n + 5) = "00" And myHex(l_n - 42) = "09" Then
                ' Every match overwrites all three offsets, so the last marker in the file decides
                ' them. Example: a marker at 500 gives i_Slot1 511, i_Damage 485 and i_SubType
                ' 497.
                i_Slot1 = l_n + 11
                i_Damage = l_n - 15
                i_SubType = l_n - 3
            End If
        Next
        ' i_End and i_Begin are not declared in this method, so they are reset here before the
        ' scan. A value of 0 afterwards means the marker was not seen.
        i_End = 0 : i_Begin = 0 : l_k = 0 : l_j = 0 : l_i = 0
        ' For each index 0 to 7, l_num_zfl records the position of the marker whose following byte
        ' holds that index. E00 records where each slot marker starts, keyed by slot number up to
        ' 103.
        ReDim l_num_zfl(7)
        ReDim E00(103)
        For l_n As Integer = 0 To UBound(myData)
            If l_n + 50 = UBound(myData) Then Exit For
            If myHex(l_n) = "09" And myHex(l_n + 1) = "49" And myHex(l_n + 2) = "6E" And myHex(l_n + 3) = "76" And myHex(l_n + 4) = "65" And myHex(l_n + 5) = "6E" And myHex(l_n + 6) = "74" And myHex(l_n + 7) = "6F" Then
                ' Example: a match at 1000 gives i_Inventory 1014, i_Begin 1017 and i_Ench 1072.
                ' The new block is inserted at i_Begin, and the byte at i_Inventory later chooses
                ' how it is spliced.
                i_Begin = l_n + 17
                i_Inventory = l_n + 14
                i_Ench = i_Begin + 55
            End If
            If myHex(l_n) = "14" And myHex(l_n + 1) = "73" And myHex(l_n + 2) = "61" And myHex(l_n + 3) = "63" And myHex(l_n + 4) = "72" And myHex(l_n + 5) = "65" And myHex(l_n + 6) = "64" And myHex(l_n + 7) = "5F" Then
                ' i_End is the byte just before this marker. Everything after it is kept as the
                ' tail of the rewritten file.
                i_End = l_n - 1
            End If
            If myHex(l_n) = "07" And myHex(l_n + 1) = "53" And myHex(l_n + 2) = "6C" And myHex(l_n + 3) = "6F" And myHex(l_n + 4) = "74" And myHex(l_n + 5) = "45" And myHex(l_n + 6) = "58" And myHex(l_n + 7) = "54" Then
                ' The byte after the marker is read as a decimal index through CInt. So "01" gives
                ' 1, and that position also goes into l_k.
                If myHex(l_n + 8) = "01" Then
                    l_k = l_n
                    l_j = l_n + 39
                End If
                l_num_zfl(CInt(myHex(l_n + 8))) = l_n
            End If
        Next
        ' l_i becomes the position of the recorded marker with the lowest index, and a stored 0
        ' counts as not found. With no marker at all, l_i falls back to i_End, so the slot window
        ' below runs up to the end marker.
        For l_n As Integer = 0 To 7
            If l_num_zfl(l_n) > 0 Then
                l_i = l_num_zfl(l_n)
                Exit For
            End If
        Next
        If l_i = 0 Then l_i = i_End

        For l_n As Integer = 0 To UBound(myData)
            If l_n + 50 = UBound(myData) Then Exit For
            If myHex(l_n) = "04" And myHex(l_n + 1) = "53" And myHex(l_n + 2) = "6C" And myHex(l_n + 3) = "6F" And myHex(l_n + 4) = "74" Then
                ' Only slot markers strictly between i_Inventory and l_i are counted. The slot
                ' number byte is parsed as hex, so 23 is slot 35 and 64 is slot 100.
                If l_n > i_Inventory And l_n < l_i Then
                    E00(Convert.ToInt32(myHex(l_n + 5), 16)) = l_n
                End If
            End If
        Next
        TextBoxInfo.AppendText(TimeOfDay & " 读取")
        ' By this point the backup exists and level holds the decompressed save, but level.dat
        ' itself is unchanged.
        If i_Slot1 = 0 Then
            MsgBox("第一格没物品，将不会进行附魔")
            TextBoxInfo.AppendText(TimeOfDay & " 中断1格")
            Exit Sub
        End If

        ' Stops when none of the enchantment choices is set. CheckBoxDamage alone is not enough to
        ' continue.
        If CheckBoxBaoHu.Checked = False And
            CheckBoxShuaiLuo.Checked = False And
            CheckBoxNaiJiu.Checked = False And
            CheckBoxNaiLi.Checked = False And
            CheckBoxZaiSheng.Checked = False And
            CheckBoxShuiXia.Checked = False And
            CheckBoxJingJi.Checked = False And
            CheckBoxSuDu.Checked = False And
            CheckBoxTuZai.Checked = False And
            CheckBoxQiangDuo.Checked = False And
            CheckBoxShouGe.Checked = False And
            CheckBoxFeiWo.Checked = False And
            CheckBoxXiaoLv.Checked = False And
            CheckBoxFengLi.Checked = False And
            CheckBoxKanFa.Checked = False And
            CheckBoxDiaoEr.Checked = False And
            CheckBoxJiYun.Checked = False And
            CheckBoxXiXue.Checked = False And
            CheckBoxLiLiang.Checked = False And
            CheckBoxGong.Checked = False And
            CheckBoxHuoYanBaoHu.Checked = False And
            CheckBoxBaoZhaBaoHu.Checked = False And
            CheckBoxTanSheBaoHu.Checked = False And
            CheckBoxShuiXiaSuJue.Checked = False And
            CheckBoxWangLingShaShou.Checked = False And
            CheckBoxJieZhiShaShou.Checked = False And
            CheckBoxJiTui.Checked = False And
            CheckBoxHuoYanFuJia.Checked = False And
            CheckBoxChongJi.Checked = False And
            CheckBoxHuoShi.Checked = False And
            CheckBoxLingHuoYiDong.Checked = False And
            CheckBoxJiaoXie.Checked = False And
            CheckBoxChuanTou.Checked = False And
            CheckBoxGeDang.Checked = False And
            CheckBoxBaoJi.Checked = False And
            CheckBoxKuoZhan.Checked = False And
            CheckBoxShouBei.Checked = False And
            RadioButtonJingZhun.Checked = False And
            RadioButtonShiYun.Checked = False Then
            MsgBox("没有勾选任何附魔")
            TextBoxInfo.AppendText(TimeOfDay & " 中断")
            Exit Sub
        End If
        Dim i_en, i_en1, i_en2 As Integer
        i_en = 0
        ' myE1 takes myE entries 0 to 66 and myE3 takes entries 99 to 111. The enchantment list
        ' that goes between them is built in myE2 below.
        ReDim myE1(66)
        ReDim myE3(12)
        For i_en1 = 0 To 66
            myE1(i_en1) = myE(i_en1)
        Next
        For i_en2 = 0 To 12
            myE3(i_en2) = myE(99 + i_en2)
        Next
        ' Each selected enchantment takes the same steps. ReloadE2 is called for entry i_en, the
        ' first and last two characters of Q2 go to offsets 4 and 5 of its 16-string record, and
        ' the id goes to offset 12. Example: the third selected entry (i_en 2) writes indices 36,
        ' 37 and 44, and a Q2 of "0005" gives 00 and 05.
        If CheckBoxBaoHu.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxBaoHu.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "00"
            i_en = i_en + 1
        End If
        If CheckBoxShuaiLuo.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxShuaiLuo.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "02"
            i_en = i_en + 1
        End If
        If CheckBoxNaiJiu.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxNaiJiu.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "22"
            i_en = i_en + 1
        End If
        If CheckBoxNaiLi.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxNaiLi.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "5F"
            i_en = i_en + 1
        End If
        If CheckBoxZaiSheng.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxZaiSheng.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "56"
            i_en = i_en + 1
        End If
        If CheckBoxShuiXia.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxShuiXia.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "05"
            i_en = i_en + 1
        End If
        ' Entries are laid out in the order of these If blocks, not the order of the check boxes
        ' on the form, so XiaoLv comes before JingJi in the output.
        If CheckBoxXiaoLv.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxXiaoLv.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "20"
            i_en = i_en + 1
        End If
        If CheckBoxFengLi.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxFengLi.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "10"
            i_en = i_en + 1
        End If
        If CheckBoxKanFa.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxKanFa.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "53"
            i_en = i_en + 1
        End If
        If CheckBoxDiaoEr.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxDiaoEr.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "51"
            i_en = i_en + 1
        End If
        If CheckBoxJiYun.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxJiYun.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "50"
            i_en = i_en + 1
        End If
        If CheckBoxJingJi.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxJingJi.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "07"
            i_en = i_en + 1
        End If
        If CheckBoxSuDu.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxSuDu.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "55"
            i_en = i_en + 1
        End If
        If CheckBoxTuZai.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxTuZai.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "5E"
            i_en = i_en + 1
        End If
        If CheckBoxQiangDuo.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxQiangDuo.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "15"
            i_en = i_en + 1
        End If
        If CheckBoxShouGe.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxShouGe.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "5D"
            i_en = i_en + 1
        End If
        If CheckBoxFeiWo.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxFeiWo.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "52"
            i_en = i_en + 1
        End If
        If CheckBoxXiXue.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxXiXue.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "54"
            i_en = i_en + 1
        End If
        If CheckBoxHuoYanBaoHu.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxHuoYanBaoHu.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "01"
            i_en = i_en + 1
        End If
        If CheckBoxBaoZhaBaoHu.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxBaoZhaBaoHu.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "03"
            i_en = i_en + 1
        End If
        If CheckBoxTanSheBaoHu.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxTanSheBaoHu.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "04"
            i_en = i_en + 1
        End If
        If CheckBoxShuiXiaSuJue.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxShuiXiaSuJue.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "06"
            i_en = i_en + 1
        End If
        If CheckBoxWangLingShaShou.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxWangLingShaShou.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "11"
            i_en = i_en + 1
        End If
        If CheckBoxJieZhiShaShou.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxJieZhiShaShou.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "12"
            i_en = i_en + 1
        End If
        If CheckBoxJiTui.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxJiTui.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "13"
            i_en = i_en + 1
        End If
        If CheckBoxHuoYanFuJia.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxHuoYanFuJia.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "14"
            i_en = i_en + 1
        End If
        If CheckBoxChongJi.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxChongJi.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "31"
            i_en = i_en + 1
        End If
        If CheckBoxHuoShi.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxHuoShi.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "32"
            i_en = i_en + 1
        End If
        If CheckBoxLingHuoYiDong.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxLingHuoYiDong.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "57"
            i_en = i_en + 1
        End If
        If CheckBoxJiaoXie.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxJiaoXie.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "5B"
            i_en = i_en + 1
        End If
        If CheckBoxChuanTou.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxChuanTou.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "5C"
            i_en = i_en + 1
        End If
        If CheckBoxGeDang.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxGeDang.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "60"
            i_en = i_en + 1
        End If
        If CheckBoxBaoJi.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxBaoJi.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "61"
            i_en = i_en + 1
        End If
        If CheckBoxKuoZhan.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxKuoZhan.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "62"
            i_en = i_en + 1
        End If
        If CheckBoxShouBei.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxShouBei.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "63"
            i_en = i_en + 1
        End If
        '//特属
        If CheckBoxLiLiang.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxLiLiang.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "30"
            i_en = i_en + 1
        End If
        ' Gong adds four entries with the fixed level 0005 and reads no text box, raising i_en by
        ' 4. The count written into the block includes all four.
        If CheckBoxGong.Checked = True Then
            ReloadE2(i_en)
            Q2 = "0005"
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "33"
            i_en = i_en + 1
            ReloadE2(i_en)
            Q2 = "0005"
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "58"
            i_en = i_en + 1
            ReloadE2(i_en)
            Q2 = "0005"
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "59"
            i_en = i_en + 1
            ReloadE2(i_en)
            Q2 = "0005"
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "5A"
            i_en = i_en + 1
        End If
        '//fanwei
        If RadioButtonJingZhun.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxJingZhun.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "21"
            i_en = i_en + 1
        ElseIf RadioButtonShiYun.Checked = True Then
            ReloadE2(i_en)
            Q2 = CheckNum(TextBoxShiYun.Text)
            myE2(i_en * 16 + 4) = Mid(Q2, 1, 2)
            myE2(i_en * 16 + 5) = Mid(Q2, 3, 2)
            myE2(i_en * 16 + 12) = "23"
            i_en = i_en + 1
        End If
        ' The last two strings of myE2 become 00 7F, whatever ReloadE2 left there.
        myE2(UBound(myE2) - 1) = "00"
        myE2(UBound(myE2)) = "7F"
        ' Each array contributes UBound+1 entries, so the upper index is the sum of the three
        ' UBounds plus 2. Example: with UBounds 66, 33 and 12, performList has 114 entries, myE2
        ' starts at 67 and myE3 starts at 101.
        ReDim performList(UBound(myE1) + UBound(myE2) + UBound(myE3) + 2)
        For l_n As Integer = 0 To UBound(myE1)
            performList(l_n) = myE1(l_n)
        Next
        For l_n As Integer = 0 To UBound(myE2)
            performList(UBound(myE1) + 1 + l_n) = myE2(l_n)
        Next
        For l_n As Integer = 0 To UBound(myE3)
            performList(UBound(myE1) + UBound(myE2) + 2 + l_n) = myE3(l_n)
        Next
        ' Without CheckBoxDamage, entries 7 to 10 take the four bytes ending at i_Damage from the
        ' save. The item then keeps those values instead of the template's.
        If Not CheckBoxDamage.Checked Then ' 不会修改耐久
            performList(7) = myHex(i_Damage - 3)
            performList(8) = myHex(i_Damage - 2)
            performList(9) = myHex(i_Damage - 1)
            performList(10) = myHex(i_Damage - 0)
        End If
        '品质
        Select Case ComboBoxQuality.SelectedIndex
            Case 0
                performList(UBound(performList) - 3) = "00" '凡
            Case 1
                performList(UBound(performList) - 3) = "01" '优良
            Case 2
                performList(UBound(performList) - 3) = "02" '精
            Case 3
                performList(UBound(performList) - 3) = "03" '卓
            Case 4
                performList(UBound(performList) - 3) = "04" '杰
            Case 5
                performList(UBound(performList) - 3) = "05" '奇
            Case 6
                performList(UBound(performList) - 3) = "06" '储
            Case 7
                performList(UBound(performList) - 3) = "07" '准
        End Select
        ' Entry 64 holds the number of added entries as two hex digits. For example, 12 entries
        ' give "C", which is padded to "0C".
        performList(64) = Hex(i_en)
        If Len(performList(64)) = 1 Then performList(64) = "0" & performList(64)
        ' Entries 36 and 37 take the two bytes starting at i_Slot1, so the block carries the item
        ' found in the first slot.
        performList(36) = myHex(i_Slot1 + 0) '物品ID
        performList(37) = myHex(i_Slot1 + 1) '物品ID
        ' myLeftBy has i_Begin elements, but the copy fills only up to i_Begin-2, so its last
        ' element stays 0. E4 has one more element than the bytes copied after i_End, so it ends
        ' in a 0. Example: UBound 999 and i_End 900 give an E4 of 100 elements, with bytes 901 to
        ' 999 in the first 99.
        ReDim myLeftBy(i_Begin - 1) '剩余字节 第一部分（起始位 到附魔前）
        ReDim E4(UBound(myData) - i_End) '剩余字节 第二部分（附魔结尾 到尾部）
        ReDim dat44(UBound(performList))  '写入
        For l_n As Long = 0 To i_Begin - 2
            myLeftBy(l_n) = myData(l_n)
        Next
        For l_n As Long = 0 To UBound(myData) - i_End - 1
            E4(l_n) = myData(i_End + l_n + 1)
        Next
        For l_n As Integer = 0 To UBound(performList)
            dat44(l_n) = Convert.ToByte(performList(l_n), 16)
        Next
        ' When the byte at i_Inventory is 01, the output is the head, the new block and the tail,
        ' in that order. The upper index of the three UBounds plus 2 makes the element count match
        ' the three parts exactly.
        If myHex(i_Inventory) = "01" Then
            ReDim myGuan(UBound(myLeftBy) + UBound(dat44) + UBound(E4) + 2)
            For l_n As Integer = 0 To UBound(myLeftBy)
                myGuan(l_n) = myLeftBy(l_n)
            Next
            For l_n As Integer = 0 To UBound(dat44)
                myGuan(UBound(myLeftBy) + 1 + l_n) = dat44(l_n)
            Next
            For l_n As Integer = 0 To UBound(E4)
                myGuan(UBound(myLeftBy) + UBound(dat44) + 2 + l_n) = E4(l_n)
            Next
        ElseIf l_i > 0 Then
            Dim bln_bag As Boolean = False
            Dim bln_equ As Boolean = False
            For l_n As Integer = 1 To 35
                If E00(l_n) > 0 Then
                    bln_bag = True
                    Exit For
                End If
            Next
            For l_n As Integer = 100 To 103
                If E00(l_n) > 0 Then
                    bln_equ = True
                    Exit For
                End If
            Next
            If bln_bag Then
                MsgBox("你背包有其他物品！" & vbNewLine & "请清空背包和装备，并将附魔物品放在物品栏第一格。本次修改不会保留。", , "程序中断啦~")
                Exit Sub
            ElseIf bln_equ Then
                MsgBox("你装备栏有物品！" & vbNewLine & "请清空背包和装备，并将附魔物品放在物品栏第一格。本次修改不会保留。", , "程序中断啦~")
                Exit Sub
            End If
            ' In this branch the second-to-last byte of the new block is forced to 7F, because the
            ' block is followed by the bytes from l_i.
            dat44(UBound(dat44) - 1) = Convert.ToByte("7F", 16)

            ' E11 copies i_End-l_i bytes starting at l_i and keeps one spare element at 0.
            ' Example: l_i 950 and i_End 1000 copy bytes 950 to 999 into the first 50 of 51
            ' elements. When l_i fell back to i_End, E11 is a single 0.
            ReDim E11(i_End - l_i)
            For l_n As Long = 0 To i_End - l_i - 1
                E11(l_n) = myData(l_i + l_n)
            Next

            ' Here the output order is head, new block, E11, tail. Each later part's offset adds
            ' one more than the sum of the UBounds before it.
            ReDim myGuan(UBound(myLeftBy) + UBound(dat44) + UBound(E4) + UBound(E11) + 3)
            For l_n As Integer = 0 To UBound(myLeftBy)
                myGuan(l_n) = myLeftBy(l_n)
            Next
            For l_n As Integer = 0 To UBound(dat44)
                myGuan(UBound(myLeftBy) + 1 + l_n) = dat44(l_n)
            Next
            For l_n As Integer = 0 To UBound(E11)
                myGuan(UBound(myLeftBy) + UBound(dat44) + 2 + l_n) = E11(l_n)
            Next
            For l_n As Integer = 0 To UBound(E4)
                myGuan(UBound(myLeftBy) + UBound(dat44) + UBound(E11) + 3 + l_n) = E4(l_n)
            Next
        Else
            MsgBox("请清空背包和装备，并将附魔物品放在物品栏第一格。本次修改不会保留。")
            Exit Sub
        End If
        ' This check runs after all the assembly above but before the temporary file is replaced,
        ' so the save on disk is untouched.
        If bln_EnNum Then
            TextBoxInfo.AppendText(TimeOfDay & " 错误的等级")
            MsgBox("附魔等级必须是数字且不可大于32767")
            Exit Sub
        End If

        TextBoxInfo.AppendText(TimeOfDay & " 写入")
        ' After this write, level holds only myGuan, while level.dat still holds the original
        ' until the rename below.
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\" & "level") Then
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\" & "level")
        End If
        My.Computer.FileSystem.WriteAllBytes(Application.StartupPath & "\" & "level", myGuan, True)

        TextBoxInfo.AppendText(TimeOfDay & " 加密")
        Try
            If Not IO.File.Exists(ls_level) Then
                MsgBox("程序目录未发现level临时文件", , "诡异的文件消失")
                Exit Sub
            End If
            ' The old level.dat is removed only after CompressFile returns, so a compression
            ' failure leaves it in place. The Catch only shows the message, and the run still
            ' reports completion and timing.
            CompressFile(ls_level, ls_gz)
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\" & "level.dat") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\" & "level.dat")
            End If
            My.Computer.FileSystem.RenameFile(ls_gz, "level.dat")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        TextBoxInfo.AppendText(TimeOfDay & " 完成")
        Dim dtmEnd As Date = Now()

        ' The fixed positions read hours, minutes, seconds and the first four fraction digits from
        ' the default TimeSpan text. They hold while the run lasts less than a day.
        Dim ts As TimeSpan = dtmEnd - dtmStart
        Dim sts As String = ts.ToString
        ls_Hour = Mid(sts, 1, 2)
        ls_Minute = Mid(sts, 4, 2)
        ls_Second = Mid(sts, 7, 2)
        ls_Milliseconds = Mid(sts, 10, 4)

        ' Zero fields are dropped, so a run of 0.0512 s prints only the milliseconds, 51.2.
        If ls_Hour = "00" Then
            ls_Hour = ""
        Else
            ls_Hour = ls_Hour & "时"
        End If
        If ls_Minute = "00" Then
            ls_Minute = ""
        Else
            ls_Minute = ls_Minute & "分"
        End If
        If ls_Second = "00" Then
            ls_Second = ""
        Else
            ls_Second = ls_Second & "秒"
        End If
        ls_Milliseconds = CInt(ls_Milliseconds) / 10 & "毫秒"
        TextBoxInfo.AppendText("耗时:" & ls_Hour & ls_Minute & ls_Second & ls_Milliseconds)


    End Sub


End Class
