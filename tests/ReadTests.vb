''' <summary>The tab 信息读取 and its 读取, and the spawn point, day and hour that the basic tab shows too.</summary>
Public Class ReadTests

    <Fact>
    Public Sub ReadFillsTheReadTab()
        Call New TestSave().Write()
        Using app As New FormDriver()
            app.Run(0)
            Assert.Empty(app.Boxes)
            Dim shown = Function(name As String) app.Find(Of Control)(name).Text
            ' Fixture values traced: Time0 47000 shows day 3 and hour 5, and spawn 100, 64 shows
            ' as given.
            Assert.Equal({"3", "5"}, {shown("LabelDay"), shown("LabelHour")})
            Assert.Equal({"100", "64"}, {shown("LabelX"), shown("LabelY")})
            ' Position 12.5, 70, -33.5 shows as 12, 70, -34.
            Assert.Equal({"12", "70", "-34"}, {shown("LabelNowX"), shown("LabelNowY"), shown("LabelNowZ")})
            Assert.Equal("276", shown("LabelShowID"))
            ' The three version ints (1, 2, 3) fill these boxes. walkSpeed 0.1 shows as speed 1,
            ' insulin_resistance 2400 as 2分0秒, and Dimension -2 as 地下.
            Assert.Equal({"1", "2", "3"}, {shown("TextBoxV1"), shown("TextBoxV2"), shown("TextBoxV3")})
            Assert.Equal("1", shown("LabelSpeed"))
            Assert.Equal("2分0秒", shown("LabelIsTang"))
            Assert.Equal("地下", shown("ComboBoxDimension"))
            Assert.Equal({"140", "4 级"}, {shown("TextBoxExp"), shown("LabelLevel")})
        End Using
        ' Reading must leave level.dat byte-identical.
        Assert.Equal(New TestSave().Bytes(), TestSave.Read())
    End Sub

    <Fact>
    Public Sub NegativeSpawnShowsItsOwnValueOnTheReadAndBasicTabs()
        Call New TestSave With {.Spawn = {-1, 64, -5}}.Write()
        Using app As New FormDriver()
            Dim labels = {"LabelX", "LabelY", "LabelZ"}.Select(Function(name) app.Find(Of Label)(name)).ToArray()
            Dim spawn = Function() labels.Select(Function(label) label.Text).ToArray()
            app.Run(0)
            Assert.Equal({"-1", "64", "-5"}, spawn())
            ' Blanking the labels makes the next check prove that the basic tab's 修改 job fills
            ' them itself.
            For Each label In labels
                label.Text = ""
            Next
            app.Run(1)
            Assert.Empty(app.Boxes)
            Assert.Equal({"-1", "64", "-5"}, spawn())
        End Using
    End Sub

    <Fact>
    Public Sub DayAndHourAreWholeHoursOfTheTicksOnTheReadAndBasicTabs()
        ' Day 90000, hour 5 and half an hour: past the Int32 range, and not a whole hour.
        Call New TestSave With {.Time0 = 2159975500L}.Write()
        Using app As New FormDriver()
            Dim shown = Function() {app.Find(Of Label)("LabelDay").Text, app.Find(Of Label)("LabelHour").Text}
            app.Run(0)
            Assert.Equal({"90000", "5"}, shown())
            ' Blanking the hour means the basic-tab job must recompute it rather than keep the
            ' read job's text.
            app.Find(Of Label)("LabelHour").Text = ""
            app.Run(1)
            Assert.Empty(app.Boxes)
            Assert.Equal({"90000", "5"}, shown())
        End Using
    End Sub

End Class
