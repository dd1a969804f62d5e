''' <summary>The tab 增删BUFF: 添加 adds the ticked effects, 清除 takes all effects away.</summary>
Public Class EffectsTests

    <Fact>
    Public Sub AddWritesTheTickedEffectsAndClearTakesThemAway()
        Dim save As New TestSave()
        save.Write()
        Dim before = TestSave.Read()
        Using app As New FormDriver()
            ' 速度 holds 2 and 中毒 1 from the start.
            app.Tick("CheckBoxSuDuB", "CheckBoxZhongDuB").Run(3)
            Assert.Empty(app.Boxes)
            save.Effects.AddRange({TestSave.Effect(1, 1), TestSave.Effect(19, 0)})
            Assert.Equal(save.Bytes(), TestSave.Read())

            app.ClearEffects()
            Assert.Empty(app.Boxes)
        End Using
        Assert.Equal(before, TestSave.Read())
    End Sub

    <Fact>
    Public Sub AddNeedsAFreeSaveATickAndALevelFrom1To127()
        FormDriver.Refuses("中断修改|请先清除BUFF再修改。", Sub(app) app.Tick("CheckBoxSuDuB").Run(3),
                           New TestSave With {.Effects = {TestSave.Effect(1, 1)}.ToList()})
        FormDriver.Refuses("|没有勾选任何效果", Sub(app) app.Run(3))
        FormDriver.Refuses("|输入的药水等级不能等于0，请重新输入", Sub(app) app.Tick("CheckBoxSuDuB").Type("TextBoxSuDuB", "0").Run(3))
        FormDriver.Refuses("|输入的药水等级不能超过127，请重新输入", Sub(app) app.Tick("CheckBoxSuDuB").Type("TextBoxSuDuB", "128").Run(3))
    End Sub

    <Fact>
    Public Sub ClearNeedsASaveWithEffects()
        FormDriver.Refuses("中断修改|这个存档根本没有BUFF", Sub(app) app.ClearEffects())
        ' A save without the tag that follows the Player's effects is left as it is.
        FormDriver.Refuses("中断修改|这个存档根本没有BUFF", Sub(app) app.ClearEffects(), New TestSave With {.Notifier = "notifier"})
    End Sub

End Class
