''' <summary>
''' A user of the running site (./start), over plain form posts, and the test data it works on:
''' each test adds indents under a store counter of its own.
''' </summary>
Friend Class Site
    Private Shared ReadOnly BaseUrl As String = If(Environment.GetEnvironmentVariable("SITE_URL"), "http://127.0.0.1:8080")
    Private Const PagePath As String = "/PharmacyStore/PORequestAuthorization.aspx"
    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()})
    Private ReadOnly changes As New Dictionary(Of String, String)
    Public Html As String

    Public Sub SignIn(ByVal counter As String)
        Html = client.GetStringAsync(BaseUrl & "/SignIn.ashx?counter=" & counter).Result
    End Sub

    Public Sub Open()
        Html = client.GetStringAsync(BaseUrl & PagePath).Result
    End Sub

    ''' <summary>Ticks the row (1 for the first) and types its authority, as the page's script keeps it.</summary>
    Public Sub Tick(ByVal row As Integer, ByVal authority As String)
        Dim prefix As String = "rptPOAuthorisation$ctl" & row.ToString("00") & "$"
        changes(prefix & "closechk") = "on"
        changes(prefix & "authoritytxt") = authority
        changes(prefix & "authorityhidden") = authority
    End Sub

    Public Sub SetField(ByVal name As String, ByVal value As String)
        changes(name) = value
    End Sub

    ''' <summary>Posts the form as the browser would when the button is clicked.</summary>
    Public Sub Click(ByVal button As String)
        Dim fields As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(Html, "<input ([^>]*)>")
            Dim name As String = Attribute(input, "name")
            Dim type As String = Attribute(input, "type")
            If name <> "" AndAlso type <> "submit" AndAlso (type <> "checkbox" OrElse input.Value.Contains("checked")) Then
                fields(name) = Attribute(input, "value")
            End If
        Next
        For Each change In changes
            fields(change.Key) = change.Value
        Next
        changes.Clear()
        fields(button) = ""
        Html = client.PostAsync(BaseUrl & PagePath, New FormUrlEncodedContent(fields)).Result.Content.ReadAsStringAsync().Result
    End Sub

    Private Shared Function Attribute(ByVal input As Match, ByVal name As String) As String
        Return WebUtility.HtmlDecode(Regex.Match(input.Value, " " & name & "=""([^""]*)""").Groups(1).Value)
    End Function

    ''' <summary>The list's rows as text: each row's cells and input values, tags left out.</summary>
    Public Function Rows() As List(Of String)
        Dim rowText As New List(Of String)
        For Each row As Match In Regex.Matches(Html, "<tr>\s*<td.*?</tr>", RegexOptions.Singleline)
            Dim text As String = Regex.Replace(row.Value, "<input[^>]*value=""([^""]*)""[^>]*>", " $1 ")
            rowText.Add(Regex.Replace(Regex.Replace(text, "<[^>]*>", " "), "\s+", " ").Trim())
        Next
        Return rowText
    End Function

    Public Shared Function NewCounter() As String
        Return "T" & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ''' <summary>Adds an indent with lines 1 to lineCount (quantity line * 2.5, rate line * 3); returns its INC_SLNO.</summary>
    Public Shared Function AddIndent(ByVal counter As String, ByVal indentNo As String, ByVal indentDate As Date, ByVal lineCount As Integer) As Integer
        Dim incSlno As Integer = Sql("INSERT INTO indent (in_no, ind_date, counter_code, da_code_lv2) VALUES (@p0, @p1, @p2, 'PHA') RETURNING inc_slno", indentNo, indentDate, counter)
        Sql("INSERT INTO indent_line SELECT @p0, g, 'IT001', 'NOS', g * 2.5, g * 3, 'SU01' FROM generate_series(1, @p1) g", incSlno, lineCount)
        Return incSlno
    End Function

    Public Shared Function Sql(ByVal text As String, ByVal ParamArray values() As Object) As Object
        Using connection As New NpgsqlConnection(Configuration.ConfigurationManager.ConnectionStrings("StoreDb").ConnectionString), command As New NpgsqlCommand(text, connection)
            connection.Open()
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("p" & i, values(i))
            Next
            Return command.ExecuteScalar()
        End Using
    End Function

    Public Shared Function IsAuthorised(ByVal incSlno As Integer, ByVal itnSlno As Integer) As Boolean
        Return CLng(Sql("SELECT count(*) FROM porequest_authorization WHERE inc_slno = @p0 AND itn_slno = @p1", incSlno, itnSlno)) > 0
    End Function
End Class
