''' <summary>Opening the page lists the signed-in counter's indent lines that await authorisation.</summary>
Public Class ListTests

    <Fact>
    Public Sub SignedInUserSeesTheCountersPendingLines()
        Dim counter As String = Site.NewCounter()
        Site.AddIndent(counter, "L-" & counter, #12/5/2026#, 2)
        Dim other As String = Site.NewCounter()
        ' A second counter's indent is added so the test can show that it is left out.
        Site.AddIndent(other, "O-" & other, #12/5/2026#, 1)

        Dim user As New Site
        user.SignIn(counter)

        Dim rows As List(Of String) = user.Rows()
        Assert.Equal(2, rows.Count)
        ' Each row starts with its serial number, 1 for the first row.
        Assert.StartsWith("1 ", rows(0))
        Assert.Contains("L-" & counter & " 05/12/2026 ", rows(0))
        Assert.Contains(" 2.500 3.00 Medline Distributors ", rows(0))
        Assert.Contains(" 5.000 6.00 ", rows(1))
        Assert.DoesNotContain("O-" & other, user.Html)
    End Sub

    <Fact>
    Public Sub WithoutASessionThePageRunsNoneOfItsWork()
        Dim user As New Site
        ' Without SignIn the session holds no store counter. The page must answer with the
        ' session-expired text only, with no table and no script.
        user.Open()

        Assert.Contains("Session expired", user.Html)
        Assert.DoesNotContain("tblPOAuthorisation", user.Html)
        Assert.DoesNotContain("<script", user.Html)
    End Sub

    <Fact>
    Public Sub ListHoldsOnlyTheCountersLinesAwaitingAuthorisation()
        Dim counter As String = Site.NewCounter()
        Dim incSlno As Integer = Site.AddIndent(counter, "B-" & counter, #12/6/2026#, 3)
        Site.AddIndent(Site.NewCounter(), "B2-" & counter, #12/6/2026#, 1)
        Site.Sql("INSERT INTO porequest_authorization (inc_slno, itn_slno, it_code, da_code_lv2) VALUES (@p0, 2, 'IT001', 'PHA')", incSlno)

        Dim list As DataTable = New PharmacyStoreBLL().GetIndentForPORequestAuthorization(counter)

        Assert.Equal({1, 3}, list.Rows.Cast(Of DataRow)().Select(Function(row) CInt(row("ITN_SLNO"))))
    End Sub

    <Fact>
    Public Sub SaveRecordsAllTheLinesOrNone()
        Dim counter As String = Site.NewCounter()
        Dim incSlno As Integer = Site.AddIndent(counter, "S-" & counter, #12/6/2026#, 2)
        Site.Sql("INSERT INTO porequest_authorization (inc_slno, itn_slno, it_code, da_code_lv2) VALUES (@p0, 2, 'IT001', 'PHA')", incSlno)
        Dim bll As New PharmacyStoreBLL
        Dim line1 As New PORequestAuthorizationDto With {.INC_SLNO = incSlno, .ITN_SLNO = 1, .IT_CODE = "IT001", .DA_CODE_LV2 = "PHA"}
        Dim line2 As New PORequestAuthorizationDto With {.INC_SLNO = incSlno, .ITN_SLNO = 2, .IT_CODE = "IT001", .DA_CODE_LV2 = "PHA"}

        Assert.False(bll.SavePORequestAuthorization(New List(Of PORequestAuthorizationDto) From {line1, line2}))
        Assert.False(Site.IsAuthorised(incSlno, 1))

        Assert.True(bll.SavePORequestAuthorization(New List(Of PORequestAuthorizationDto) From {line1}))
        ' The stored item and authority are taken from the indent tables, which here equal the
        ' DTO's values.
        Assert.Equal("IT001 PHA", Site.Sql("SELECT it_code || ' ' || da_code_lv2 FROM porequest_authorization WHERE inc_slno = @p0 AND itn_slno = 1", incSlno))
        Assert.Equal(0, bll.GetIndentForPORequestAuthorization(counter).Rows.Count)
    End Sub

End Class
