' Writes a short batch script next to the executable, marks it hidden and system, runs it through
' cmd and blocks until it exits. RunBatDe and RunBatCe follow the same steps and differ only in
' the file name and the lines echoed. Each first removes any leftover script of the same name. The
' script only prints progress lines, pauses with ping, clears its own attributes and deletes
' itself through %0, so the file is gone once WaitForExit returns.
Imports System.Text

Module ModuleBat

    Public Function RunBatDe()
        Dim batname As String = Application.StartupPath + "\decom.bat"

        If My.Computer.FileSystem.FileExists(batname) Then
            Try
                ' Resetting the attributes first lets DeleteFile remove a copy left hidden, system
                ' or read-only by an earlier run; a failure is only shown, and the method still
                ' goes on to write the script.
                SetAttr(batname, vbNormal)
                My.Computer.FileSystem.DeleteFile(batname)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

        Dim strText As String = "@echo on
@title MITE存档解密系统
@echo ----正在处理中。。。
@echo -正在解密数据
@echo --------------100%%
@echo -正在构建文件
@echo --------------100%%
@echo -正在重新编码
@echo --------------100%%
@echo -等待写入完成
@echo -处理中。。。
@ping -n 2 127.0.0.1>nul
@echo -解密完成
@attrib -h -s -r -a %0
@echo -...
@del %0"
        My.Computer.FileSystem.WriteAllText(batname, strText, False, Encoding.Default)
        ' The attributes are set only after writing; the script's attrib line clears them again so
        ' that del %0 can remove the file.
        SetAttr(batname, FileAttribute.Hidden Or FileAttribute.System)

        Dim batArg As Integer = 2

        Dim p As Process
        ' batArg is passed as the argument "2". The script never reads %1.
        p = System.Diagnostics.Process.Start("cmd", "/c """ & System.Windows.Forms.Application.StartupPath & "\decom.bat"" " & batArg)
        p.WaitForExit()     '等待bat运行完毕，代码执行到这里停止
        p.Close()
        Return 0
    End Function

    Public Function RunBatCe()
        Dim batname As String = Application.StartupPath + "\com.bat"

        If My.Computer.FileSystem.FileExists(batname) Then
            Try
                SetAttr(batname, vbNormal)
                My.Computer.FileSystem.DeleteFile(batname)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

        Dim strText As String = "@echo on
@title MITE存档加密系统
@echo ----正在处理中。。。
@echo -正在加密数据
@echo --------------100%%
@echo -正在构建文件
@echo --------------100%%
@echo -正在重新编码
@echo --------------100%%
@echo -等待写入完成
@echo -处理中。。。
@ping -n 2 127.0.0.1>nul
@echo -加密完成
@attrib -h -s -r -a %0
@echo -...
@del %0"
        My.Computer.FileSystem.WriteAllText(batname, strText, False, Encoding.Default)
        SetAttr(batname, FileAttribute.Hidden Or FileAttribute.System)

        Dim batArg As Integer = 2

        Dim p As Process
        p = System.Diagnostics.Process.Start("cmd", "/c """ & System.Windows.Forms.Application.StartupPath & "\com.bat"" " & batArg)
        p.WaitForExit()     '等待bat运行完毕，代码执行到这里停止
        p.Close()
        Return 0
    End Function

End Module
