''' <summary>
''' Drives the main form as a player does: the form is made and shown as the program shows it,
''' boxes are filled and a button is clicked, and every MsgBox that the click opens is closed and
''' kept as "title|text", so that error paths can be read without blocking.
''' </summary>
Public Class FormDriver
    Implements IDisposable

    Public ReadOnly Form As mitefc
    Public ReadOnly Boxes As New List(Of String)
    Private WithEvents Closer As New Timer With {.Interval = 50}

    Public Sub New()
        Form = New mitefc()
        Form.Show()
        Application.DoEvents()
    End Sub

    Public Function Find(Of T As Control)(name As String) As T
        Return DirectCast(Form.Controls.Find(name, True).Single(), T)
    End Function

    Public Function Tick(ParamArray names As String()) As FormDriver
        For Each name In names
            Find(Of CheckBox)(name).Checked = True
        Next
        Return Me
    End Function

    Public Function Type(name As String, text As String) As FormDriver
        Find(Of TextBox)(name).Text = text
        Return Me
    End Function

    Public Function Choose(name As String, index As Integer) As FormDriver
        Find(Of ComboBox)(name).SelectedIndex = index
        Return Me
    End Function

    Public Sub SelectTab(tab As Integer)
        Find(Of TabControl)("TabControl1").SelectedIndex = tab
        Application.DoEvents()
    End Sub

    ''' <summary>Selects the tab and clicks 操作, with no stamp left from an earlier click.</summary>
    Public Sub Run(tab As Integer)
        SelectTab(tab)
        Form.strBUTTONClick = Nothing
        Click("ButtonXiuGai")
    End Sub

    ''' <summary>Clicks 清除 on the effects tab, with no stamp left from an earlier click.</summary>
    Public Sub ClearEffects()
        SelectTab(3)
        Form.strBUTTONClick = Nothing
        Click("ButtonBUFFClear")
    End Sub

    ''' <summary>
    ''' Clicks the button. Backups are named to the second, so those of earlier clicks go first,
    ''' and the one a job takes is the only one in 【备份】 afterwards.
    ''' </summary>
    Public Sub Click(name As String)
        If Directory.Exists(TestSave.Backups) Then Directory.Delete(TestSave.Backups, True)
        Boxes.Clear()
        Closer.Start()
        Find(Of Button)(name).PerformClick()
        Closer.Stop()
        Application.DoEvents()
    End Sub

    ''' <summary>The one MsgBox that the last click opened, as "title|text".</summary>
    Public ReadOnly Property Box As String
        Get
            Return Boxes.Single()
        End Get
    End Property

    Private Sub Closer_Tick(sender As Object, e As EventArgs) Handles Closer.Tick
        For Each shown In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            Dim text = shown.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Boxes.Add(shown.Text & "|" & CStr(text.GetValue(shown)))
            shown.Close()
        Next
    End Sub

    ''' <summary>
    ''' Puts the save (the test save where none is given) as level.dat, presses as press says on a
    ''' new form, and checks that one MsgBox ending in expected came and level.dat is as it was.
    ''' </summary>
    Public Shared Sub Refuses(expected As String, press As Action(Of FormDriver), Optional save As TestSave = Nothing)
        Call If(save, New TestSave()).Write()
        Dim before = File.ReadAllBytes(TestSave.LevelDat)
        Using app As New FormDriver()
            press(app)
            Assert.EndsWith(expected, app.Box)
        End Using
        Assert.Equal(before, File.ReadAllBytes(TestSave.LevelDat))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Closer.Dispose()
        Form.Dispose()
    End Sub
End Class
