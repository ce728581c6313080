' The Pending Medicine Requisition page, through the site as `bash site.sh start` runs it.
Public Class PendingMedicineRequisitionTests
    Private Const PageUrl As String = "http://127.0.0.1:8080/NS/PendingMedicineRequisition.aspx"
    ''' <summary>
    ''' The fixture writes its rows through this connection, so they reach the page only when it
    ''' points at the database the running site reads.
    ''' </summary>
    Private Const ConnectionString As String = "Host=localhost;Port=5432;Database=hospital;Username=emr;Password=emr"

    <Fact>
    Public Async Function OpeningThePageShowsTheForm() As Task
        Using client As New HttpClient()
            Dim page As String = Await client.GetStringAsync(PageUrl)
            Assert.Contains("<form method=""post"" action=""PendingMedicineRequisition.aspx"" id=""frmEmrreqAproval"">", page)
            Assert.Matches("<label id=""lbldate""[^>]*>\s*From Date\s*</label>", page)
            Assert.Matches("<label id=""Label1""[^>]*>\s*To Date\s*</label>", page)
            Assert.Matches("<input type=""button"" name=""btnShow"" value=""Show \[Alt\+R\]""", page)
            Assert.Matches("<button type=""button"" id=""btnwindowClose""[^>]*>\s*Close \[Alt\+O\]</button>", page)
            ' The string resource's pieces, each where the compiled page puts it.
            Assert.Matches("(?s)text/css"" />\s*<title>Pending Medicine Requisition</title>\s*<script[^>]*>.*btnwindowClose.*window\.close\(\)", page)
            Assert.Matches("</div>\s*<div id=""divMain"">\s*<h3[^>]*>Pending Medicine Requisition</h3>\s*<div id=""UpdatePanel2"">", page)
            Assert.Matches("<div id=""UpdatePanel2"">\s*<div class=""LGBorder LGShadow""[^>]*>\s*<table>\s*<tbody>\s*<tr>\s*<td>\s*<label id=""LalReqOrApr""", page)
        End Using
    End Function

    <Fact>
    Public Async Function ShowListsThePendingRequisitionsOfTheRange() As Task
        Using New TestRequisitions()
            ' Of the fixture's five requisitions, 01/03 and 31/03 are pending and inside the
            ' range. 15/03 is inside but not pending, and 28/02 and 01/04 fall just outside, so
            ' exactly two rows come back.
            Dim response As String = Await ShowAsync("01/03/1901", "31/03/1901")
            Assert.Matches("<th>Sl. No</th>\s*<th>Req. Date</th>\s*<th>Patient No</th>\s*<th>Patient Name</th>\s*<th>Doctor</th>", response)
            Dim rows As MatchCollection = Regex.Matches(response, "<tr class=""RwData"">.*?</tr>", RegexOptions.Singleline)
            Assert.Equal(2, rows.Count)
            ' The page orders by date, so TST-IP1 comes first even though TST-IP2 was inserted
            ' before it.
            Assert.Matches(RowPattern(1, "01/03/1901", "TST-IP1"), rows(0).Value)
            Assert.Matches(RowPattern(2, "31/03/1901", "TST-IP2"), rows(1).Value)
        End Using
    End Function

    ''' <summary>
    ''' An empty From box fails the first check. In the second case the From date is valid, but the
    ''' dashes in the To date fail the exact slash format.
    ''' </summary>
    <Theory>
    <InlineData("", "31/03/1901", "Enter the From Date as dd/mm/yyyy.")>
    <InlineData("01/03/1901", "31-03-1901", "Enter the To Date as dd/mm/yyyy.")>
    Public Async Function ShowWithABadDateListsNothingAndSaysWhichDate(fromDate As String, toDate As String, message As String) As Task
        Using New TestRequisitions()
            ' After a list of the range, the bad date clears it.
            Dim response As String = Await ShowAsync("01/03/1901", "31/03/1901", fromDate, toDate)
            ' An async postback answers in the pipe-separated delta format, so the panel and the
            ' alert script appear as fields between bars rather than as plain HTML.
            Assert.Contains("|updatePanel|UpdatePanel2|", response)
            Assert.Contains("|scriptStartupBlock|ScriptContentNoTags|alert('" & message & "');|", response)
            Assert.DoesNotContain("RwData", response)
        End Using
    End Function

    Private Shared Function RowPattern(number As Integer, requisitionDate As String, ipNumber As String) As String
        ' (?s) lets .* cross line breaks. The patient cell is found by an id containing ptno, and
        ' the doctor code and IP number are matched as input values later in the row.
        Return "(?s)<td class=""tblRwIndx""[^>]*>\s*" & number & "\s*</td>\s*<td>\s*" & requisitionDate & "\s*<input[^>]*>\s*</td>" &
            "\s*<td id=""[^""]*ptno[^""]*"">\s*TST-P1\s*<input[^>]*>\s*</td>\s*<td>\s*Test Patient\s*</td>" &
            "\s*<td>\s*Dr.\s*Test Doctor\s*</td>.*value=""TST-D1"".*value=""" & ipNumber & """"
    End Function

    ' Presses Show as the browser does, once for each pair of dates: a partial postback of UpdatePanel2 with the
    ' hidden fields of the page or of the previous answer. Returns the last answer.
    Private Shared Async Function ShowAsync(ParamArray dates As String()) As Task(Of String)
        Using client As New HttpClient()
            Dim answer As String = Await client.GetStringAsync(PageUrl)
            For pair As Integer = 0 To dates.Length - 1 Step 2
                Dim fields As New Dictionary(Of String, String) From {
                    {"ScriptManager1", "UpdatePanel2|btnShow"}, {"__EVENTTARGET", "btnShow"}, {"__EVENTARGUMENT", ""},
                    {"__ASYNCPOST", "true"}, {"txtReqFrom", dates(pair)}, {"txtReqTo", dates(pair + 1)}}
                ' Matches both the hidden inputs of a full page and the |hiddenField|name|value|
                ' entries of a delta answer, so each postback carries the view state and event
                ' validation from the answer before it.
                For Each hidden As Match In Regex.Matches(answer, "(?:name=""|\|hiddenField\|)(__VIEWSTATE|__EVENTVALIDATION)(?:"" id=""\1"" value=""|\|)([^""|]*)")
                    fields(hidden.Groups(1).Value) = hidden.Groups(2).Value
                Next
                Using request As New HttpRequestMessage(HttpMethod.Post, PageUrl)
                    ' This header makes the page answer with a delta for the panel instead of a
                    ' whole page.
                    request.Headers.Add("X-MicrosoftAjax", "Delta=true")
                    request.Content = New FormUrlEncodedContent(fields)
                    Using response As HttpResponseMessage = Await client.SendAsync(request)
                        answer = Await response.Content.ReadAsStringAsync()
                    End Using
                End Using
            Next
            Return answer
        End Using
    End Function

    ' A patient's requisitions in and around March 1901, removed again on Dispose.
    Private NotInheritable Class TestRequisitions
        Implements IDisposable

        Public Sub New()
            ' Clearing first means a run starts without the TST rows, even when an earlier run
            ' stopped before its Dispose.
            Dispose()
            ' The insert selects from doctors to pick up the dr_slno of TST-D1, since requisitions
            ' refer to the doctor by that number.
            Execute("INSERT INTO patients (pt_no, pt_name) VALUES ('TST-P1', 'Test Patient');" &
                " INSERT INTO doctors (docode, doc_name) VALUES ('TST-D1', 'Test Doctor');" &
                " INSERT INTO medicine_requisitions (req_date, pt_no, ip_no, dr_slno, pending)" &
                " SELECT v.req_date::date, 'TST-P1', v.ip_no, d.dr_slno, v.pending FROM doctors d, (VALUES" &
                " ('1901-03-31', 'TST-IP2', true), ('1901-03-01', 'TST-IP1', true), ('1901-03-15', 'TST-IP3', false)," &
                " ('1901-02-28', 'TST-IP4', true), ('1901-04-01', 'TST-IP5', true)) AS v (req_date, ip_no, pending)" &
                " WHERE d.docode = 'TST-D1'")
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Requisitions are deleted before the patient and doctor rows they name.
            Execute("DELETE FROM medicine_requisitions WHERE pt_no = 'TST-P1'; DELETE FROM patients WHERE pt_no = 'TST-P1';" &
                " DELETE FROM doctors WHERE docode = 'TST-D1'")
        End Sub

        Private Shared Sub Execute(sql As String)
            Using connection As New NpgsqlConnection(ConnectionString)
                connection.Open()
                ' Each call opens its own connection, and the semicolon-separated statements run
                ' through one ExecuteNonQuery.
                Using command As New NpgsqlCommand(sql, connection)
                    command.ExecuteNonQuery()
                End Using
            End Using
        End Sub
    End Class
End Class
