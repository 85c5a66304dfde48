' Talks HTTP to the started site, at the URL in SITE_URL.
Public Class PageTests

    Private Shared ReadOnly Page As String = Environment.GetEnvironmentVariable("SITE_URL") & "/Default.aspx"

    ' The text of each cell of the grid's rows.
    Private Shared Function Cells(ByVal html As String, ByVal tag As String) As String()()
        Return Regex.Matches(html, "<tr>(.*?)</tr>").Cast(Of Match)() _
            .Select(Function(row) Regex.Matches(row.Value, "<" & tag & ">(.*?)</" & tag & ">").Cast(Of Match)().Select(Function(cell) cell.Groups(1).Value).ToArray()) _
            .Where(Function(row) row.Length > 0).ToArray()
    End Function

    <Fact>
    Public Sub GridShowsTheInfraTestRows()
        Dim html As String = New WebClient().DownloadString(Page)

        Assert.Equal({New String() {"ID", "Username", "password", "formula1", "formula2", "datetest", "type"}}, Cells(html, "th"))
        Assert.Equal({New String() {"1", "John", "fred", "20", "first"},
                      New String() {"2", "Peter", "Brown", "80", "first"},
                      New String() {"3", "Mary", "john", "80", "second"},
                      New String() {"3", "Mary", "john", "80", "second"},
                      New String() {"3", "Mary", "john", "80", "second"}},
                     Cells(html, "td").Select(Function(row) New String() {row(0), row(1), row(2), row(4), row(6)}))
    End Sub

    <Fact>
    Public Sub CalcManagerComputesTheFormulaColumn()
        Dim rows As String()() = Cells(New WebClient().DownloadString(Page), "td")

        Assert.Equal({"#Error", "#Error", "#Error", "#Error", "#Error"}, rows.Select(Function(row) row(3)))
        Assert.Equal({"20", "80", "80", "80", "80"}, rows.Select(Function(row) row(4)))
    End Sub

End Class
