' Patches the first inventory slot of a compressed level.dat save found beside the program, when a
' button is clicked. The handler copies the save to a timestamped backup, decompresses it to a
' plain file named level, and reads its bytes into myData alongside a parallel array myHex of
' two-digit hex strings. It scans myHex for fixed byte patterns to set offsets such as i_Slot1,
' i_Damage and i_SubType, which are held outside the method. Values from the text boxes and the
' combo box are then written as bytes at those offsets, and the array is written back,
' recompressed and renamed to level.dat. A second button exits the application.
Partial Public Class mitefc
    Inherits System.Windows.Forms.Form

    '物品

    Private Sub ButtonT4_Click(sender As Object, e As EventArgs) Handles ButtonT4.Click
        Dim tStart As Date '开始时间
        Dim tEnd As Date '结束时间
        Dim str_Hour As String '耗时-时
        Dim str_Minute As String '耗时-分
        Dim str_Second As String '耗时-秒
        Dim str_Millisecond As String '耗时-毫秒
        Dim str_Time As String
        ' The start time is taken before any file work, so the reported duration covers the whole
        ' conversion.
        tStart = Now
        TextBoxInfo.Text = ""
        TextBoxInfo.AppendText("物品转换" + vbNewLine)
        Dim str_NowTime As String
        str_NowTime = Format(DateTime.Now, "yyyy_MM_dd_HH_mm_ss")

        Dim myValue As Long
        Dim myValue2 As Long
        Dim str_Hex As String
        Dim FilePath_levelGz As String

        Dim FilePath_backup As String
        Dim FileName_backup As String
        Dim FilePath_LevelDat As String = Application.StartupPath & "\level.dat"
        Dim FilePath_levelStr As String
        Dim s_Byte As String
        Dim num_UB As Long

        If Not System.IO.File.Exists(Application.StartupPath & "\level.dat") Then
            MsgBox("程序目录下，存档文件level.dat不存在")
            Exit Sub
        End If

        FileName_backup = str_NowTime & "_level.dat"
        FilePath_backup = Application.StartupPath & "\" & "【备份】\" & FileName_backup
        ' The timestamp has one-second resolution and CopyFile is told to overwrite, so two runs
        ' in the same second keep only one backup. The copy is made before any rename, so the
        ' original bytes survive whatever fails later.
        My.Computer.FileSystem.CopyFile(FilePath_LevelDat, FilePath_backup, True)

        FilePath_levelStr = Application.StartupPath & "\level"
        FilePath_LevelDat = Application.StartupPath & "\level.dat"
        FilePath_levelGz = Application.StartupPath & "\" & "level.gz"

        '解压
        Try
            ' DecompressFile is given the .gz path, so the save is renamed first. It is renamed
            ' back straight after (in the Catch if decompression throws), so level.dat exists
            ' again even if a later step exits.
            My.Computer.FileSystem.RenameFile(FilePath_LevelDat, "level.gz")
            ModuleZip.DecompressFile(FilePath_levelGz, FilePath_levelStr)
            My.Computer.FileSystem.RenameFile(FilePath_levelGz, "level.dat")
        Catch ex As Exception
            If Not System.IO.File.Exists(FilePath_LevelDat) Then My.Computer.FileSystem.RenameFile(FilePath_levelGz, "level.dat")
            MsgBox(ex.Message, , "解密过程出错")
            Exit Sub
        End Try

        ' TimeOfDay stamps are appended without line breaks, so the progress steps run together on
        ' one line.
        TextBoxInfo.AppendText(TimeOfDay & " 解密")

        If Not My.Computer.FileSystem.FileExists(Application.StartupPath & "\level") Then
            MsgBox("没有发现缓存文件level", , "错误3") : Exit Sub
        End If
        ' Every later step indexes this byte array by absolute offset into the decompressed file.
        myData = My.Computer.FileSystem.ReadAllBytes(FilePath_levelStr)
        '主数组myePath-myHex结尾处序号,Ubound(x)代表最大的一个数
        num_UB = UBound(myData)
        ' myHex has the same bounds as myData, so an offset means the same byte in both. Hex gives
        ' "A" for 10, which is padded to "0A" so that it matches the two-character upper-case
        ' strings in the comparisons.
        ReDim myHex(num_UB)
        For myValue = 0 To num_UB
            s_Byte = Hex(myData(myValue))
            If Len(s_Byte) = 1 Then
                s_Byte = "0" & s_Byte
            End If
            myHex(myValue) = s_Byte
        Next
        '============型号定位 begin============
        i_Slot1 = 0
        ' Starting at 50 keeps the myValue - 42 check inside the array. For a file of at least 101
        ' bytes, exiting at myValue + 50 = UBound keeps the +5 look-ahead in range. Each match
        ' overwrites the offsets, so the last match wins. For example, a match at 1000 gives
        ' i_Slot1 1011, i_Damage 985 and i_SubType 997.
        For myValue = 50 To UBound(myData)
            If myValue + 50 = UBound(myData) Then Exit For
            If myHex(myValue) = "04" And myHex(myValue + 1) = "53" And myHex(myValue + 2) = "6C" And myHex(myValue + 3) = "6F" And myHex(myValue + 4) = "74" And myHex(myValue + 5) = "00" And myHex(myValue - 42) = "09" Then
                i_Slot1 = myValue + 11
                i_Damage = myValue - 15
                i_SubType = myValue - 3
            End If
        Next

        i_End = 0
        i_Begin = 0
        ' This second scan follows the same exit rule and last-match-wins behaviour. A match of
        ' the first pattern at 500 gives i_Begin 517, i_Inventory 514 and i_Ench 572. A match of
        ' the second sets i_End one byte before it. Offsets with no match stay 0.
        For myValue = 0 To UBound(myData)
            If myValue + 50 = UBound(myData) Then Exit For
            If myHex(myValue) = "09" And myHex(myValue + 1) = "49" And myHex(myValue + 2) = "6E" And myHex(myValue + 3) = "76" And myHex(myValue + 4) = "65" And myHex(myValue + 5) = "6E" And myHex(myValue + 6) = "74" And myHex(myValue + 7) = "6F" Then
                i_Begin = myValue + 17
                i_Inventory = myValue + 14 '物品数量位
                '附魔
                i_Ench = i_Begin + 55
            End If
            If myHex(myValue) = "14" And myHex(myValue + 1) = "73" And myHex(myValue + 2) = "61" And myHex(myValue + 3) = "63" And myHex(myValue + 4) = "72" And myHex(myValue + 5) = "65" And myHex(myValue + 6) = "64" And myHex(myValue + 7) = "5F" Then
                i_End = myValue - 1
            End If
        Next

        TextBoxInfo.AppendText(TimeOfDay & " 读取")


        ' Nothing has been written at this point, so level.dat stays untouched and the
        ' decompressed level file is left on disk.
        If i_Slot1 = 0 Then MsgBox("第一格没物品，将不会进行修改ID") : TextBoxInfo.AppendText(TimeOfDay & " 中断1格(ID）") : Exit Sub

        myValue = 0 : myValue2 = 0 : str_Hex = ""
        If Not IsNumeric(TextBoxS1.Text) Then
            MsgBox("输入的物品ID值不是数字")
            Exit Sub
        End If
        ' Math.Abs turns a negative entry positive, and the normalised value is written back to
        ' the box. The sub-type branch below compares against this normalised text.
        myValue = Math.Abs(CInt(TextBoxS1.Text))
        TextBoxS1.Text = myValue
        ' The ID is stored as two big-endian bytes at i_Slot1 and i_Slot1 + 1. For example, 383
        ' gives "17F", which is padded to "017F" and written as 01 then 7F.
        str_Hex = Hex(myValue)
        If Len(str_Hex) < 4 Then
            For my_i = 1 To 4 - Len(str_Hex)
                str_Hex = "0" & str_Hex
            Next
        End If
        For my_i = 1 To 4 Step 2
            myData(i_Slot1 + (my_i - 1) / 2) = Convert.ToByte(Mid(str_Hex, my_i, 2), 16) '起始位置，向后覆盖，二字
        Next
        '状态
        If ComboBoxS1.SelectedIndex = 0 Then
            myValue2 = 1 : str_Hex = "01"
        ElseIf ComboBoxS1.SelectedIndex = 1 Then
            myValue2 = 64 : str_Hex = "40"
        ElseIf ComboBoxS1.SelectedIndex = 2 Then
            myValue2 = 127 : str_Hex = "7F"
        Else
            myValue2 = 0 : str_Hex = "00"
        End If
        myData(i_Slot1 + 10) = Convert.ToByte(str_Hex, 16)

        ' Only the exact text "0" skips this step. An empty box reaches IsNumeric and stops with a
        ' message. Damage is a single byte, 0 to 255.
        If TextBoxDamage.Text <> "0" Then
            If Not IsNumeric(TextBoxDamage.Text) Then
                MsgBox("输入的dam值不是数字")
                Exit Sub
            End If
            myValue = Math.Abs(CInt(TextBoxDamage.Text))
            TextBoxDamage.Text = myValue
            If myValue < 256 Then
                str_Hex = Hex(myValue)
                If Len(str_Hex) = 1 Then str_Hex = "0" & str_Hex
                myData(i_Damage) = Convert.ToByte(str_Hex, 16)
            Else
                MsgBox("dam值暂不可大于255，请修改后重试")
                Exit Sub
            End If
        End If
        ' For IDs 383 and 373, the sub value is written big-endian across i_SubType - 1 and
        ' i_SubType, and values under 256 clear the high byte. Other IDs change only the single
        ' byte at i_SubType.
        If TextBoxSubType.Text <> "0" Then
            If TextBoxS1.Text = "383" Then
                If Not IsNumeric(TextBoxSubType.Text) Then
                    MsgBox("输入的sub值不是数字")
                    Exit Sub
                End If
                myValue = Math.Abs(CInt(TextBoxSubType.Text))
                TextBoxSubType.Text = myValue
                If myValue < 256 Then
                    str_Hex = Hex(myValue)
                    If Len(str_Hex) = 1 Then str_Hex = "0" & str_Hex
                    myData(i_SubType - 1) = Convert.ToByte("00", 16)
                    myData(i_SubType + 0) = Convert.ToByte(str_Hex, 16)
                ElseIf myValue < 541 Then
                    str_Hex = Hex(myValue)
                    ' Values from 256 to 540 always have three hex digits. For example, 300 gives
                    ' "12C", then "012C", then bytes 01 and 2C.
                    If Len(str_Hex) = 3 Then str_Hex = "0" & str_Hex
                    myData(i_SubType - 1) = Convert.ToByte(Mid(str_Hex, 1, 2), 16)
                    myData(i_SubType + 0) = Convert.ToByte(Mid(str_Hex, 3, 2), 16)
                Else
                    MsgBox("刷怪蛋的sub值不可大于540")
                    Exit Sub
                End If
            ElseIf TextBoxS1.Text = "373" Then
                If Not IsNumeric(TextBoxSubType.Text) Then
                    MsgBox("输入的sub值不是数字")
                    Exit Sub
                End If
                myValue = Math.Abs(CInt(TextBoxSubType.Text))
                TextBoxSubType.Text = myValue
                If myValue < 256 Then
                    str_Hex = Hex(myValue)
                    If Len(str_Hex) = 1 Then str_Hex = "0" & str_Hex
                    myData(i_SubType - 1) = Convert.ToByte("00", 16)
                    myData(i_SubType + 0) = Convert.ToByte(str_Hex, 16)
                ElseIf myValue < 16500 Then
                    str_Hex = Hex(myValue)
                    ' Values from 4096 to 16499 already have four hex digits (16499 is 4073), so
                    ' only three-digit results need padding.
                    If Len(str_Hex) = 3 Then str_Hex = "0" & str_Hex
                    myData(i_SubType - 1) = Convert.ToByte(Mid(str_Hex, 1, 2), 16)
                    myData(i_SubType + 0) = Convert.ToByte(Mid(str_Hex, 3, 2), 16)
                Else
                    MsgBox("药水的sub值不可大于16500")
                    Exit Sub
                End If
            Else
                If Not IsNumeric(TextBoxSubType.Text) Then
                    MsgBox("输入的sub值不是数字")
                    Exit Sub
                End If
                myValue = Math.Abs(CInt(TextBoxSubType.Text))
                TextBoxSubType.Text = myValue
                If myValue < 256 Then
                    str_Hex = Hex(myValue)
                    If Len(str_Hex) = 1 Then str_Hex = "0" & str_Hex
                    myData(i_SubType) = Convert.ToByte(str_Hex, 16)
                Else
                    MsgBox("该物品的sub值不可大于256")
                    Exit Sub
                End If
            End If
        End If


        ' The earlier exits leave myData edited only in memory, and nothing is written to disk.
        TextBoxInfo.AppendText(TimeOfDay & " 修改")

        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\level") Then
            ' WriteAllBytes is called in append mode, so the old level file is deleted first.
            ' Without this, the new bytes would be added after the stale content.
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\level")
        End If
        My.Computer.FileSystem.WriteAllBytes(FilePath_levelStr, myData, True)
        TextBoxInfo.AppendText(TimeOfDay & " 加密")

        Try
            If Not System.IO.File.Exists(FilePath_levelStr) Then
                MsgBox("程序目录未发现level临时文件", , "诡异的文件消失")
                Exit Sub
            End If

            ' The plain level file remains on disk after compression.
            ModuleZip.CompressFile(FilePath_levelStr, FilePath_levelGz)

            ' RenameFile fails if the target exists, so the old level.dat is removed, once the
            ' packed file is written, before level.gz is renamed to it.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\" & "level.dat") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\level.dat")
            End If
            My.Computer.FileSystem.RenameFile(FilePath_levelGz, "level.dat")
        Catch ex As Exception
            ' Errors here are only shown, and the completion stamp and timing still follow.
            MsgBox(ex.Message)
        End Try

        TextBoxInfo.AppendText(TimeOfDay & " 完成")
        tEnd = Now

        Dim dTime As TimeSpan '计算耗时

        dTime = tEnd - tStart '求时间之差
        ' TimeSpan.ToString gives "hh:mm:ss.fffffff", and fixed slices pick out each part,
        ' dropping any part that is "00". For example, "00:00:01.2345678" is shown as
        ' "01秒234.5毫秒", the first four fraction digits divided by 10.
        str_Time = dTime.ToString
        str_Hour = Mid(str_Time, 1, 2)
        str_Minute = Mid(str_Time, 4, 2)
        str_Second = Mid(str_Time, 7, 2)
        str_Millisecond = Mid(str_Time, 10, 4)
        If str_Hour = "00" Then str_Hour = "" Else str_Hour = str_Hour & "时"
        If str_Minute = "00" Then str_Minute = "" Else str_Minute = str_Minute & "分"
        If str_Second = "00" Then str_Second = "" Else str_Second = str_Second & "秒"
        str_Millisecond = CInt(str_Millisecond) / 10 & "毫秒"
        TextBoxInfo.AppendText("耗时:" & str_Hour & str_Minute & str_Second & str_Millisecond)
    End Sub
    Private Sub ButtonT5_Click(sender As Object, e As EventArgs) Handles ButtonT5.Click
        ' Application.Exit closes every open form of the application, not just this one.
        Application.Exit()
    End Sub
End Class
