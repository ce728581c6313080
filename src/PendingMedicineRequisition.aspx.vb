''' <summary>
''' Lists pending medicine requisitions whose date falls in a range typed into two text boxes. When
''' Show is pressed, each box is parsed as dd/MM/yyyy, and the first one that fails raises a browser
''' alert. Otherwise the range is queried from PostgreSQL, joining each requisition to its patient
''' and doctor, and the resulting table is bound to the repeater. The repeater is bound on both
''' paths, so a failed date empties a list that was shown earlier.
''' </summary>
Public Class NS_PendingMedicineRequsition
    Inherits System.Web.UI.Page

    ''' <summary>
    ''' BETWEEN includes both ends, so requisitions dated on the From day and on the To day are
    ''' listed. The quoted aliases keep their mixed case, which PostgreSQL would otherwise fold to
    ''' lower case.
    ''' </summary>
    Private Const PendingRequisitionsSql As String =
        "SELECT to_char(r.req_date, 'DD/MM/YYYY') AS ""REQDATE"", p.pt_no, p.pt_name AS ""ptName"", d.doc_name," &
        " d.dr_slno AS ""DR_SLNO"", d.docode AS ""Docode"", r.ip_no" &
        " FROM medicine_requisitions r JOIN patients p ON p.pt_no = r.pt_no JOIN doctors d ON d.dr_slno = r.dr_slno" &
        " WHERE r.pending AND r.req_date BETWEEN @fromDate AND @toDate ORDER BY r.req_date, r.req_no"

    Protected WithEvents Head1 As HtmlHead
    Protected WithEvents ScriptManager1 As ScriptManager
    Protected WithEvents updateProgress1 As UpdateProgress
    Protected WithEvents LalReqOrApr As HtmlGenericControl
    Protected WithEvents lbldate As HtmlGenericControl
    Protected WithEvents txtReqFrom As HtmlInputText
    Protected WithEvents Label1 As HtmlGenericControl
    Protected WithEvents txtReqTo As HtmlInputText
    Protected WithEvents btnShow As Button
    Protected WithEvents Rptrpatientlist As Repeater
    Protected WithEvents UpdatePanel1 As UpdatePanel
    Protected WithEvents btnSave1 As HtmlInputButton
    Protected WithEvents UpdatePanel2 As UpdatePanel
    Protected WithEvents frmEmrreqAproval As HtmlForm

    Private Sub btnShow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShow.Click
        Dim fromDate, toDate As Date
        If Not ReadDate(txtReqFrom, fromDate) Then
            ShowMessage("Enter the From Date as dd/mm/yyyy.")
        ElseIf Not ReadDate(txtReqTo, toDate) Then
            ShowMessage("Enter the To Date as dd/mm/yyyy.")
        Else
            Rptrpatientlist.DataSource = GetPendingRequisitions(fromDate, toDate)
        End If
        ' DataSource is not kept across postbacks, so after a bad date it is left unset here and
        ' binding clears the rows.
        Rptrpatientlist.DataBind()
    End Sub

    Private Shared Function ReadDate(ByVal input As HtmlInputText, ByRef value As Date) As Boolean
        ' Invariant culture makes the slashes literal, so "31-03-1901" fails, and so does an empty
        ' box.
        Return Date.TryParseExact(input.Value, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, value)
    End Function

    Private Sub ShowMessage(ByVal message As String)
        ScriptManager.RegisterStartupScript(btnShow, btnShow.GetType(), "message", "alert('" & message & "');", True)
    End Sub

    Private Shared Function GetPendingRequisitions(ByVal fromDate As Date, ByVal toDate As Date) As DataTable
        Dim requisitions As New DataTable()
        Using connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("HospitalDb").ConnectionString)
            Using command As New NpgsqlCommand(PendingRequisitionsSql, connection)
                command.Parameters.AddWithValue("fromDate", NpgsqlDbType.Date, fromDate)
                command.Parameters.AddWithValue("toDate", NpgsqlDbType.Date, toDate)
                Using adapter As New NpgsqlDataAdapter(command)
                    adapter.Fill(requisitions)
                End Using
            End Using
        End Using
        Return requisitions
    End Function
End Class
