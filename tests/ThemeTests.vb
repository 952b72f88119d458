''' <summary>
''' Fetches Default.aspx from the local site and checks the rendered HTML, which must link exactly
''' one stylesheet (the light gray theme file, whose content is fetched too) and keep a navy inline
''' span.
''' </summary>
Public Class ThemeTests
    Private Shared ReadOnly Site As New HttpClient With {.BaseAddress = New Uri("http://127.0.0.1:8080/maxblox/")}

    <Fact>
    Public Sub PageLinksOnlyTheThemeStyleSheet()
        Dim page = Site.GetStringAsync("Default.aspx").Result
        Dim links = Regex.Matches(page, "<link href=""([^""]*)""")
        Assert.Equal("App_Themes/LightGrayTheme/lightgray.css", Assert.Single(links).Groups(1).Value)
        ' The relative href resolves under maxblox/ because BaseAddress ends with a slash.
        Assert.Contains("lightgray", Site.GetStringAsync(links(0).Groups(1).Value).Result)
    End Sub

    <Fact>
    Public Sub ControlsKeepThePageProperties()
        Assert.Contains("<span style=""color:Navy;"">", Site.GetStringAsync("Default.aspx").Result)
    End Sub
End Class
