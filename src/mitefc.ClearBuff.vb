' Handles the mitefc controls that clear BUFF data from a level.dat save, untick the check boxes
' on a tab and show a level for an experience value. A clear runs in a fixed order. It refuses a
' repeat click in the same second and backs up the save. It then decompresses the save into a
' temporary level file and copies the bytes into myHex as two-digit hex strings. It finds two
' markers and cuts out the bytes between them, writes the result and compresses it back over
' level.dat. myData, myHex and strBUTTONClick are class fields shared between runs.
Imports System.IO

Partial Public Class mitefc
    Inherits Form

    '清除BUFF按钮的按下后用时 
    Private Sub ButtonBUFFClear_Click(sender As Object, e As EventArgs) Handles ButtonBUFFClear.Click
        ' The start time is kept so the elapsed time can be reported when the run finishes.
        Dim dTimeStart As Date = Now  '日期类型

        Dim str保存时间 As String
        ' This second-resolution stamp serves both as the prefix of the backup name and as the
        ' value compared with strBUTTONClick.
        str保存时间 = Format(DateTime.Now, "yyyy_MM_dd_HH_mm_ss")
        ' strBUTTONClick is stamped at the end of the previous run, to the second. A repeat click
        ' in that same second is refused.
        If strBUTTONClick = str保存时间 Then
            MsgBox("你按的太快啦！o(╥﹏╥)o")
            Exit Sub
        End If

        TextBoxInfo.Text = ""
        TextBoxInfo.AppendText("清除BUFF" + vbCrLf)
        Dim strFILE As String = Application.StartupPath & "\level.dat"
        If File.Exists(Application.StartupPath & "\level.dat") = False Then
            MsgBox("程序目录下，存档文件level.dat不存在")
            TextBoxInfo.AppendText(TimeOfDay + " " + "程序目录下，存档文件level.dat不存在")
            Exit Sub
        End If

        '创建备份目录
        '生成时间+level.dat，保存在当前程序目录下【备份】文件夹内
        Dim strBEFNAME As String = str保存时间 + "_level.dat"
        Dim strLdatBack As String = Application.StartupPath + "\【备份】\" + strBEFNAME
        ' A backup with this name is replaced; only a run that left level.dat as it was leaves no
        ' stamp to refuse a second click in the same second.
        My.Computer.FileSystem.CopyFile(strFILE, strLdatBack, True)
        Dim strBUFF_path As String = Application.StartupPath + "\level"

        '修改完成后打包成level.gz，文件名改为level.dat即可进入游戏
        '（真想不到>29MB的文件，改扩展名竟然可以兼容）
        Dim strDatPath As String = Application.StartupPath + "\level.dat"
        Dim FileGzipFrom As String = Application.StartupPath + "\level.gz"
        Try
            ' The save is renamed to .gz for decompression and renamed back afterwards. If
            ' DecompressFile throws, the Catch renames it back, and the run stops here.
            My.Computer.FileSystem.RenameFile(strDatPath, "level.gz")
            ' DecompressFile writes its output to the temporary level file that is read below.
            DecompressFile(FileGzipFrom, strBUFF_path)
            My.Computer.FileSystem.RenameFile(FileGzipFrom, "level.dat")
        Catch ex As Exception
            ' level.dat is missing only if the rename to .gz succeeded, so only in that case is
            ' the file renamed back.
            If File.Exists(strDatPath) = False Then My.Computer.FileSystem.RenameFile(FileGzipFrom, "level.dat")
            MsgBox(ex.Message, , "解密过程出错")
            Exit Sub   '结束代码
        End Try

        TextBoxInfo.AppendText(TimeOfDay + " " + "解密")

        '处理level临时文件
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\level") = False Then
            MsgBox("没有发现缓存文件level", MsgBoxStyle.OkOnly, "错误3")
            Exit Sub
        End If

        '将level解密后读取数据、创建数据数组
        Dim length As Long
        myData = My.Computer.FileSystem.ReadAllBytes(strBUFF_path)
        ' UBound gives the last index, so length is the byte count minus one, and myHex is sized
        ' to the same bound as myData.
        length = UBound(myData)
        ReDim myHex(length)
        For i = 0 To length
            ' Hex gives upper-case digits without padding, so a byte of 10 comes out as "A" and is
            ' padded to "0A". This matches the upper-case literals compared in the scan below.
            Dim strOne As String = Hex(myData(i))
            If Len(strOne) = 1 Then '如果不足2位数，则补0
                strOne = "0" + strOne
            End If
            myHex(i) = strOne
        Next
        TextBoxInfo.AppendText(TimeOfDay + " " + "读取.dat")
        '替换，获取BUFF数据、替换BUFF数据
        '因为有可能出现连续BUFF，连续的第二个BUFF长度不一，所以要寻找下一个BUFF
        Dim lngA As Long = 0 '标记“07 66 6C 65 65 69 6E 67”
        Dim lngC As Long = 0 '标记“1F 74 68 65 5F 75” 定位
        ' Each later match overwrites the earlier one, so lngA and lngC end at the last occurrence
        ' of each marker in the scanned range.
        For i = 0 To UBound(myData)
            ' The scan stops when i reaches the last index minus 10. Example: with 20 bytes,
            ' UBound is 19, so i runs from 0 to 8 and the i+7 lookup reaches at most index 15.
            If ((i + 10) = UBound(myData)) Then '往后加10字节就到了头，不够加了
                Exit For
            End If
            If (myHex(i) = "07" And myHex(i + 1) = "66" And myHex(i + 2) = "6C" And myHex(i + 3) = "65" And myHex(i + 4) = "65" And myHex(i + 5) = "69" And myHex(i + 6) = "6E" And myHex(i + 7) = "67") Then
                ' i+9 skips the 8 matched bytes and one more byte after them.
                lngA = i + 9    '07 66 6C 65 65 69 6E 67    这地方共9字节
            End If
            If (myHex(i) = "1F" And myHex(i + 1) = "74" And myHex(i + 2) = "68" And myHex(i + 3) = "65" And myHex(i + 4) = "5F" And myHex(i + 5) = "75") Then
                lngC = i '1F 74 68 65 5F 75        这地方共6字节
            End If
        Next
        ' Example: a marker at 100 gives lngA 109. If lngC is 112, nothing lies between lngA+3 and
        ' lngC, so there are no effects to remove. A save lacking either marker is left alone too.
        If lngA = 0 Or lngA + 3 >= lngC Then '如果没有BUFF，则中断代码
            Debug.Print("这个存档没有BUFF")
            MsgBox("这个存档根本没有BUFF", MsgBoxStyle.OkOnly, "中断修改")
            TextBoxInfo.AppendText(TimeOfDay + " " + "中断無BUFF")
            Exit Sub
        End If
        Debug.Print("这个存档有BUFf")
        '清理东西
        ReDim Preserve myData(lngA + 2)   '3个字节信息
        Dim UB As Long
        UB = UBound(myData)  '这个地方是定值
        myData(UB - 2) = Convert.ToByte("00", 16)   '00
        myData(UB - 1) = Convert.ToByte("7F", 16)   '7F
        myData(UB - 0) = Convert.ToByte("00", 16)   '00
        Dim UC As Long
        UC = UBound(myHex)
        Dim lngD As Long = 0   '指向myHex专用数组的标号
        ' myData grows by UC-lngC+1 entries, one for each index from lngC to the end of myHex,
        ' which still holds the unmodified original. Example: UB 111, UC 999 and lngC 500 give a
        ' new bound of 611, and indices 112 to 611 receive myHex(500) to myHex(999). Bytes lngA+3
        ' to lngC-1 are dropped.
        ReDim Preserve myData(UB + UC - lngC + 1)
        For i = UB + 1 To UB + UC - lngC + 1  '复制剩下的字节
            myData(i) = Convert.ToByte(myHex(lngC + lngD), 16)  '从lngC标记的那一行开始，复制byte到原数组
            lngD = lngD + 1
        Next
        TextBoxInfo.AppendText(TimeOfDay + " " + "清除")

        '文件打包
        Dim Filezip As String = Application.StartupPath & "\level"
        Dim FileGzipTo As String = Application.StartupPath & "\level.gz"
        ' The old temporary file must be deleted first, because WriteAllBytes is called with
        ' append True and would otherwise add the new bytes after the old ones.
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\level") Then
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\level")  '删除原文件
        End If
        My.Computer.FileSystem.WriteAllBytes(strBUFF_path, myData, True)   '写入

        TextBoxInfo.AppendText(TimeOfDay + " " + "加密")

        Try
            '检查文件是否存在
            If File.Exists(Filezip) = False Then
                MsgBox("程序目录未发现level临时文件", MsgBoxStyle.OkOnly, "诡异的文件消失")
                Exit Sub
            End If

            CompressFile(Filezip, FileGzipTo)
            ' level.dat is deleted first because RenameFile does not replace an existing file.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\level.dat") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\level.dat")
            End If
            My.Computer.FileSystem.RenameFile(FileGzipTo, "level.dat")
        Catch ex As Exception
            ' After an error here the message is shown, and the run continues to the completion
            ' message and the time stamp.
            MsgBox(ex.Message)
        End Try

        TextBoxInfo.AppendText(TimeOfDay + " " + "完成")
        Dim dTimeEnd As Date = Now
        '改成利用TimeSpan类的Subtract方法求时间差值  
        Dim tmsTmp As TimeSpan = dTimeEnd - dTimeStart
        '并将它存在一个TimeSpan类型的变量里
        Dim strTmp As String = tmsTmp.ToString    '从现在到过去的时间间隔
        ' For a span under a day that has a fraction, TimeSpan.ToString gives hh:mm:ss then a dot
        ' and seven digits. Mid therefore takes hours from position 1, minutes from 4, seconds
        ' from 7 and the first four fraction digits from 10. Example: 00:00:01.2345678 gives
        ' seconds 01 and fraction 2345.
        Dim TimeUsedST As String = Mid(strTmp, 1, 2)    '时
        Dim TimeUsedSF As String = Mid(strTmp, 4, 2)    '分
        Dim TimeUsedSM As String = Mid(strTmp, 7, 2)    '秒
        Dim TimeUsedSS As String = Mid(strTmp, 10, 4)   '毫秒
        ' Zero hour, minute and second parts are left out of the message, so 00:00:01.2345678
        ' reads 01秒234.5毫秒.
        If TimeUsedST = "00" Then
            TimeUsedST = ""
        Else
            TimeUsedST = TimeUsedST + "时"
        End If
        If TimeUsedSF = "00" Then
            TimeUsedSF = ""
        Else
            TimeUsedSF = TimeUsedSF + "分"
        End If
        If TimeUsedSM = "00" Then
            TimeUsedSM = ""
        Else
            TimeUsedSM = TimeUsedSM + "秒"
        End If
        ' The four digits count tenths of a millisecond, so dividing by 10 gives milliseconds:
        ' 2345 becomes 234.5.
        TimeUsedSS = (CInt(TimeUsedSS) / 10) & "毫秒"
        TextBoxInfo.AppendText("耗时:" + TimeUsedST + TimeUsedSF + TimeUsedSM + TimeUsedSS)

        ' Runs that exit early never reach this line, so they leave the previous stamp in place.
        strBUTTONClick = Format(DateTime.Now, "yyyy_MM_dd_HH_mm_ss")
    End Sub

    '清除BUFF时，按方向清除
    Private Sub ButtonClear_Click(sender As Object, e As EventArgs) Handles ButtonClear.Click
        ' Only tab indexes 2 and 3 have boxes to clear. On any other selected tab the button does
        ' nothing.
        Select Case TabControl1.SelectedIndex
            Case 2
                CheckBoxBaoHu.Checked = False
                CheckBoxShuaiLuo.Checked = False
                CheckBoxNaiJiu.Checked = False
                CheckBoxNaiLi.Checked = False
                CheckBoxZaiSheng.Checked = False
                CheckBoxShuiXia.Checked = False
                CheckBoxJingJi.Checked = False
                CheckBoxSuDu.Checked = False
                CheckBoxTuZai.Checked = False
                CheckBoxQiangDuo.Checked = False
                CheckBoxShouGe.Checked = False
                CheckBoxFeiWo.Checked = False
                CheckBoxXiaoLv.Checked = False
                CheckBoxFengLi.Checked = False
                CheckBoxKanFa.Checked = False
                CheckBoxDiaoEr.Checked = False
                CheckBoxJiYun.Checked = False
                CheckBoxXiXue.Checked = False
                CheckBoxLiLiang.Checked = False
                CheckBoxGong.Checked = False
                CheckBoxHuoYanBaoHu.Checked = False
                CheckBoxBaoZhaBaoHu.Checked = False
                CheckBoxTanSheBaoHu.Checked = False
                CheckBoxShuiXiaSuJue.Checked = False
                CheckBoxWangLingShaShou.Checked = False
                CheckBoxJieZhiShaShou.Checked = False
                CheckBoxJiTui.Checked = False
                CheckBoxHuoYanFuJia.Checked = False
                CheckBoxChongJi.Checked = False
                CheckBoxHuoShi.Checked = False
                CheckBoxLingHuoYiDong.Checked = False
                CheckBoxJiaoXie.Checked = False
                CheckBoxChuanTou.Checked = False
                CheckBoxGeDang.Checked = False
                CheckBoxBaoJi.Checked = False
                CheckBoxKuoZhan.Checked = False
                CheckBoxShouBei.Checked = False
                ' Both radio buttons are unchecked as well, which leaves that group with no option
                ' selected.
                RadioButtonJingZhun.Checked = False
                RadioButtonShiYun.Checked = False
                CheckBoxDamage.Checked = False
            Case 3
                CheckBoxYeShiB.Checked = False
                CheckBoxTiaoYueB.Checked = False
                CheckBoxSuDuB.Checked = False
                CheckBoxYinShenB.Checked = False
                CheckBoxShuiXiaB.Checked = False
                CheckBoxLiLiangB.Checked = False
                CheckBoxShengMingB.Checked = False
                CheckBoxKangXingB.Checked = False
                CheckBoxKangHuoB.Checked = False
                CheckBoxJiPoB.Checked = False
                CheckBoxBaoHeB.Checked = False
                CheckBoxShunJianZhiLiaoB.Checked = False
                CheckBoxShengMingTiShengB.Checked = False
                CheckBoxShangHaiXiShouB.Checked = False
                CheckBoxHuanManB.Checked = False
                CheckBoxWaJuePiLaoB.Checked = False
                CheckBoxShunJianShangHaiB.Checked = False
                CheckBoxFanWeiB.Checked = False
                CheckBoxShiMingB.Checked = False
                CheckBoxJiEB.Checked = False
                CheckBoxXuRuoB.Checked = False
                CheckBoxZhongDuB.Checked = False
                CheckBoxDiaoLingB.Checked = False
        End Select
    End Sub

    '这一段决定了代码中EXP输入框之后的“中文和数字的对应表”的数据录入
    Private Sub TextBoxExp_TextChanged(sender As Object, e As EventArgs) Handles TextBoxExp.TextChanged
        If IsNumeric(TextBoxExp.Text) Then
            Try
                ' CInt rounds a fractional entry and throws for values outside the Integer range.
                ' The Catch reports that error, so lngNew never exceeds an Integer.
                Dim lngNew As Long = CInt(TextBoxExp.Text)
                Dim i As Integer
                Dim lngLevel As Long '储存级别经验的变量
                If lngNew > 0 Then   '如果大于0，则执行以下代码
                    ' 203000 is the threshold at i=200. Inputs at or above it are shown directly
                    ' as level 200.
                    If lngNew < 203000 Then
                        For i = 0 To 200
                            ' The first level whose threshold 5i²+15i exceeds the input ends the
                            ' loop, and the level before it is shown. Example: 100 passes the
                            ' thresholds 0, 20, 50 and 90, then stops at i=4 (threshold 140),
                            ' giving level 3. An input below 203000 always stops at or before
                            ' i=200.
                            If lngNew < (5 * i * i + 15 * i) Then
                                lngLevel = i - 1
                                Exit For
                            End If
                        Next
                    Else
                        lngLevel = 200
                    End If
                    LabelLevel.Text = lngLevel & " 级"
                Else
                    ' Zero and negative numbers skip the table, and the typed text itself is shown
                    ' as the level.
                    LabelLevel.Text = TextBoxExp.Text & " 级" '不满足以上条件时，自动填写数据
                End If
            Catch ex As Exception    '侦测报错的命令
                MsgBox("数字范围是-40到2147483647，超出就会报这个错误↓↓↓:" & vbCrLf & vbCrLf & ex.ToString)
            End Try
        Else
            ' Text that IsNumeric rejects shows an unknown level instead of raising an error.
            LabelLevel.Text = "未知 级"
        End If
    End Sub
End Class
