''' <summary>The tab 附魔相关 and its 附魔, on the item in the first hotbar slot.</summary>
Public Class EnchantTests

    <Theory>
    <InlineData(False, 7)>
    <InlineData(True, 0)>
    Public Sub EnchantGivesTheFirstItemEnchantsAndQuality(resetDamage As Boolean, damage As Integer)
        Dim save As New TestSave()
        save.Write()
        Using app As New FormDriver()
            ' 保护 and 效率 hold 5 from the start; 初始化耐久值 resets the damage.
            app.Tick("CheckBoxBaoHu", "CheckBoxXiaoLv").Choose("ComboBoxQuality", 4)
            app.Find(Of CheckBox)("CheckBoxDamage").Checked = resetDamage
            app.Run(2)
            Assert.Empty(app.Boxes)
        End Using
        Dim enchants = TestSave.ListTag("ench", 10, {
            TestSave.CompoundPayload(TestSave.ShortTag("lvl", 5), TestSave.ShortTag("id", 0)),
            TestSave.CompoundPayload(TestSave.ShortTag("lvl", 5), TestSave.ShortTag("id", 32))})
        save.Items(0) = TestSave.Item(0, 276, damage, tags:={TestSave.CompoundTag("tag", enchants), TestSave.ByteTag("quality", 4)})
        ' The enchant leaves one zero byte past the end of the save, which the game does not read.
        Assert.Equal(save.Bytes().Concat({CByte(0)}), TestSave.Read())
    End Sub

    <Fact>
    Public Sub EnchantNeedsOneItemInTheFirstSlotAndATick()
        FormDriver.Refuses("|第一格没物品，将不会进行附魔", Sub(app) app.Tick("CheckBoxBaoHu").Run(2),
                           New TestSave With {.Items = {TestSave.Item(1, 276, 7)}.ToList()})
        FormDriver.Refuses("|没有勾选任何附魔", Sub(app) app.Run(2))
        FormDriver.Refuses("程序中断啦~|你背包有其他物品！" & vbNewLine & "请清空背包和装备，并将附魔物品放在物品栏第一格。本次修改不会保留。",
                           Sub(app) app.Tick("CheckBoxBaoHu").Run(2),
                           New TestSave With {.Items = {TestSave.Item(0, 276, 7), TestSave.Item(5, 1, 0, count:=64)}.ToList()})
    End Sub

    <Fact>
    Public Sub ALevelOver32767InAnEarlierTickedBoxStopsTheEnchant()
        FormDriver.Refuses("|附魔等级必须是数字且不可大于32767",
                           Sub(app) app.Tick("CheckBoxBaoHu", "CheckBoxXiaoLv").Type("TextBoxBaoHu", "40000").Run(2))
    End Sub

End Class
