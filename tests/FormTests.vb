' Drives a shown Form1 through its controls; the files are read under the paths that Form1.vb
' names, which MONO_IOMAP=all resolves below the working folder that test.sh sets up.
Public Class FormTests
    Implements IDisposable

    Private Const Debug As String = "C:\CCStudio_v3.1\MyProjects\Bekesy\Debug\"
    Private Const Config As String = Debug & "input\config.txt"
    Private Const Judge As String = Debug & "input\judge.txt"
    Private ReadOnly form As New Form1()

    Public Sub New()
        File.Delete(Config)
        File.Delete(Judge)
        form.StartPosition = FormStartPosition.Manual
        form.Location = New Point(0, 0)
        form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        Return DirectCast(form.Controls.Find(name, True)(0), T)
    End Function

    ' Clicks the button and closes any message box it opens; tells whether one opened.
    Private Function ClickShowsMessage(button As String) As Boolean
        Dim shown = False
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                        shown = True
                        box.Close()
                    Next
                End Sub
            timer.Start()
            Find(Of Button)(button).PerformClick()
        End Using
        Return shown
    End Function

    ' Selects the tab and lets it paint, before a click draws on it.
    Private Sub ShowTab(index As Integer)
        Find(Of TabControl)("TabControl1").SelectedIndex = index
        Application.DoEvents()
    End Sub

    Private Sub Register(id As String)
        Find(Of TextBox)("textBox1").Text = id
        Assert.False(ClickShowsMessage("button1"))
    End Sub

    <Fact>
    Public Sub RegisterWritesTheSettingsToConfig()
        Register("a001")
        Assert.Equal({"a001", "104", "50", "100", "10000", "500", "300", "500"}, File.ReadAllLines(Config))
        Assert.Contains("config.txt", Find(Of Label)("Label3").Text)
    End Sub

    <Fact>
    Public Sub RegisterRefusesBadSettings()
        Assert.True(ClickShowsMessage("button1"))
        Assert.False(File.Exists(Config))

        Find(Of TextBox)("textBox1").Text = "a001"
        For Each interval In {"219", ""}
            Find(Of TextBox)("textBox8").Text = interval
            Assert.True(ClickShowsMessage("button1"))
            Assert.False(File.Exists(Config))
        Next

        Find(Of TextBox)("textBox8").Text = "300"
        Find(Of TextBox)("textBox5").Text = "20000"
        Assert.True(ClickShowsMessage("button1"))
        Assert.False(File.Exists(Config))
    End Sub

    ' A control on the form that receives key messages as the focused control does.
    Private Class KeySource
        Inherits Control
        Public Sub Send(msg As Integer, key As Keys)
            Dim m = Message.Create(Handle, msg, New IntPtr(key), IntPtr.Zero)
            WndProc(m)
        End Sub
    End Class

    <Fact>
    Public Sub KeysWriteJudge()
        Const KeyDown = &H100, KeyUp = &H101
        Dim source As New KeySource()
        Find(Of TabPage)("TabPage2").Controls.Add(source)
        Register("a001")
        source.Send(KeyDown, Keys.Space)
        Assert.Equal("-1", File.ReadAllText(Judge).Trim())
        source.Send(KeyUp, Keys.Space)
        Assert.Equal("1", File.ReadAllText(Judge).Trim())
        source.Send(KeyDown, Keys.ControlKey)
        Assert.Equal("-2", File.ReadAllText(Judge).Trim())
        ' Space after the abort leaves it in force, until the subject is registered again.
        source.Send(KeyDown, Keys.Space)
        source.Send(KeyUp, Keys.Space)
        Assert.Equal("-2", File.ReadAllText(Judge).Trim())
        Assert.Equal("測定中止", Find(Of Label)("Label15").Text)
        Register("a001")
        source.Send(KeyDown, Keys.Space)
        Assert.Equal("-1", File.ReadAllText(Judge).Trim())
    End Sub

    Private Sub WriteResult(id As String, lines As IEnumerable(Of String))
        File.WriteAllLines(Debug & "result1_1\" & id & ".txt", {"frequency level"}.Concat(lines))
    End Sub

    ' Heights above the plot's origin (100, 430) of the dark pixels off the grid lines in
    ' columns x1 to x2.
    Private Function DarkRows(x1 As Integer, x2 As Integer) As List(Of Integer)
        Dim box = Find(Of PictureBox)("PictureBox1")
        Dim rows As New List(Of Integer)
        Using shot As New Bitmap(x2 - x1 + 1, 431), g = Graphics.FromImage(shot)
            g.CopyFromScreen(box.PointToScreen(New Point(100 + x1, 0)), Point.Empty, shot.Size)
            For x = 0 To shot.Width - 1
                For y = 0 To 430
                    If (y - 30) Mod 100 <> 0 AndAlso shot.GetPixel(x, y).GetBrightness() < 0.5 Then rows.Add(430 - y)
                Next
            Next
        End Using
        Return rows
    End Function

    <Fact>
    Public Sub LoadPlotsTheResultFile()
        Register("a002")
        ShowTab(2)
        Assert.True(ClickShowsMessage("Button2"))

        ' 1000 Hz at 4 dB to 2000 Hz at 28 dB: x 312 to 390, y 120 to 240, so at x 351 near 180.
        WriteResult("a002", {"1000" & vbTab & "4", "2000" & vbTab & "28"})
        Assert.False(ClickShowsMessage("Button2"))
        Dim rows = DarkRows(351, 351)
        Assert.NotEmpty(rows)
        Assert.All(rows, Sub(y) Assert.InRange(y, 177, 183))
    End Sub

    <Fact>
    Public Sub SmoothAveragesTheLoadedLevels()
        ShowTab(2)
        Assert.True(ClickShowsMessage("Button3"))
        Assert.Empty(DarkRows(297, 311))

        ' Levels swing between 2 and 42 dB; between 871 Hz and 1000 Hz (x 296 to 312) the loaded
        ' line runs from one to the other, the smoothed one stays near 22 dB (y 210).
        ShowTab(0)
        Register("a003")
        ShowTab(2)
        WriteResult("a003", Enumerable.Range(0, 20).Select(
                    Function(k) CInt(1000 * 2 ^ ((k - 10) / 5)) & vbTab & If(k Mod 2 = 0, 42, 2)))
        Assert.False(ClickShowsMessage("Button2"))
        Dim rows = DarkRows(297, 311)
        Assert.InRange(rows.Min(), 110, 130)
        Assert.InRange(rows.Max(), 290, 310)
        Assert.False(ClickShowsMessage("Button3"))
        rows = DarkRows(297, 311)
        Assert.NotEmpty(rows)
        Assert.All(rows, Sub(y) Assert.InRange(y, 190, 230))
    End Sub

End Class
