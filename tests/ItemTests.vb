''' <summary>The tab 物品转换 and its 转换, on the item in the first hotbar slot.</summary>
Public Class ItemTests

    ''' <summary>Spawn eggs (383) and potions (373) have a two-byte subtype.</summary>
    <Theory>
    <InlineData(383, 255)>
    <InlineData(373, 300)>
    Public Sub ConvertWritesIdCountDamageAndSubtype(id As Short, subtype As Short)
        Dim save As New TestSave()
        save.Write()
        Using app As New FormDriver()
            ' Type and Choose return the driver, so the calls chain. Run(4) is the 转换 job, and
            ' choosing index 1 gives the count of 64 that the expected item carries.
            app.Type("TextBoxS1", CStr(id)).Choose("ComboBoxS1", 1).Type("TextBoxDamage", "5").Type("TextBoxSubType", CStr(subtype)).Run(4)
            Assert.Empty(app.Boxes)
        End Using
        ' Only slot 0 changes, and the rest of the save must come back byte for byte.
        save.Items(0) = TestSave.Item(0, id, 5, subtype, 64)
        Assert.Equal(save.Bytes(), TestSave.Read())
    End Sub

    <Fact>
    Public Sub BadIdDamageOrSubtypeStopsTheConvert()
        ' Each case makes one field bad, with the other fields left at the form's defaults. Limits
        ' are probed at their edges: damage 256, spawn-egg subtype 541, and 256 for other items.
        FormDriver.Refuses("|输入的物品ID值不是数字", Sub(app) app.Type("TextBoxS1", "x").Run(4))
        FormDriver.Refuses("|输入的dam值不是数字", Sub(app) app.Type("TextBoxDamage", "x").Run(4))
        FormDriver.Refuses("|dam值暂不可大于255，请修改后重试", Sub(app) app.Type("TextBoxDamage", "256").Run(4))
        FormDriver.Refuses("|刷怪蛋的sub值不可大于540", Sub(app) app.Type("TextBoxS1", "383").Type("TextBoxSubType", "541").Run(4))
        FormDriver.Refuses("|药水的sub值不可大于16500", Sub(app) app.Type("TextBoxS1", "373").Type("TextBoxSubType", "16500").Run(4))
        FormDriver.Refuses("|该物品的sub值不可大于256", Sub(app) app.Type("TextBoxSubType", "256").Run(4))
    End Sub

End Class
