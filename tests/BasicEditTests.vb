''' <summary>The tab 基础修改 and its 修改.</summary>
Public Class BasicEditTests

    <Fact>
    Public Sub EditWritesTheTickedValuesAndKeepsTheOldFile()
        Dim save As New TestSave With {.Experience = 0, .Dimension = 0}
        save.Write()
        Dim original = File.ReadAllBytes(TestSave.LevelDat)
        Using app As New FormDriver()
            ' 去除营养不良 and 去除糖尿病 are ticked from the start.
            app.Type("TextBoxD", "10").Choose("ComboBoxH", 6).Choose("ComboBoxWalkSpeed", 2).Tick("CheckBoxNow", "CheckBoxExp")
            app.Type("TextBoxNowX", "-20.5").Type("TextBoxNowY", "80").Type("TextBoxNowZ", "7.25").Choose("ComboBoxDimension", 2)
            app.Type("TextBoxExp", "140").Run(1)
            Assert.Empty(app.Boxes)
        End Using
        ' Day 10 with ComboBoxH index 6 (hour 7) gives 217000, and reading it back gives
        ' (217000+6000)\1000 = 223, so day 223\24+1 = 10 and hour 223 Mod 24 = 7.
        save.Time0 = 217000
        save.Protein = &H27100
        save.Phytonutrients = &H27100
        save.Insulin = &H28
        ' Walk speed index 2 is expected as 0.3, which the read shows as 3.
        save.WalkSpeed = 0.3F
        save.Pos = {-20.5, 80, 7.25}
        ' Dimension index 2 is stored as -1, whose fourth byte FF reads back as index 2.
        save.Dimension = -1
        save.Experience = &H8C
        Assert.Equal(save.Bytes(), TestSave.Read())
        ' Click empties the backup folder first, so the single file there is this edit's copy of
        ' the untouched save.
        Assert.Equal(original, File.ReadAllBytes(Directory.GetFiles(TestSave.Backups).Single()))
    End Sub

    <Fact>
    Public Sub ExperienceLevelMinusOneIsWrittenAsFFFFFFEC()
        Dim save As New TestSave()
        save.Write()
        Using app As New FormDriver()
            ' Both boxes start ticked, so unticking them leaves experience as the only change.
            app.Find(Of CheckBox)("CheckBoxNutrition").Checked = False
            app.Find(Of CheckBox)("CheckBoxTang").Checked = False
            app.Tick("CheckBoxExp").Type("TextBoxExp", "-1").Run(1)
            Assert.Empty(app.Boxes)
        End Using
        ' -1 is stored as -20, which is FFFFFFEC. The read takes the low bytes FFEC and gives
        ' (65516-65536)\20 = -1.
        save.Experience = &HFFFFFFEC
        Assert.Equal(save.Bytes(), TestSave.Read())
    End Sub

    <Fact>
    Public Sub BadInputStopsTheEditBeforeAnythingIsWritten()
        FormDriver.Refuses("中断修改|输入的生存天数不是数字", Sub(app) app.Type("TextBoxD", "x").Run(1))
        FormDriver.Refuses("|输入的天数不能超过99999，请重新输入", Sub(app) app.Type("TextBoxD", "100000").Run(1))
        FormDriver.Refuses("错误的坐标|输入的坐标不是数字", Sub(app) app.Tick("CheckBoxNow").Type("TextBoxNowY", "y").Run(1))
        FormDriver.Refuses("中断|输入的内容不是数字", Sub(app) app.Type("TextBoxExp", "x").Run(1))
        FormDriver.Refuses("中断|输入的数字过大或过小，应在-40~2147483646之间，请重试！",
                           Sub(app) app.Tick("CheckBoxExp").Type("TextBoxExp", "-41").Run(1))
    End Sub

End Class
