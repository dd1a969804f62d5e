Public Class ReadTests

    <Fact>
    Public Sub ReadFillsTheReadTab()
        Call New TestSave().Write()
        Using app As New FormDriver()
            app.Run(0)
            Assert.Empty(app.Boxes)
            Dim shown = Function(name As String) app.Find(Of Control)(name).Text
            Assert.Equal({"3", "5"}, {shown("LabelDay"), shown("LabelHour")})
            Assert.Equal({"100", "64"}, {shown("LabelX"), shown("LabelY")})
            Assert.Equal({"12", "70", "-34"}, {shown("LabelNowX"), shown("LabelNowY"), shown("LabelNowZ")})
            Assert.Equal("276", shown("LabelShowID"))
            Assert.Equal({"1", "2", "3"}, {shown("TextBoxV1"), shown("TextBoxV2"), shown("TextBoxV3")})
            Assert.Equal("1", shown("LabelSpeed"))
            Assert.Equal("2分0秒", shown("LabelIsTang"))
            Assert.Equal("地下", shown("ComboBoxDimension"))
            Assert.Equal({"140", "4 级"}, {shown("TextBoxExp"), shown("LabelLevel")})
        End Using
        Assert.Equal(New TestSave().Bytes(), TestSave.Read())
    End Sub

End Class
