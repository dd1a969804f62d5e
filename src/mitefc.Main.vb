' A small form for editing a save file that sits beside the program. An unpack step first copies
' the save into the 【备份】 folder under a time-stamped name. It then renames the save to .gz so
' ModuleZip can decompress it into an extensionless working file, and renames it back. A pack step
' compresses that working file and puts the result in place of the .dat, so unpacking must come
' first. Button1/Button4 handle level.dat, and Button7/Button8 do the same for the name in
' TextBox1. ButtonXiuGai sends each click to a per-tab handler chosen by the selected tab.
Imports System.IO

Partial Public Class mitefc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to False in Load; while it is False, Button1 and Button4 finish by calling RunBatDe and
    ''' RunBatCe respectively.
    ''' </summary>
    Public EvdaLix As Boolean

    Private Sub mitefc_DragDrop(sender As Object, e As DragEventArgs) Handles Me.DragDrop
    End Sub

    Private Sub mitefc_DragEnter(sender As Object, e As DragEventArgs) Handles Me.DragEnter
    End Sub

    ''' <summary>
    ''' Each of the twelve combo boxes in the first group starts at index 2 and disabled. Me.Show
    ''' runs before the remaining defaults and before GetMyE, GetYaoID and GetBUFF, so the form is
    ''' already on screen while those run.
    ''' </summary>
    Private Sub mitefc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBoxYeShi.SelectedIndex = 2
        ComboBoxTiaoYue.SelectedIndex = 2
        ComboBoxSuDu.SelectedIndex = 2
        ComboBoxYinShen.SelectedIndex = 2
        ComboBoxShuiXia.SelectedIndex = 2
        ComboBoxLiLiang.SelectedIndex = 2
        ComboBoxShengMing.SelectedIndex = 2
        ComboBoxKangXing.SelectedIndex = 2
        ComboBoxKangHuo.SelectedIndex = 2
        ComboBoxJiPo.SelectedIndex = 2
        ComboBoxBaoHe.SelectedIndex = 2
        ComboBoxShunJianZhiLiaoB.SelectedIndex = 2

        ComboBoxYeShi.Enabled = False
        ComboBoxTiaoYue.Enabled = False
        ComboBoxSuDu.Enabled = False
        ComboBoxYinShen.Enabled = False
        ComboBoxShuiXia.Enabled = False
        ComboBoxLiLiang.Enabled = False
        ComboBoxShengMing.Enabled = False
        ComboBoxKangXing.Enabled = False
        ComboBoxKangHuo.Enabled = False
        ComboBoxJiPo.Enabled = False
        ComboBoxBaoHe.Enabled = False
        ComboBoxShunJianZhiLiaoB.Enabled = False
        Me.Show()
        ComboBoxH.SelectedIndex = 5
        ComboBoxS1.SelectedIndex = 0
        ComboBoxWalkSpeed.SelectedIndex = 0
        ComboBoxQuality.SelectedIndex = 0
        Dim EnvironmentVariable As String
        EnvironmentVariable = Environment.GetEnvironmentVariable("USERNAME")
        ' VB's = compares strings exactly under the default binary comparison, so only these two
        ' spellings of the user name reveal GroupBoxTest; any other casing leaves it as the
        ' designer set it.
        If EnvironmentVariable = "evdalix" Or EnvironmentVariable = "Evdalix" Then GroupBoxTest.Visible = True

        Me.EvdaLix = False
        RichTextBox1.Visible = False
        GetMyE()
        GetYaoID()
        GetBUFF()
    End Sub

    ''' <summary>
    ''' Unpacks level.dat: back it up, decompress it into the working file "level", then restore the
    ''' original name. Button4 is the matching pack step.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim strDateTime As String
        Dim strDatPath As String
        ' The stamp has one-second resolution and is used as the backup file-name prefix.
        strDateTime = Format(Now(), "yyyy_MM_dd_HH_mm_ss")
        strDatPath = Application.StartupPath & "\level.dat" '当前目录
        Dim strBakName As String
        If Not System.IO.File.Exists(Application.StartupPath & "\level.dat") Then
            MsgBox("程序目录下，存档文件不存在")
        Else
            strBakName = strDateTime & "_level.dat"
            Dim strBak As String
            strBak = Application.StartupPath & "\【备份】\" & strBakName
            ' Two backups taken within the same second get the same name; the later one replaces
            ' the earlier, as this button only unpacks and leaves level.dat as it was.
            My.Computer.FileSystem.CopyFile(strDatPath, strBak, True)
            Try
                Dim noext_path_ As String
                Dim dat_path_ As String
                Dim gz_path_ As String
                noext_path_ = Application.StartupPath & "\level"
                dat_path_ = Application.StartupPath & "\level.dat"
                gz_path_ = Application.StartupPath & "\level.gz"
                ' The file is renamed to .gz only for DecompressFile and renamed back afterwards,
                ' or in the Catch below if decompression throws.
                My.Computer.FileSystem.RenameFile(dat_path_, "level.gz")
                ModuleZip.DecompressFile(gz_path_, noext_path_)
                My.Computer.FileSystem.RenameFile(gz_path_, "level.dat")
            Catch ex As Exception
                ' level.dat is missing only if the first rename succeeded and a later step threw.
                ' In that case level.gz is renamed back. If the rename itself failed, level.dat is
                ' still there and nothing is renamed.
                If Not File.Exists(strDatPath) Then My.Computer.FileSystem.RenameFile(Application.StartupPath & "\level.gz", "level.dat")
                MsgBox(ex.Message)
            End Try

            ' Runs even when the Try above failed, since the Catch only shows the message.
            If Not EvdaLix Then
                RunBatDe()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Packs the working file "level" back into level.dat. The working file is not deleted, so it
    ''' can be packed again.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            Dim noext_path_ As String
            Dim gz_path_ As String
            noext_path_ = Application.StartupPath & "\level"
            If Not File.Exists(noext_path_) Then
                MsgBox("程序目录未发现level临时文件，请先去B站看本软件教程再使用", , "防呆检测")
                Exit Sub
            End If
            gz_path_ = Application.StartupPath & "\level.gz"
            ' The old level.dat is deleted only once the packed file is written, so a failed
            ' CompressFile leaves it in place.
            ModuleZip.CompressFile(noext_path_, gz_path_)
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\level.dat") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\level.dat")
            End If
            My.Computer.FileSystem.RenameFile(gz_path_, "level.dat")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Outside the Try, so it also runs after a failed pack, but not after the early Exit Sub.
        If Not EvdaLix Then
            RunBatCe()
        End If
    End Sub

    ''' <summary>
    ''' Grows the shared array myE2 to exactly 16 entries per id, through block id; Preserve keeps
    ''' earlier blocks. For example, id = 2 gives upper bound 47 and fills 32–47. Offsets 4, 5 and
    ''' 12 of the block are left unwritten here. The function returns id unchanged.
    ''' </summary>
    Private Function ReloadE2(id As Integer)
        ReDim Preserve myE2(16 * (id + 1) - 1)
        myE2(id * 16 + 0) = "03"
        myE2(id * 16 + 1) = "6C"
        myE2(id * 16 + 2) = "76"
        myE2(id * 16 + 3) = "6C"
        myE2(id * 16 + 6) = "7E"
        myE2(id * 16 + 7) = "00"
        myE2(id * 16 + 8) = "02"
        myE2(id * 16 + 9) = "69"
        myE2(id * 16 + 10) = "64"
        myE2(id * 16 + 11) = "00"
        myE2(id * 16 + 13) = "00"
        myE2(id * 16 + 14) = "7E"
        myE2(id * 16 + 15) = "00"
        Return id
    End Function
    ''' <summary>
    ''' Turns a number string into hexadecimal text of at least four digits. Text that is not
    ''' numeric gives "0000" and raises bln_EnNum.
    ''' </summary>
    Private Function CheckNum(Num As String)
        Dim IsError As Boolean = False
        If Not IsNumeric(Num) Then
            IsError = True
            CheckNum = "0000"
        Else
            Dim lng As Long
            ' An out-of-range value still returns its hex and only raises the flag.
            lng = Math.Abs(CLng(Num))
            ' The limit is checked on the absolute value, so both 32768 and -32768 raise the flag.
            If lng > 32767 Then IsError = True
            CheckNum = Hex(CLng(Num))
            ' Left-pads short results with zeros. For "10", Hex gives "A", the loop runs 4 - 1 = 3
            ' times, and the result is "000A".
            If Len(CheckNum) < 4 Then
                For i As Integer = 1 To 4 - Len(CheckNum)
                    CheckNum = "0" & CheckNum
                Next
            End If
        End If
        ' The flag is only ever raised here; ButtonT2_Click clears it before its first call, so one
        ' bad level in any ticked box stops the run.
        If IsError Then bln_EnNum = True
        Return CheckNum '将Hex(Num)返还
    End Function

    ''' <summary>
    ''' Relabels the single shared ButtonXiuGai for the chosen tab. ButtonClear is visible only on
    ''' tabs 2 and 3. The index here matches the ButtonT0–ButtonT5 dispatch in ButtonXiuGai_Click.
    ''' </summary>
    Private Sub TabControl1_Selected(sender As Object, e As TabControlEventArgs) Handles TabControl1.Selected
        Select Case TabControl1.SelectedIndex
            Case 0
                ButtonXiuGai.Text = "读取"
                ButtonClear.Visible = False
            Case 1
                ButtonXiuGai.Text = "修改"
                ButtonClear.Visible = False
            Case 2
                ButtonXiuGai.Text = "附魔"
                ButtonClear.Visible = True
            Case 3
                ButtonXiuGai.Text = "添加"
                ButtonClear.Visible = True
            Case 4
                ButtonXiuGai.Text = "转换"
                ButtonClear.Visible = False
            Case 5
                ButtonXiuGai.Text = "关闭"
                ButtonClear.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' strBUTTONClick holds the second in which the previous run finished. A click in that same
    ''' second is refused with a message instead of running again.
    ''' </summary>
    Private Sub ButtonXiuGai_Click(sender As Object, e As EventArgs) Handles ButtonXiuGai.Click
        Dim strDateTime As String
        strDateTime = Format(Now(), "yyyy_MM_dd_HH_mm_ss")
        If strBUTTONClick = strDateTime Then
            MsgBox("你按的太快啦！o(╥﹏╥)o")
        Else
            ' The button is disabled while the tab handler runs, so it cannot be clicked again
            ' until that handler returns.
            ButtonXiuGai.Enabled = False
            Select Case TabControl1.SelectedIndex
                Case 0
                    ButtonT0_Click(sender, e)
                Case 1
                    ButtonT1_Click(sender, e)
                Case 2
                    ButtonT2_Click(sender, e)
                Case 3
                    ButtonT3_Click(sender, e)
                Case 4
                    ButtonT4_Click(sender, e)
                Case 5
                    ButtonT5_Click(sender, e)
            End Select
            ButtonXiuGai.Enabled = True
            ' Stamped after the handler returns, so the one-second guard counts from the end of a
            ' run, not its start.
            strBUTTONClick = Format(Now(), "yyyy_MM_dd_HH_mm_ss")
        End If
    End Sub
    ''' <summary>
    ''' Same unpack sequence as Button1, but for the file named in TextBox1 (name plus .dat). It
    ''' does not call RunBatDe afterwards.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim strDateTime As String
        Dim strDatPath As String
        strDateTime = Format(Now(), "yyyy_MM_dd_HH_mm_ss")
        strDatPath = Application.StartupPath & "\" & TextBox1.Text & ".dat" '当前目录

        If Not System.IO.File.Exists(Application.StartupPath & "\" & TextBox1.Text & ".dat") Then
            MsgBox("程序目录下，" & TextBox1.Text & ".dat存档文件不存在")
        Else
            Dim strBakName As String
            strBakName = strDateTime & "_" & TextBox1.Text & ".dat"
            Dim strBak As String
            strBak = Application.StartupPath & "\【备份】\" & strBakName
            My.Computer.FileSystem.CopyFile(strDatPath, strBak, True)
            Try
                Dim noext_path_ As String
                Dim dat_path_ As String
                Dim gz_path_ As String
                noext_path_ = Application.StartupPath & "\" & TextBox1.Text
                dat_path_ = Application.StartupPath & "\" & TextBox1.Text & ".dat"
                gz_path_ = Application.StartupPath & "\" & TextBox1.Text & ".gz"
                My.Computer.FileSystem.RenameFile(dat_path_, TextBox1.Text & ".gz")
                ModuleZip.DecompressFile(gz_path_, noext_path_)
                My.Computer.FileSystem.RenameFile(gz_path_, TextBox1.Text & ".dat")
            Catch ex As Exception
                ' As in Button1, the .gz is renamed back only when the .dat is gone, meaning the
                ' first rename had already happened.
                If Not File.Exists(strDatPath) Then My.Computer.FileSystem.RenameFile(Application.StartupPath & "\" & TextBox1.Text & ".gz", TextBox1.Text & ".dat")
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Pack counterpart of Button7 for the TextBox1 name. It shows the same missing-file message as
    ''' Button4 and calls no batch routine.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Try
            Dim noext_path_ As String
            Dim gz_path_ As String
            noext_path_ = Application.StartupPath & "\" & TextBox1.Text
            If Not File.Exists(noext_path_) Then
                MsgBox("程序目录未发现level临时文件，请先去B站看本软件教程再使用", , "防呆检测")
                Exit Sub
            End If
            gz_path_ = Application.StartupPath & "\" & TextBox1.Text & ".gz"
            ModuleZip.CompressFile(noext_path_, gz_path_)
            ' The old .dat is removed only after CompressFile has written the .gz, so a failed
            ' compression leaves it untouched.
            If My.Computer.FileSystem.FileExists(Application.StartupPath & "\" & TextBox1.Text & ".dat") Then
                My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\" & TextBox1.Text & ".dat")
            End If
            My.Computer.FileSystem.RenameFile(gz_path_, TextBox1.Text & ".dat")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
