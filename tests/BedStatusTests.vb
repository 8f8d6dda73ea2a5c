' Starts the site with the project's start script, and a headless Chromium, for the tests.
Public Class Site
    Implements IDisposable

    ''' <summary>
    ''' Base address of the page under test; Beds and the tests append their query strings to it.
    ''' </summary>
    Public Const Page As String = "http://127.0.0.1:8080/PAssessment/BedStatus.aspx"
    Public ReadOnly Http As New System.Net.Http.HttpClient()
    Public ReadOnly Browser As Chrome.ChromeDriver
    ''' <summary>
    ''' The start script is found four folders above the test binaries and launched as soon as the
    ''' fixture is built.
    ''' </summary>
    Private ReadOnly Server As Process = Process.Start("bash", IO.Path.Combine(AppContext.BaseDirectory, "../../../../start"))

    Public Sub New()
        ' Polls up to 120 times, 500 ms apart (about a minute), until the page answers; if it
        ' never does, the loop ends without error.
        For Attempt = 1 To 120
            Try
                ' A refused connection or an error status surfaces from Wait as an
                ' AggregateException, which triggers the retry.
                Http.GetStringAsync(Page).Wait()
                Exit For
            Catch ex As AggregateException
                Threading.Thread.Sleep(500)
            End Try
        Next
        Dim Options As New Chrome.ChromeOptions With {.BinaryLocation = "/usr/bin/chromium"}
        Options.AddArguments("--headless", "--no-sandbox", "--disable-gpu", "--disable-background-networking", "--disable-component-update", "--disable-sync")
        Browser = New Chrome.ChromeDriver(Chrome.ChromeDriverService.CreateDefaultService("/usr/bin", "chromedriver"), Options)
        ' FindElement and FindElements keep retrying for up to ten seconds, so tiles drawn by
        ' script after load are still found.
        Browser.Manage().Timeouts().ImplicitWait = TimeSpan.FromSeconds(10)
    End Sub

    Public Function Beds(ByVal Query As String) As String()
        Browser.Navigate().GoToUrl(Page & Query)
        ' Line breaks inside a tile become spaces, giving strings such as "R101-1 Vacant".
        Return Browser.FindElements(By.CssSelector("#BedStatus > div")).Select(Function(Tile) Tile.Text.Replace(vbLf, " ")).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Browser.Quit()
        ' Kills the whole process tree, so whatever the script started stops as well.
        Server.Kill(True)
    End Sub

End Class

''' <summary>
''' The class fixture shares one Site (server and browser) across these tests and disposes it after
''' the last one.
''' </summary>
Public Class BedStatusTests
    Implements IClassFixture(Of Site)

    Private ReadOnly Site As Site

    Public Sub New(ByVal Site As Site)
        Me.Site = Site
    End Sub

    <Fact>
    Public Sub ListsTheBedsOfTheRoomInItsModule()
        Assert.Equal({"R101-1 Vacant", "R101-2 Occupied", "R101-3 Reserved"}, Site.Beds("?Rc_Code=R101&Module=IPD"))
        Assert.Equal({"ICU-1 Occupied", "ICU-2 Vacant"}, Site.Beds("?Rc_Code=R101&Module=ICU"))
    End Sub

    <Fact>
    Public Sub UnknownOrMissingRoomShowsNoBeds()
        Assert.Equal({"No beds in this room."}, Site.Beds("?Rc_Code=R999&Module=IPD"))
        Assert.Equal({"No beds in this room."}, Site.Beds("?Module=IPD"))
    End Sub

    <Fact>
    Public Sub CloseButtonClosesTheDialogInTheParent()
        Site.Beds("")
        ' Replaces the jQuery dialog plugin with a stub that records its argument in data-dialog,
        ' then hosts the page in an iframe inside divIPD, as a parent page would.
        Site.Browser.ExecuteScript("$.fn.dialog = function (Action) { return this.attr('data-dialog', Action); };" &
            "$('body').html('<div id=""divIPD""><iframe src=""BedStatus.aspx?Rc_Code=R101&Module=IPD""></iframe></div>');")
        Site.Browser.SwitchTo().Frame(Site.Browser.FindElement(By.TagName("iframe")))
        ' Waits for the framed page to render its tiles before clicking.
        Site.Browser.FindElement(By.CssSelector("#BedStatus > div"))
        Site.Browser.FindElement(By.Id("btnDialogClose")).Click()
        Site.Browser.SwitchTo().DefaultContent()
        Assert.Equal("close", Site.Browser.FindElement(By.Id("divIPD")).GetAttribute("data-dialog"))
    End Sub

    <Fact>
    Public Sub PageLoadEncodesTheRoomAndModule()
        Dim Html = Site.Http.GetStringAsync(Site.Page & "?Rc_Code=%20R1'01%20&Module=I%22PD").Result
        ' The room arrives padded with spaces and holding a quote; it is expected trimmed, with
        ' the quote escaped for JavaScript.
        Assert.Contains("RoomStatusDisplay('R1\u002701');", Html)
        ' The module's double quote is expected HTML-encoded.
        Assert.Contains("Bed.Module == 'I&quot;PD'", Html)
        Assert.Contains("$('#divI&quot;PD')", Html)
        ' Without Rc_Code, the page still emits the call with an empty room.
        Assert.Contains("RoomStatusDisplay('');", Site.Http.GetStringAsync(Site.Page).Result)
    End Sub

End Class
