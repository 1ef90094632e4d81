' Searches pharmacy petty cash records and shows them in a paged grid. On first load, on Search
' and on each page change, SearchPettyCash builds a filter from the session head-office code, the
' number box, the date box and the mode list, passes it to the business layer and binds the
' returned table. Clear resets the inputs and empties the grid without searching again.
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports Cylaza.Mediware.CAS.Domain

Partial Class Pharmacy_SearchPhPettyCash
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState
    Private _genFun As New GenFunction

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        _genFun.CheckSession()
        If Not IsPostBack Then
            _genFun.RunScript(Me, "dateload();", True)
            txtDate.Value = DateTime.Now.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture) 'Changes For Date on 02 Jan 2018
            SearchPettyCash()
        End If
    End Sub

    Protected Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        SearchPettyCash()
    End Sub

    Protected Sub grdPetty_PageIndexChanging(sender As Object, e As GridViewPageEventArgs) Handles grdPetty.PageIndexChanging
        ' The new page index is set before the query is rerun and the grid rebound.
        grdPetty.PageIndex = e.NewPageIndex
        SearchPettyCash()
    End Sub

    Protected Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        txtDate.Value = ""
        txtPcNo.Value = ""
        ddlMode.SelectedValue = 0
        grdPetty.DataSource = Nothing
        grdPetty.DataBind()
        ' The date box is emptied above and then set to today, so after Clear it holds today's
        ' date.
        txtDate.Value = _genFun.GetDateString(Date.Now, "dd/MM/yyyy")

        ' A timestamp plus a random number makes each key unique, so a repeated block is not
        ' skipped.
        ScriptManager.RegisterClientScriptBlock(Me, Page.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), "dateload();", True)
    End Sub

    Private Sub SearchPettyCash()
        Dim objBLL As New PhPettyCashBLL
        Dim strCriteria As String = ""
        Dim dt As New DataTable
        ' Every search filters on the head-office code, and an empty code is used when the session
        ' value is Nothing.
        strCriteria = " Phpettycash.Pcc_Mhcode ='" & IIf(Session("HoCode") <> Nothing, Session("HoCode"), "") & "'"
        If txtPcNo.Value.Trim <> "" Then
            ' Quotes are doubled so the typed text stays inside the literal, and the wildcards on
            ' both sides match it anywhere, so "12" finds "PC0123".
            strCriteria = strCriteria & " And Phpettycash.Pc_No like '%" & txtPcNo.Value.Trim.Replace("'", "''") & "%'"
        End If
        If txtDate.Value <> "" Then
            Dim searchDate As Date
            _genFun.ConvertToDate(txtDate.Value, searchDate, "dd/MM/yyyy")
            ' Trunc drops the time of day, so every record on that date matches.
            strCriteria = strCriteria & " And Trunc(Phpettycash.Pcd_Date) =  To_Date('" & searchDate.ToString("dd/MM/yyyy", CultureInfo.InvariantCulture) & "','dd/MM/yyyy')"
        End If
        ' "0" means no type filter, and any value other than "R" filters on type 'P'.
        If ddlMode.SelectedValue <> "0" Then
            If ddlMode.SelectedValue = "R" Then
                strCriteria &= " And Phpettycash.Pcc_Type ='R'"
            Else
                strCriteria &= " And Phpettycash.Pcc_Type ='P'"
            End If

        End If
        dt = objBLL.SearchPettyCashPharmacy(strCriteria)
        If dt.Rows.Count > 0 Then
            grdPetty.DataSource = dt
            grdPetty.DataBind()
        Else
            ' Binding Nothing clears rows left over from the previous search before the warning is
            ' shown.
            grdPetty.DataSource = Nothing
            grdPetty.DataBind()
            ScriptManager.RegisterClientScriptBlock(Me, Page.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), "ShowError('Warning','Petty cash not found ');", True)
        End If
        ScriptManager.RegisterClientScriptBlock(Me, Page.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), "dateload();", True)
    End Sub

End Class
