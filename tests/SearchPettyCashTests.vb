Imports System.Globalization
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Npgsql
Imports Xunit

' The page's jobs, through the site as run.sh starts it: signed in through the sign-in stand-in,
' posting back the page's hidden fields with the inputs and the pressed button.
Public Class SearchPettyCashTests

    Private Const Site As String = "http://127.0.0.1:8080/"
    Private Const PageUrl As String = Site & "Pharmacy/SearchPhPettyCash.aspx"
    Private Const Database As String = "Host=127.0.0.1;Port=55432;Database=postgres;Username=postgres"
    ''' <summary>
    ''' The cookie container keeps the session cookie from sign-in for every later request, and
    ''' turning redirects off lets a test see the 302 itself.
    ''' </summary>
    Private ReadOnly _client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer, .AllowAutoRedirect = False})
    ''' <summary>
    ''' Today's date in the dd/MM/yyyy form that the page shows in txtDate.
    ''' </summary>
    Private ReadOnly _today As String = Date.Today.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
    ''' <summary>
    ''' The HTML of the last response; PostBack, Field and GridRows all read it, so SignIn must set
    ''' it first.
    ''' </summary>
    Private _page As String

    ''' <summary>
    ''' xUnit builds a new instance for each test, so the shared table is emptied before every test.
    ''' </summary>
    Public Sub New()
        Using con As New NpgsqlConnection(Database)
            con.Open()
            Using cmd As New NpgsqlCommand("Delete From Phpettycash", con)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub WithNoSessionThePageSendsToSignIn()
        ' No sign-in has happened on this client, so the session has no UserId.
        Dim response As HttpResponseMessage = _client.GetAsync(PageUrl).Result
        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        Assert.Equal("/Login.aspx", response.Headers.Location.OriginalString)
    End Sub

    <Fact>
    Public Sub OpeningListsTodaysVouchersOfTheHeadOffice()
        ' Two vouchers of head office A dated today, one of B today and one of A yesterday; only
        ' 1001 and 1002 should be listed.
        AddVoucher(1, "1001", "A", Date.Now, "R", 1)
        AddVoucher(2, "1002", "A", Date.Now, "P", 0)
        AddVoucher(3, "2001", "B", Date.Now, "R", 0)
        AddVoucher(4, "1003", "A", Date.Today.AddDays(-1), "R", 0)
        SignIn("A")
        Dim rows As List(Of String()) = GridRows()
        Assert.Equal({"1001", "1002"}, rows.Select(Function(r) r(1)))
        Assert.Equal({"1", "2"}, rows.Select(Function(r) r(0)))
        ' The seventh cell holds the cancel checkbox, ticked only for the voucher saved with
        ' Pcc_Cancel 1.
        Assert.Contains("checked=""checked""", rows(0)(6))
        Assert.DoesNotContain("checked=""checked""", rows(1)(6))
        Assert.Equal(_today, Field("txtDate"))
    End Sub

    <Fact>
    Public Sub SearchFiltersByNumberDateAndType()
        Dim yesterday As Date = Date.Today.AddDays(-1)
        AddVoucher(1, "1001", "A", Date.Now, "R", 0)
        AddVoucher(2, "1102", "A", Date.Now, "P", 0)
        AddVoucher(3, "1003", "A", yesterday.AddHours(10), "R", 0)
        SignIn("A")
        ' With no date, "00" finds 1001 and 1003 across days but not 1102, and type "0" lets both
        ' types through.
        Search("", "00", "0")
        Assert.Equal({"1001", "1003"}, GridRows().Select(Function(r) r(1)))
        ' Voucher 1003 was stored at 10:00 yesterday and still matches, so the date search
        ' compares the day, not the time.
        Search(yesterday.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture), "", "0")
        Assert.Equal({"1003"}, GridRows().Select(Function(r) r(1)))
        Search("", "", "R")
        Assert.Equal({"1001", "1003"}, GridRows().Select(Function(r) r(1)))
        Search("", "", "P")
        Assert.Equal({"1102"}, GridRows().Select(Function(r) r(1)))
        ' 31 February is not a real date, so no rows come back and the page registers the warning
        ' script.
        Search("31/02/2026", "", "0")
        Assert.Empty(GridRows())
        Assert.Contains("ShowError('Warning','Petty cash not found ');", _page)
    End Sub

    <Fact>
    Public Sub PagingShowsFiveVouchersAPage()
        For slno As Integer = 1 To 7
            AddVoucher(slno, "100" & slno, "A", Date.Now, "R", 0)
        Next
        SignIn("A")
        Assert.Equal({"1001", "1002", "1003", "1004", "1005"}, GridRows().Select(Function(r) r(1)))
        ' This target and argument are what a GridView pager link posts to show page 2.
        PostBack(New Dictionary(Of String, String) From {{"__EVENTTARGET", "grdPetty"}, {"__EVENTARGUMENT", "Page$2"}})
        Assert.Equal({"1006", "1007"}, GridRows().Select(Function(r) r(1)))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheSearch()
        AddVoucher(1, "1001", "A", Date.Now, "R", 0)
        SignIn("A")
        Search("", "1001", "R")
        Assert.NotEmpty(GridRows())
        PostBack(New Dictionary(Of String, String) From {{"btnClear", " Clear [Alt+C]"}})
        Assert.Equal("", Field("txtPcNo"))
        Assert.Equal("0", SelectedType())
        ' After Clear the grid is not rendered at all.
        Assert.DoesNotContain("id=""grdPetty""", _page)
        Assert.Equal(_today, Field("txtDate"))
    End Sub

    Private Sub AddVoucher(slno As Integer, pcNo As String, hoCode As String, day As Date, type As String, cancel As Integer)
        Using con As New NpgsqlConnection(Database)
            con.Open()
            Using cmd As New NpgsqlCommand("Insert Into Phpettycash (Pcc_Slno, Pc_No, Pcc_Mhcode, Pcd_Date, Pcc_Type, Pcc_Desc, Pcn_Amount, Pcc_Cancel) Values (@slno, @pcNo, @hoCode, @day, @type, 'Voucher', 10, @cancel)", con)
                cmd.Parameters.AddWithValue("slno", slno)
                cmd.Parameters.AddWithValue("pcNo", pcNo)
                cmd.Parameters.AddWithValue("hoCode", hoCode)
                cmd.Parameters.AddWithValue("day", day)
                cmd.Parameters.AddWithValue("type", type)
                cmd.Parameters.AddWithValue("cancel", cancel)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Private Sub SignIn(hoCode As String)
        Dim form As New FormUrlEncodedContent(New Dictionary(Of String, String) From {{"UserId", "tester"}, {"HoCode", hoCode}})
        ' The redirect is not followed; only the session cookie from this response matters.
        _client.PostAsync(Site & "Login.aspx", form).Wait()
        _page = _client.GetStringAsync(PageUrl).Result
    End Sub

    Private Sub Search(day As String, pcNo As String, mode As String)
        ' Having btnSearch in the form is what makes ASP.NET raise its click event.
        PostBack(New Dictionary(Of String, String) From {{"txtDate", day}, {"txtPcNo", pcNo}, {"ddlMode", mode}, {"btnSearch", "Search [Alt+R]"}})
    End Sub

    ' Posts the page back as a browser does: its hidden fields and inputs, with the given ones over them.
    Private Sub PostBack(given As Dictionary(Of String, String))
        Dim form As New Dictionary(Of String, String)
        ' Takes every hidden input whose name starts with two underscores, such as the view state,
        ' and decodes its value as a browser would submit it; it relies on type, name and value
        ' appearing in that order.
        For Each hidden As Match In Regex.Matches(_page, "<input type=""hidden"" name=""(__\w+)""[^>]*value=""([^""]*)""")
            form(hidden.Groups(1).Value) = WebUtility.HtmlDecode(hidden.Groups(2).Value)
        Next
        ' The page's current inputs are sent again so the postback keeps them, and the given
        ' fields then overwrite them.
        form("txtDate") = Field("txtDate")
        form("txtPcNo") = Field("txtPcNo")
        form("ddlMode") = SelectedType()
        For Each pair As KeyValuePair(Of String, String) In given
            form(pair.Key) = pair.Value
        Next
        Dim response As HttpResponseMessage = _client.PostAsync(PageUrl, New FormUrlEncodedContent(form)).Result
        ' A redirect or error status throws here, so a postback that leaves the page fails the
        ' test.
        _page = response.EnsureSuccessStatusCode().Content.ReadAsStringAsync().Result
    End Sub

    Private Function Field(id As String) As String
        ' No match gives an empty string, because an unmatched group's Value is empty.
        Return WebUtility.HtmlDecode(Regex.Match(_page, "id=""" & id & """[^>]* value=""([^""]*)""").Groups(1).Value)
    End Function

    Private Function SelectedType() As String
        ' Takes the first option marked selected anywhere on the page.
        Return Regex.Match(_page, "<option selected=""selected"" value=""([^""]*)""").Groups(1).Value
    End Function

    ' The grid's voucher rows, each as its cells' contents.
    Private Function GridRows() As List(Of String())
        ' Only rows with this inline height style count; Singleline lets the lazy patterns span
        ' line breaks and stop at the first closing tag, and each cell is trimmed.
        Return Regex.Matches(_page, "<tr style=""height:30px;"">(.*?)</tr>", RegexOptions.Singleline).Cast(Of Match)() _
            .Select(Function(row) Regex.Matches(row.Groups(1).Value, "<td[^>]*>(.*?)</td>", RegexOptions.Singleline).Cast(Of Match)() _
                .Select(Function(cell) cell.Groups(1).Value.Trim()).ToArray()).ToList()
    End Function

End Class
