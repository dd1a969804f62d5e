''' <summary>What the form does around the jobs: captions, 清空勾选, the level label, 关闭 and its guards.</summary>
Public Class FormTests

    <Fact>
    Public Sub SelectingATabSetsTheButtonCaption()
        Using app As New FormDriver()
            ' The expected caption is picked by indexing the array with the page number, so page 0
            ' expects 关闭 and page 4 expects 转换. Page 0 comes last, so it is reached by moving back
            ' from another tab.
            For Each page In {1, 2, 3, 4, 5, 0}
                app.SelectTab(page)
                Assert.Equal({"读取", "修改", "附魔", "添加", "转换", "关闭"}(page), app.Find(Of Button)("ButtonXiuGai").Text)
                ' The clear button is shown only on tabs 2 and 3, where it has checkboxes to
                ' clear.
                Assert.Equal(page = 2 Or page = 3, app.Find(Of Button)("ButtonClear").Visible)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ClearTicksUnticksTheEnchantAndEffectsTabs()
        Using app As New FormDriver()
            ' Each row is an Object array. Its first element is the tab index and the rest are
            ' checkbox names, which CInt and Cast unpack.
            For Each ticks In {({2, "CheckBoxBaoHu", "CheckBoxXiaoLv", "CheckBoxDamage"}), ({3, "CheckBoxSuDuB", "CheckBoxZhongDuB"})}
                app.SelectTab(CInt(ticks(0)))
                Dim names = ticks.Skip(1).Cast(Of String)().ToArray()
                app.Tick(names)
                app.Click("ButtonClear")
                ' Passing the name as the message shows which box stayed ticked.
                Assert.All(names, Sub(name) Assert.False(app.Find(Of CheckBox)(name).Checked, name))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ExperienceBoxShowsItsLevel()
        Using app As New FormDriver()
            ' Worked pairs: 140 experience shows level 4 and 300000 shows 200. A negative value
            ' passes through unchanged, and text that is not a number shows 未知.
            For Each shown In {({"140", "4 级"}), ({"300000", "200 级"}), ({"-3", "-3 级"}), ({"x", "未知 级"})}
                ' Typing alone updates the label, with no job run.
                app.Type("TextBoxExp", shown(0))
                Assert.Equal(shown(1), app.Find(Of Label)("LabelLevel").Text)
            Next
        End Using
    End Sub

    ''' <summary>Each job that reads level.dat: the 操作 of the first five tabs, then 清除.</summary>
    Private Shared ReadOnly Jobs As Action(Of FormDriver)() = {
        Sub(app) app.Run(0), Sub(app) app.Run(1), Sub(app) app.Run(2), Sub(app) app.Run(3), Sub(app) app.Run(4),
        Sub(app) app.ClearEffects()}

    <Fact>
    Public Sub EveryJobNeedsLevelDat()
        For Each job In Jobs
            ' Write clears leftovers from earlier rounds, so each job starts from the same folder,
            ' minus level.dat.
            Call New TestSave().Write()
            File.Delete(TestSave.LevelDat)
            Using app As New FormDriver()
                job(app)
                ' The read job, picked out by reference, reports a decryption error rather than
                ' the missing-file message.
                If job Is Jobs(0) Then
                    Assert.StartsWith("解密过程出错|", app.Box)
                Else
                    Assert.EndsWith("|程序目录下，存档文件level.dat不存在", app.Box)
                End If
            End Using
            ' A failed job must not create the file it was looking for.
            Assert.False(File.Exists(TestSave.LevelDat))
        Next
    End Sub

    <Fact>
    Public Sub ASaveThatIsNotGzipIsReportedByEveryJobAndKeepsItsName()
        For Each job In Jobs
            Dim save As New TestSave()
            save.Write()
            ' Replaces the packed file with the raw save bytes. It is valid save data but not
            ' gzip.
            File.WriteAllBytes(TestSave.LevelDat, save.Bytes())
            Using app As New FormDriver()
                job(app)
                Assert.StartsWith("解密过程出错|", app.Box)
            End Using
            ' On failure the file keeps its name and every byte.
            Assert.Equal(save.Bytes(), File.ReadAllBytes(TestSave.LevelDat))
        Next
    End Sub

    <Fact>
    Public Sub ASecondClickWithinTheSameSecondIsRefused()
        For Each press In {({4, "ButtonXiuGai"}), ({3, "ButtonBUFFClear"})}
            FormDriver.Refuses("|你按的太快啦！o(╥﹏╥)o",
                               Sub(app)
                                   app.SelectTab(CInt(press(0)))
                                   ' Waits until the first half of a second. At .700 it sleeps
                                   ' into the next second, leaving about half a second for the
                                   ' stamp and the click to share one second.
                                   Do While Now.Millisecond > 500
                                       Threading.Thread.Sleep(20)
                                   Loop
                                   ' A stamp to the second that matches the current second stands
                                   ' for a click made moments ago, so this click is refused.
                                   app.Form.strBUTTONClick = Format(Now, "yyyy_MM_dd_HH_mm_ss")
                                   app.Click(CStr(press(1)))
                               End Sub)
        Next
    End Sub

    <Fact>
    Public Sub CloseEndsTheApplication()
        Using app As New FormDriver()
            app.Run(5)
            ' Either disposed or hidden counts as closed.
            Assert.True(app.Form.IsDisposed OrElse Not app.Form.Visible)
        End Using
    End Sub

End Class
