''' <summary>The page's Refresh (Button1) and Authorise (Button2), and the errors its handlers log.</summary>
Public Class ActionTests

    <Fact>
    Public Sub RefreshListsLinesAddedSinceThePageOpened()
        Dim counter As String = Site.NewCounter()
        ' R1 exists before sign-in and R2 is added after it. So the first render shows one row,
        ' and only the Button1 postback can list two.
        Site.AddIndent(counter, "R1-" & counter, #12/7/2026#, 1)
        Dim user As New Site
        user.SignIn(counter)
        Site.AddIndent(counter, "R2-" & counter, #12/8/2026#, 1)

        user.Click("Button1")

        ' Rows are ordered by indent date, so the later-dated R2 comes second.
        Assert.Equal(2, user.Rows().Count)
        Assert.Contains("R2-" & counter, user.Rows()(1))
    End Sub

    <Fact>
    Public Sub AuthoriseSavesTheTickedRowsAndDropsThemFromTheList()
        Dim counter As String = Site.NewCounter()
        Dim incSlno As Integer = Site.AddIndent(counter, "A-" & counter, #12/7/2026#, 3)
        Dim user As New Site
        user.SignIn(counter)
        user.Tick(1, "Dr A")
        user.Tick(3, "Dr A")

        user.Click("Button2")

        Assert.Contains("ShowError('Success','Selected Indent(s) Authorised...')", user.Html)
        Assert.True(Site.IsAuthorised(incSlno, 1))
        Assert.False(Site.IsAuthorised(incSlno, 2))
        Assert.True(Site.IsAuthorised(incSlno, 3))
        Assert.Single(user.Rows())
    End Sub

    <Fact>
    Public Sub AuthoriseRulesSaveNothingWhenTheyFail()
        Dim counter As String = Site.NewCounter()
        Dim incSlno As Integer = Site.AddIndent(counter, "N-" & counter, #12/7/2026#, 2)
        Dim user As New Site
        user.SignIn(counter)

        ' Nothing ticked.
        user.Click("Button2")
        Assert.Contains("ShowError('Warning','Select any row ...')", user.Html)

        ' A blank authority on the second ticked row: the first is not saved either.
        user.Tick(1, "Dr A")
        ' A single space counts as a blank authority. The warning stops the whole submission, so
        ' the valid first row is not saved either.
        user.Tick(2, " ")
        user.Click("Button2")
        Assert.Contains("ShowError('Warning','Authority cannot be blank ')", user.Html)
        Assert.False(Site.IsAuthorised(incSlno, 1))

        ' A line authorised elsewhere since the page was opened: nothing saved, ticks and entries stay.
        Site.Sql("INSERT INTO porequest_authorization (inc_slno, itn_slno, it_code, da_code_lv2) VALUES (@p0, 2, 'IT001', 'PHA')", incSlno)
        user.Tick(1, "Dr A")
        user.Tick(2, "Dr B")
        user.Click("Button2")
        Assert.Contains("ShowError('Error','Selected Indent(s) Cannot be Authorised...')", user.Html)
        Assert.False(Site.IsAuthorised(incSlno, 1))
        ' The first row's checkbox stays checked, and the row's text ends with the typed and the
        ' hidden authority values, both "Dr A".
        Assert.Matches("name=""rptPOAuthorisation\$ctl01\$closechk""[^>]*checked", user.Html)
        Assert.EndsWith(" Dr A Dr A", user.Rows()(0))
    End Sub

    <Fact>
    Public Sub AnErrorInAHandlerIsLogged()
        Dim counter As String = Site.NewCounter()
        Site.AddIndent(counter, "E-" & counter, #12/7/2026#, 1)
        Dim user As New Site
        user.SignIn(counter)
        user.Tick(1, "Dr A")
        ' A non-numeric hidden line number makes the handler's conversion to a number throw. The
        ' test then expects a log entry and the page still rendering.
        user.SetField("rptPOAuthorisation$ctl01$incslno", "bad" & counter)

        user.Click("Button2")

        ' The log path goes four levels up from the test's build folder into the site's
        ' src/App_Data.
        Dim logFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../src/App_Data/ErrorLog.txt")
        Assert.Contains("Method : Button2_Click , Exception: Conversion from string ""bad" & counter, IO.File.ReadAllText(logFile))
        Assert.Contains("Indent Authorization", user.Html)
    End Sub

End Class
