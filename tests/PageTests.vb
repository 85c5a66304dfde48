' Talks HTTP to the started site, at the URL in SITE_URL.
Public Class PageTests

    ''' <summary>
    ''' If SITE_URL is unset, the concatenation yields just "/Default.aspx", a relative address that
    ''' WebClient cannot fetch.
    ''' </summary>
    Private Shared ReadOnly Page As String = Environment.GetEnvironmentVariable("SITE_URL") & "/Default.aspx"

    ' ID, Username, password, formula2 and type of the five sample rows.
    Private Shared ReadOnly SampleRows As String()() = {
        New String() {"1", "John", "fred", "20", "first"},
        New String() {"2", "Peter", "Brown", "80", "first"},
        New String() {"3", "Mary", "john", "80", "second"},
        New String() {"3", "Mary", "john", "80", "second"},
        New String() {"3", "Mary", "john", "80", "second"}}

    ' The text of each cell of the grid's rows.
    Private Shared Function Cells(ByVal html As String, ByVal tag As String) As String()()
        ' Non-greedy matching keeps each row to its own pair of tr tags. Rows with no cell of the
        ' wanted tag are dropped, so "th" gives only the header row and "td" only the data rows.
        ' Because "." stops at a line break, a row must be written on one line, as the grid does.
        Return Regex.Matches(html, "<tr>(.*?)</tr>").Cast(Of Match)() _
            .Select(Function(row) Regex.Matches(row.Value, "<" & tag & ">(.*?)</" & tag & ">").Cast(Of Match)().Select(Function(cell) cell.Groups(1).Value).ToArray()) _
            .Where(Function(row) row.Length > 0).ToArray()
    End Function

    ''' <summary>
    ''' Keeps ID, Username, password, formula2 and type (indexes 0, 1, 2, 4, 6). This skips the
    ''' computed formula1 and the datetest editor cell so the rows can be compared with SampleRows.
    ''' </summary>
    Private Shared Function SampleColumns(ByVal rows As String()()) As String()()
        Return rows.Select(Function(row) New String() {row(0), row(1), row(2), row(4), row(6)}).ToArray()
    End Function

    ' The page's inputs of one type, each with its name and value as groups 1 and 2.
    Private Shared Function Inputs(ByVal html As String, ByVal type As String) As Match()
        ' Expects type, then name, then a later value attribute. WebDateChooser1's own input has
        ' id before name and no value, so a "date" search returns only the grid's cell editors.
        Return Regex.Matches(html, "<input type=""" & type & """ name=""([^""]*)""[^>]*? value=""([^""]*)""").Cast(Of Match)().ToArray()
    End Function

    <Fact>
    Public Sub GridShowsTheInfraTestRows()
        Dim html As String = New WebClient().DownloadString(Page)

        ' Exactly one header row is allowed, with the seven captions in this order.
        Assert.Equal({New String() {"ID", "Username", "password", "formula1", "formula2", "datetest", "type"}}, Cells(html, "th"))
        Assert.Equal(SampleRows, SampleColumns(Cells(html, "td")))
    End Sub

    <Fact>
    Public Sub CalcManagerComputesTheFormulaColumn()
        Dim rows As String()() = Cells(New WebClient().DownloadString(Page), "td")

        ' Index 3 is formula1, which is twice the formula2 value on each row: 20 gives 40 and 80
        ' gives 160.
        Assert.Equal({"40", "160", "160", "160", "160"}, rows.Select(Function(row) row(3)))
        Assert.Equal({"20", "80", "80", "80", "80"}, rows.Select(Function(row) row(4)))
    End Sub

    <Fact>
    Public Sub DatetestCellsAreEditedThroughWebDateChooser1()
        Dim html As String = New WebClient().DownloadString(Page)

        ' A datetest cell must hold nothing but one date input; any other markup leaves group 1
        ' empty and fails the comparison.
        Assert.Equal(Enumerable.Repeat("2008-06-30", 5), Cells(html, "td").Select(Function(row) Regex.Match(row(5), "^<input type=""date"" name=""[^""]+"" value=""(.*)"" />$").Groups(1).Value))
        Assert.Contains("<input type=""date"" id=""WebDateChooser1"" name=""WebDateChooser1"" />", html)
    End Sub

    <Fact>
    Public Sub PostbackShowsTheSampleRowsAgain()
        Dim client As New WebClient
        Dim html As String = client.DownloadString(Page)
        Dim form As New NameValueCollection
        ' Hidden fields, such as the page state, and every cell editor are posted back with their
        ' rendered values, so the server sees a postback of this form.
        For Each input As Match In Inputs(html, "hidden").Concat(Inputs(html, "date"))
            form(input.Groups(1).Value) = input.Groups(2).Value
        Next
        ' The first cell editor is given a different date; the assertions below expect the grid to
        ' show the sample rows and original dates regardless.
        form(Inputs(html, "date")(0).Groups(1).Value) = "2011-02-03"

        ' UploadValues sends a form-encoded POST, and the reply bytes are read as UTF-8.
        html = Encoding.UTF8.GetString(client.UploadValues(Page, form))

        Assert.Equal(SampleRows, SampleColumns(Cells(html, "td")))
        ' All five editors still show 2008-06-30, so the posted 2011-02-03 is not reflected in the
        ' rendered grid.
        Assert.Equal(Enumerable.Repeat("2008-06-30", 5), Inputs(html, "date").Select(Function(input) input.Groups(2).Value))
    End Sub

End Class
