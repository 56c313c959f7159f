''' <summary>
''' The program's jobs (shared/JOBS.md), each through the windows that the start builds, as Main
''' builds them before it runs Окно1.
''' </summary>
Public Class JobTests
    Implements IDisposable

    Public Sub New()
        ' xUnit makes a new instance for every test, and the closing test leaves the shared
        ' Proj.isCLOSING True, so each test starts by clearing it.
        Proj.isCLOSING = False
        ' Each test gets fresh windows. Окно1 is shown as Main would run it, while Окно2 and Окно3
        ' stay hidden.
        Sozdat()
        Окно10Окно10.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Not the main window any more, so disposing it does not end the test run.
        Окно10Окно10.Props.MainForm = trans("Нет")
        ' All three windows are disposed even if a test never showed them, so no window outlives
        ' its test.
        For Each okno As Form In {Окно10Окно10, Окно20Окно20, Окно30Окно30}
            okno.Dispose()
        Next
    End Sub

    Private Shared Function Tekst1() As String
        ' Reads the text through the project by the window-qualified name, not through a field.
        Return RunProj.GetObjFromUniqName("Окно1.Текст1").Props.Text
    End Function

    ''' <summary>Raises a control's protected On... method, as Windows Forms does for user input.</summary>
    Private Shared Sub Podnyat(ByVal ctl As Control, ByVal metod As String, ByVal e As EventArgs)
        ' GetMethod finds the protected instance method by its name. With no such method it
        ' returns Nothing and the call fails; with several overloads of that name it throws.
        ctl.GetType().GetMethod(metod, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctl, {e})
    End Sub

    <Fact>
    Public Sub Start_BuildsWindowsAndControls_OthersHidden()
        Dim imena As New List(Of String) From {"Текст1", "Кнопка1", "Кнопка2", "Текстовый документ1"}
        ' Точка1 to Точка35 match the numbers that Sozdat passes to Tochka.
        For n = 1 To 35
            imena.Add("Точка" & n)
        Next
        For Each imya In imena
            Assert.True(Окно10Окно10.Controls.ContainsKey(imya), imya)
        Next
        Assert.True(Окно20Окно20.Controls.ContainsKey("Кнопка1"))
        For Each imya In {"Текстовый документ1", "Кнопка1", "Надпись1"}
            Assert.True(Окно30Окно30.Controls.ContainsKey(imya), imya)
        Next
        Assert.False(Окно20Окно20.Visible)
        Assert.False(Окно30Окно30.Visible)
    End Sub

    <Fact>
    Public Sub SampleLine_ReplacesText_BothWiringsAndNotWhileInitializing()
        Окно10Точка30.PerformClick()
        ' Точка3 is attached by AddHandler in Sozdat and Точка24 is not, so these two clicks cover
        ' both wirings.
        Assert.Equal("009A: $723 = create_actor 4 #PGA at 10@ 11@ 12@ ", Tekst1())
        Окно10Точка240.PerformClick()
        Assert.Equal("020C: create_explosion_with_radius 1 at КООРДИНАТЫ ", Tekst1())

        ' With the start flag set again, the click still checks Точка5, but Текст1 must keep the
        ' last line.
        RunProj.isINITIALIZATED = True
        Окно10Точка50.PerformClick()
        Assert.True(Окно10Точка50.Checked)
        Assert.Equal("020C: create_explosion_with_radius 1 at КООРДИНАТЫ ", Tekst1())
    End Sub

    <Fact>
    Public Sub Typing_LetThroughForTekst1_DroppedWhenNotAllowed()
        Dim tekst As runTB = Окно10Окно10.Controls("Текст1")
        Dim e As New KeyPressEventArgs("x"c)
        Podnyat(tekst, "OnKeyPress", e)
        ' Handled False means the character reaches the box.
        Assert.False(e.Handled)

        tekst.Props.AllowInput = trans("Нет")
        e = New KeyPressEventArgs("x"c)
        Podnyat(tekst, "OnKeyPress", e)
        ' With AllowInput Нет, the handler marks the key handled, so the character is dropped.
        Assert.True(e.Handled)
    End Sub

    <Fact>
    Public Sub Knopka1_ShowsOkno2_ItsKnopka1_HidesIt()
        Окно10Кнопка10.PerformClick()
        Assert.True(Окно20Окно20.Visible)
        Окно20Кнопка10.PerformClick()
        Assert.False(Окно20Окно20.Visible)
    End Sub

    <Fact>
    Public Sub Knopka2_ShowsOkno3_ItsKnopka1_HidesIt()
        Окно10Кнопка20.PerformClick()
        Assert.True(Окно30Окно30.Visible)
        Окно30Кнопка10.PerformClick()
        Assert.False(Окно30Окно30.Visible)
    End Sub

    <Fact>
    Public Sub Closing_PlainWindowHiddenAndKept_ForbidCloseStaysOpen()
        Окно10Кнопка10.PerformClick()
        Окно20Окно20.Close()
        Assert.False(Окно20Окно20.Visible)
        ' Hidden, not disposed, so a second Кнопка1 click shows the same window with its controls.
        Assert.False(Окно20Окно20.IsDisposed)
        Окно10Кнопка10.PerformClick()
        Assert.True(Окно20Окно20.Visible)
        Assert.True(Окно20Окно20.Controls.ContainsKey("Кнопка1"))

        Окно10Кнопка20.PerformClick()
        ' Yes in any letter case.
        Окно30Окно30.Props.ForbidClose = "да"
        Окно30Окно30.Close()
        ' ForbidClose cancels the close, so the window stays visible.
        Assert.True(Окно30Окно30.Visible)
    End Sub

    <Fact>
    Public Sub Closing_MainWindow_EndsTheProgram()
        Окно10Кнопка10.PerformClick()
        Окно10Кнопка20.PerformClick()
        Окно10Окно10.Close()
        ' Closing the main window sets the shared flag and disposes every window, whether or not
        ' it was shown.
        Assert.True(Proj.isCLOSING)
        Assert.True(Окно10Окно10.IsDisposed)
        Assert.True(Окно20Окно20.IsDisposed)
        Assert.True(Окно30Окно30.IsDisposed)
    End Sub

    <Fact>
    Public Sub Link_GoesToBrowserOnlyWhenInternetLinkIsYes()
        ' stubs/xdg-open, copied beside the tests, stands in for the browser and logs each link.
        Dim log = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("XDG_OPEN_LOG", log)
        ' The test directory goes first on PATH, separated by a colon as on Unix, so its opener is
        ' found before any other. Both variables stay set for the rest of the process.
        Environment.SetEnvironmentVariable("PATH", AppDomain.CurrentDomain.BaseDirectory & ":" & Environment.GetEnvironmentVariable("PATH"))

        Dim izStarta = Окно30Текстовый_документ10.Props.InternetLink
        Окно30Текстовый_документ10.Props.InternetLink = trans("Нет")
        ' A link clicked while InternetLink is Нет must not reach the log; the second click uses
        ' the value Sozdat set.
        Podnyat(Окно30Текстовый_документ10, "OnLinkClicked", New LinkClickedEventArgs("http://example.org/no"))
        Окно30Текстовый_документ10.Props.InternetLink = izStarta
        Podnyat(Окно30Текстовый_документ10, "OnLinkClicked", New LinkClickedEventArgs("http://example.org/yes"))

        Dim konec = Date.Now.AddSeconds(10)
        ' Opening runs apart from the test, so the log is polled every 50 ms for up to ten
        ' seconds.
        While File.ReadAllText(log) = "" AndAlso Date.Now < konec
            Threading.Thread.Sleep(50)
        End While
        ' Exactly one line, the yes link, shows that the no link was never passed on.
        Assert.Equal("http://example.org/yes" & vbLf, File.ReadAllText(log))
    End Sub
End Class
