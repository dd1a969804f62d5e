''' <summary>The panel 测试专用, shown to the user evdalix: unpack and pack a save by hand.</summary>
Public Class TestPanelTests

    ''' <summary>
    ''' Sets USERNAME to the one name the panel is shown for, only while the form is built. Finally
    ''' restores the previous value even if construction throws, so later tests see the real user.
    ''' </summary>
    Private Shared Function PanelDriver() As FormDriver
        Dim user = Environment.GetEnvironmentVariable("USERNAME")
        Environment.SetEnvironmentVariable("USERNAME", "evdalix")
        Try
            Return New FormDriver()
        Finally
            Environment.SetEnvironmentVariable("USERNAME", user)
        End Try
    End Function

    <Fact>
    Public Sub DecryptAndEncryptLevelRunTheirBatches()
        Dim save As New TestSave()
        save.Write()
        Using app = PanelDriver()
            ' Button1 unpacks level.dat into a plain file named level and removes the decom.bat it
            ' used.
            app.Click("Button1")
            Assert.Empty(app.Boxes)
            Assert.Equal(save.Bytes(), File.ReadAllBytes(Path.Combine(TestSave.Folder, "level")))
            Assert.False(File.Exists(Path.Combine(TestSave.Folder, "decom.bat")))

            ' Changing experience makes the packed result differ from the original, so the check
            ' proves Button4 packed the edited file.
            save.Experience = 900
            File.WriteAllBytes(Path.Combine(TestSave.Folder, "level"), save.Bytes())
            app.Click("Button4")
            Assert.Empty(app.Boxes)
            Assert.Equal(save.Bytes(), TestSave.Read())
            Assert.False(File.Exists(Path.Combine(TestSave.Folder, "com.bat")))
        End Using
    End Sub

    <Fact>
    Public Sub DecryptAndEncryptANamedSave()
        Dim save As New TestSave()
        save.Write()
        Dim named = Path.Combine(TestSave.Folder, "200")
        ' The save is renamed to 200.dat, which is the name Button7 reads and Button8 writes back.
        File.Move(TestSave.LevelDat, named & ".dat")
        Using app = PanelDriver()
            app.Click("Button7")
            Assert.Empty(app.Boxes)
            Assert.Equal(save.Bytes(), File.ReadAllBytes(named))

            save.Experience = 900
            File.WriteAllBytes(named, save.Bytes())
            app.Click("Button8")
            Assert.Empty(app.Boxes)
            Assert.Equal(save.Bytes(), TestSave.Unpack(named & ".dat"))
        End Using
    End Sub

    <Fact>
    Public Sub DecryptingASaveThatIsNotGzipShowsWhy()
        ' Each row is a button and the file it reads. level.dat is deleted so that only the raw,
        ' non-gzip file is present.
        For Each press In {({"Button1", "level.dat"}), ({"Button7", "200.dat"})}
            Dim save As New TestSave()
            save.Write()
            File.Delete(TestSave.LevelDat)
            File.WriteAllBytes(Path.Combine(TestSave.Folder, press(1)), save.Bytes())
            Using app = PanelDriver()
                app.Click(press(0))
                ' Exactly one message box explains the failure.
                Assert.Single(app.Boxes)
            End Using
            ' A failed unpack leaves the source untouched.
            Assert.Equal(save.Bytes(), File.ReadAllBytes(Path.Combine(TestSave.Folder, press(1))))
        Next
    End Sub

    <Fact>
    Public Sub EncryptingThatCannotWriteShowsWhy()
        For Each press In {({"Button4", "level"}), ({"Button8", "200"})}
            Dim save As New TestSave()
            save.Write()
            File.WriteAllBytes(Path.Combine(TestSave.Folder, press(1)), save.Bytes())
            ' A folder where the packed file goes makes the packing fail.
            Dim blocked = Directory.CreateDirectory(Path.Combine(TestSave.Folder, press(1) & ".gz"))
            Try
                Using app = PanelDriver()
                    app.Click(press(0))
                    ' The message must name the blocking folder.
                    Assert.Contains(blocked.FullName, app.Box)
                End Using
            Finally
                ' Write only deletes files by these names, so the blocking folder is removed here
                ' before the next round.
                blocked.Delete()
            End Try
        Next
    End Sub

End Class
