' Inserts a block of effect records into the level.dat save in the program directory, one record
' for each ticked checkbox. The click handler backs up the file, decompresses it through ModuleZip
' to a temporary file named level, and finds two byte markers whose positions bound the spot to
' edit. It then rebuilds the class-level array myData from three parts: the bytes before the first
' marker's end, a header plus record templates from ModuleBuff patched with each id and level, and
' the original tail restored from the hex strings in myHex. The result is recompressed over
' level.dat, and the elapsed time is shown in TextBoxInfo.
Partial Public Class mitefc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every check that exits before the rewrite leaves level.dat as the compressed original, but
    ''' the backup copy and the decompressed level file stay behind.
    ''' </summary>
    Private Sub ButtonT3_Click(sender As Object, e As EventArgs) Handles ButtonT3.Click
        Dim start1 As Date
        start1 = Now
        TextBoxInfo.Text = ""
        TextBoxInfo.AppendText("增加BUFF" & vbCrLf)
        Dim timenow As String, s2 As String, s3 As String, filebak As String, lng_count As Long, j_start As Long

        timenow = Format(DateTime.Now, "yyyy_MM_dd_HH_mm_ss")

        If Not System.IO.File.Exists(Application.StartupPath + "\" + "level.dat") Then
            MsgBox("程序目录下，存档文件level.dat不存在")
            Exit Sub
        End If

        filebak = timenow & "_level.dat"
        Dim fileto As String
        fileto = Application.StartupPath + "\【备份】\" + filebak
        ' Backup names are unique only to the second. A second run within the same second replaces
        ' the backup; ButtonXiuGai_Click lets one through only after a run that left level.dat as
        ' it was.
        My.Computer.FileSystem.CopyFile(Application.StartupPath + "\" + "level.dat", fileto, True)

        Dim thisfile As String, th As String, str1 As String, lng As Long, e1 As Long
        Dim pos As Long

        thisfile = Application.StartupPath + "\" + "level"
        s2 = Application.StartupPath + "\" + "level.dat"
        str1 = Application.StartupPath + "\" + "level.gz"
        Dim usedHours As String, usedMinutes As String
        Try
            ' level.dat is renamed to level.gz for decompression, then renamed back (in the Catch
            ' if decompression throws). After this block, level.dat still holds the compressed
            ' original.
            My.Computer.FileSystem.RenameFile(s2, "level.gz")
            ModuleZip.DecompressFile(str1, thisfile)
            My.Computer.FileSystem.RenameFile(str1, "level.dat")
        Catch obj_err As Exception
            If Not System.IO.File.Exists(s2) Then My.Computer.FileSystem.RenameFile(str1, "level.dat")
            MsgBox(obj_err.Message, , "解密过程出错")
            Exit Sub
        End Try
        TextBoxInfo.AppendText(TimeOfDay & " 解密")
        If Not My.Computer.FileSystem.FileExists(Application.StartupPath + "\" + "level") Then
            MsgBox("没有发现缓存文件level", , "错误3")
            Exit Sub
        End If
        ' myData and myHex are class-level arrays. myHex keeps a hex-string copy of every original
        ' byte, because myData is later truncated and the tail after bingoi is rebuilt from myHex.
        myData = My.Computer.FileSystem.ReadAllBytes(thisfile)
        lng_count = UBound(myData)
        ReDim myHex(lng_count)
        For j_start = 0 To lng_count
            th = Hex(myData(j_start))
            ' Hex drops leading zeros, so byte 0x0A gives "A". Padding keeps every entry at two
            ' digits, so the marker comparisons below can match.
            If Len(th) = 1 Then th = "0" & th
            myHex(j_start) = th
        Next
        Dim bingoh As Long, bingoi As Long
        bingoh = 0
        bingoi = 0
        For pos = 0 To UBound(myData)
            ' Scanning stops at pos = UBound - 10, so the pattern reads up to pos + 7 stay inside
            ' the array; markers in the last ten bytes are not found.
            If pos + 10 = UBound(myData) Then Exit For
            ' A later match overwrites an earlier one, so the last occurrence wins. bingoh is pos
            ' + 9, two bytes past this eight-byte marker, while bingoi is the start of the
            ' six-byte marker.
            If myHex(pos) = "07" And myHex(pos + 1) = "66" And myHex(pos + 2) = "6C" And myHex(pos + 3) = "65" And myHex(pos + 4) = "65" And myHex(pos + 5) = "69" And myHex(pos + 6) = "6E" And myHex(pos + 7) = "67" Then
                bingoh = pos + 9
            End If
            If myHex(pos) = "1F" And myHex(pos + 1) = "74" And myHex(pos + 2) = "68" And myHex(pos + 3) = "65" And myHex(pos + 4) = "5F" And myHex(pos + 5) = "75" Then
                bingoi = pos
            End If
        Next
        ' Exactly three bytes between bingoh and bingoi counts as having no entries; any other gap
        ' aborts. If neither marker is found, both stay 0, the test fails and the same message is
        ' shown.
        If bingoh + 3 = bingoi Then
            Debug.Print("这个存档没有BUFf")
        Else
            Debug.Print("这个存档有BUFf")
            MsgBox("请先清除BUFF再修改。", , "中断修改")
            Exit Sub
        End If

        ' Index order here must match BuffValue and ModuleBuff.YaoShuiID(i + 1), since the record
        ' loop uses one i for all three.
        Dim BuffSelect(22) As Boolean, BuffSelectCount As Long
        BuffSelectCount = 0
        If CheckBoxYeShiB.Checked = True Then BuffSelect(0) = True
        If CheckBoxTiaoYueB.Checked = True Then BuffSelect(1) = True
        If CheckBoxSuDuB.Checked = True Then BuffSelect(2) = True
        If CheckBoxYinShenB.Checked = True Then BuffSelect(3) = True
        If CheckBoxShuiXiaB.Checked = True Then BuffSelect(4) = True
        If CheckBoxLiLiangB.Checked = True Then BuffSelect(5) = True
        If CheckBoxShengMingB.Checked = True Then BuffSelect(6) = True
        If CheckBoxKangXingB.Checked = True Then BuffSelect(7) = True
        If CheckBoxKangHuoB.Checked = True Then BuffSelect(8) = True
        If CheckBoxJiPoB.Checked = True Then BuffSelect(9) = True
        If CheckBoxBaoHeB.Checked = True Then BuffSelect(10) = True
        If CheckBoxShunJianZhiLiaoB.Checked = True Then BuffSelect(11) = True
        If CheckBoxShengMingTiShengB.Checked = True Then BuffSelect(12) = True
        If CheckBoxShangHaiXiShouB.Checked = True Then BuffSelect(13) = True
        If CheckBoxHuanManB.Checked = True Then BuffSelect(14) = True
        If CheckBoxWaJuePiLaoB.Checked = True Then BuffSelect(15) = True
        If CheckBoxShunJianShangHaiB.Checked = True Then BuffSelect(16) = True
        If CheckBoxFanWeiB.Checked = True Then BuffSelect(17) = True
        If CheckBoxShiMingB.Checked = True Then BuffSelect(18) = True
        If CheckBoxJiEB.Checked = True Then BuffSelect(19) = True
        If CheckBoxXuRuoB.Checked = True Then BuffSelect(20) = True
        If CheckBoxZhongDuB.Checked = True Then BuffSelect(21) = True
        If CheckBoxDiaoLingB.Checked = True Then BuffSelect(22) = True

        If CheckBoxYeShiB.Checked = False And CheckBoxTiaoYueB.Checked = False And CheckBoxSuDuB.Checked = False And CheckBoxYinShenB.Checked = False And CheckBoxShuiXiaB.Checked = False And CheckBoxLiLiangB.Checked = False And CheckBoxShengMingB.Checked = False And CheckBoxKangXingB.Checked = False And CheckBoxKangHuoB.Checked = False And CheckBoxJiPoB.Checked = False And CheckBoxBaoHeB.Checked = False And CheckBoxShunJianZhiLiaoB.Checked = False And CheckBoxShengMingTiShengB.Checked = False And CheckBoxShangHaiXiShouB.Checked = False And CheckBoxHuanManB.Checked = False And CheckBoxWaJuePiLaoB.Checked = False And CheckBoxShunJianShangHaiB.Checked = False And CheckBoxFanWeiB.Checked = False And CheckBoxShiMingB.Checked = False And CheckBoxJiEB.Checked = False And CheckBoxXuRuoB.Checked = False And CheckBoxZhongDuB.Checked = False And CheckBoxDiaoLingB.Checked = False Then
            Debug.Print("没有勾选任何附魔")
            MsgBox("没有勾选任何效果")
            Exit Sub
        End If

        ' Every text box must hold a number, including those whose checkbox is not ticked.
        If Not IsNumeric(TextBoxYeShiB.Text) Or Not IsNumeric(TextBoxTiaoYueB.Text) Or Not IsNumeric(TextBoxSuDuB.Text) Or Not IsNumeric(TextBoxYinShenB.Text) Or Not IsNumeric(TextBoxShuiXiaB.Text) Or Not IsNumeric(TextBoxLiLiangB.Text) Or Not IsNumeric(TextBoxShengMingB.Text) Or Not IsNumeric(TextBoxKangXingB.Text) Or Not IsNumeric(TextBoxKangHuoB.Text) Or Not IsNumeric(TextBoxJiPoB.Text) Or Not IsNumeric(TextBoxBaoHeB.Text) Or Not IsNumeric(TextBoxShunJianZhiLiaoB.Text) Or Not IsNumeric(TextBoxShengMingTiShengB.Text) Or Not IsNumeric(TextBoxShangHaiXiShouB.Text) Or Not IsNumeric(TextBoxHuanManB.Text) Or Not IsNumeric(TextBoxWaJuePiLaoB.Text) Or Not IsNumeric(TextBoxShunJianShangHaiB.Text) Or Not IsNumeric(TextBoxFanWeiB.Text) Or Not IsNumeric(TextBoxShiMingB.Text) Or Not IsNumeric(TextBoxJiEB.Text) Or Not IsNumeric(TextBoxXuRuoB.Text) Or Not IsNumeric(TextBoxZhongDuB.Text) Or Not IsNumeric(TextBoxDiaoLingB.Text) Then
            MsgBox("某个输入的BUFF等级不是数字")
            Exit Sub
        End If

        Dim BuffValue(22) As Integer
        BuffValue(0) = TextBoxYeShiB.Text
        BuffValue(1) = TextBoxTiaoYueB.Text
        BuffValue(2) = TextBoxSuDuB.Text
        BuffValue(3) = TextBoxYinShenB.Text
        BuffValue(4) = TextBoxShuiXiaB.Text
        BuffValue(5) = TextBoxLiLiangB.Text
        BuffValue(6) = TextBoxShengMingB.Text
        BuffValue(7) = TextBoxKangXingB.Text
        BuffValue(8) = TextBoxKangHuoB.Text
        BuffValue(9) = TextBoxJiPoB.Text
        BuffValue(10) = TextBoxBaoHeB.Text
        BuffValue(11) = TextBoxShunJianZhiLiaoB.Text
        BuffValue(12) = TextBoxShengMingTiShengB.Text
        BuffValue(13) = TextBoxShangHaiXiShouB.Text
        BuffValue(14) = TextBoxHuanManB.Text
        BuffValue(15) = TextBoxWaJuePiLaoB.Text
        BuffValue(16) = TextBoxShunJianShangHaiB.Text
        BuffValue(17) = TextBoxFanWeiB.Text
        BuffValue(18) = TextBoxShiMingB.Text
        BuffValue(19) = TextBoxJiEB.Text
        BuffValue(20) = TextBoxXuRuoB.Text
        BuffValue(21) = TextBoxZhongDuB.Text
        BuffValue(22) = TextBoxDiaoLingB.Text


        Debug.Print("勾选了附魔")

        BuffSelectCount = 0
        ' Writing starts at bingoh and overwrites the three gap bytes. The ReDim Preserve cuts
        ' myData off after the 20-byte header, and everything from bingoi onward is appended again
        ' from myHex.
        lng = bingoh
        myData(lng) = Convert.ToByte("77", 16)
        ReDim Preserve myData(lng + 2 + 20)
        myData(lng + 1) = Convert.ToByte("00", 16)
        myData(lng + 2) = Convert.ToByte("0D", 16)
        lng = lng + 2
        ' The header bytes bingoh + 3 to bingoh + 22 come from ModuleBuff.Active, whose entries
        ' are hex strings parsed as base 16.
        For Aa = 0 To 20 - 1
            myData(lng + 1 + Aa) = Convert.ToByte(ModuleBuff.Active(Aa), 16)
        Next
        lng = lng + 20
        For i = 0 To UBound(BuffSelect)
            If BuffSelect(i) = True Then
                BuffSelectCount = BuffSelectCount + 1
                ' Each ticked entry appends a 46-byte record: 11 Ambient, 15 Duration, 6 Id and 11
                ' Amplifier template bytes, then 00 7F 00. lng ends on the record's last byte.
                ReDim Preserve myData(lng + 46)
                For Aa = 0 To 11 - 1
                    myData(lng + 1 + Aa) = Convert.ToByte(ModuleBuff.Ambient(Aa), 16)
                Next
                lng = lng + 11
                For Aa = 0 To 15 - 1
                    myData(lng + 1 + Aa) = Convert.ToByte(ModuleBuff.Duration(Aa), 16)
                Next
                lng = lng + 15
                For Aa = 0 To 6 - 1
                    myData(lng + 1 + Aa) = Convert.ToByte(ModuleBuff.Id(Aa), 16)
                Next
                lng = lng + 6
                For Aa = 0 To 11 - 1
                    myData(lng + 1 + Aa) = Convert.ToByte(ModuleBuff.Amplifier(Aa), 16)
                Next
                lng = lng + 11
                myData(lng + 1) = Convert.ToByte("00", 16)
                myData(lng + 2) = Convert.ToByte("7F", 16)
                myData(lng + 3) = Convert.ToByte("00", 16)
                lng = lng + 3
                ' With the record starting at r = lng - 45, these writes patch r + 20 to r + 23
                ' (Duration bytes 9 to 12), r + 29 (Id byte 3) and, further down, r + 42 (the last
                ' Amplifier byte). Example: for a record at 123, lng is 168 and the patches land
                ' at 143 to 146, 152 and 165.
                myData(lng - 25) = Convert.ToByte("7F", 16)
                myData(lng - 24) = Convert.ToByte("FF", 16)
                myData(lng - 23) = Convert.ToByte("FF", 16)
                myData(lng - 22) = Convert.ToByte("FF", 16)
                myData(lng - 16) = Convert.ToByte(ModuleBuff.YaoShuiID(i + 1), 16)

                ' A negative level is taken as its absolute value. Exiting here happens before any
                ' file is written.
                e1 = Math.Abs(BuffValue(i))
                If e1 > 127 Then
                    MsgBox("输入的药水等级不能超过127，请重新输入")
                    Exit Sub
                End If
                If e1 = 0 Then
                    MsgBox("输入的药水等级不能等于0，请重新输入")
                    Exit Sub
                End If
                ' The stored byte is the level minus one; for example, an input of 3 gives Hex(2)
                ' = "2" and byte 0x02.
                filebak = Hex(e1 - 1)
                If Len(filebak) < 1 Then filebak = "0" & filebak
                Debug.Print(filebak)
                myData(lng - 3) = Convert.ToByte(filebak, 16)


            End If
        Next
        ' The record count goes into header byte bingoh + 20, which is Active template byte 17.
        ' For example, two ticks give "02", and all 23 give "17".
        filebak = Hex(BuffSelectCount)
        If Len(filebak) = 1 Then filebak = "0" & filebak
        myData(bingoh + 20) = Convert.ToByte(filebak, 16)
        '备忘：修改END

        ReDim Preserve myData(lng + 1)
        ' The array grows by one byte and its last three bytes are rewritten as 00 7F 00. The
        ' final record's closing 7F 00 therefore moves up one place, and the data now ends 00 00
        ' 7F 00. Example: a last record ending at 168 now ends at 169.
        lng = UBound(myData)
        myData(lng - 2) = Convert.ToByte("00", 16)
        myData(lng - 1) = Convert.ToByte("7F", 16)
        myData(lng - 0) = Convert.ToByte("00", 16)

        ' The original bytes from bingoi to the old end are appended, UBound(myHex) - bingoi + 1
        ' of them. Example: with an old end of 5000 and bingoi = 103, 4898 bytes fill 170 to 5067.
        pos = UBound(myHex)
        e1 = 0
        ReDim Preserve myData(lng + pos - bingoi + 1)
        For c_s = lng + 1 To lng + pos - bingoi + 1
            myData(c_s) = Convert.ToByte(myHex(bingoi + e1), 16)
            e1 += 1
        Next

        TextBoxInfo.AppendText(TimeOfDay & " 修改")
        ' The delete is needed because WriteAllBytes is called in append mode; a leftover level
        ' file would otherwise keep its old bytes ahead of the new ones.
        If My.Computer.FileSystem.FileExists(Application.StartupPath + "\" + "level") Then My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\" + "level") '删除已经解密的存档（如果存在）
        My.Computer.FileSystem.WriteAllBytes(thisfile, myData, True)

        TextBoxInfo.AppendText(TimeOfDay & " 加密")
        Try
            If Not System.IO.File.Exists(thisfile) Then
                MsgBox("程序目录未发现level临时文件", , "诡异的文件消失")
                Exit Sub
            End If
            ' The packed output goes to level.gz, and the temporary level file is left in place.
            ModuleZip.CompressFile(thisfile, str1)
            ' The old level.dat is deleted because RenameFile fails when the target name already
            ' exists, and only once the packed file is written.
            If My.Computer.FileSystem.FileExists(Application.StartupPath + "\" + "level.dat") Then My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\" + "level.dat") '删除已经加密的存档（如果存在）
            My.Computer.FileSystem.RenameFile(str1, "level.dat")
        Catch obj_err As Exception
            MsgBox(obj_err.Message)
        End Try

        ' This line is reached even when the Try above failed, because the Catch only shows a
        ' message.
        TextBoxInfo.AppendText(TimeOfDay & " 完成")

        '显示时间  
        Dim enddate As Date, tDiff As TimeSpan

        enddate = Now
        tDiff = enddate - start1
        ' TimeSpan.ToString gives hh:mm:ss.fffffff, so the Mid calls read hours, minutes, seconds
        ' and the first four fraction digits. Example: "00:00:01.2345678" gives "", "", "01秒" and
        ' "2345".
        s3 = tDiff.ToString
        usedHours = Mid(s3, 1, 2)
        usedMinutes = Mid(s3, 4, 2)
        filebak = Mid(s3, 7, 2)
        s2 = Mid(s3, 10, 4)
        If usedHours = "00" Then usedHours = "" Else usedHours &= "时"
        If usedMinutes = "00" Then usedMinutes = "" Else usedMinutes &= "分"
        If filebak = "00" Then filebak = "" Else filebak &= "秒"
        ' Four fraction digits are in units of 0.1 ms, so dividing by 10 gives milliseconds; for
        ' example, "2345" becomes 234.5毫秒.
        s2 = CInt(s2) / 10 & "毫秒"

        TextBoxInfo.AppendText("耗时:" & usedHours & usedMinutes & filebak & s2)

    End Sub

End Class
