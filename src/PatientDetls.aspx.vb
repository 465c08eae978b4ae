Imports System.Data
Imports System.Web.UI.WebControls
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain

Partial Class PatientDetls
Inherits System.Web.UI.Page
Implements System.Web.SessionState.IRequiresSessionState
   
    ''' <summary>
    ''' Runs the search only on the first request, not on postbacks. Request("MobileNo") is looked
    ''' up across the query string, form, cookies and server variables. Any exception from the
    ''' search or the bindings is logged and the user is sent to the error page, so a partly filled
    ''' page is never shown.
    ''' </summary>
    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        If Not IsPostBack Then
            Dim GenFun As New GenFunction
            Try
                If Not IsNothing(Request("MobileNo")) Then
                   LoadPtDetails()
                End If
            Catch ex As Exception
                GenFun.AddToLogFile("LoadPatientDetails:" & ex.Message, "", "", Nothing)
                Response.Redirect("ErrorForm.aspx?Message=Failed to Load Patient Details.")
            Finally

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Rows in the multi-match list raise "SelectItem" with the patient number as CommandArgument.
    ''' That value drives a lookup by PtNo, which is exact, instead of the mobile-number search that
    ''' returned several rows.
    ''' </summary>
    Protected Sub grdPatients_RowCommand(ByVal sender As Object, ByVal e As System.Web.UI.WebControls.GridViewCommandEventArgs) Handles grdPatients.RowCommand
        If e.CommandName = "SelectItem" Then
            LoadDetails(e.CommandArgument)
        End If
    End Sub
    ''' <summary>
    ''' The list grid has no data source control, so a page change must set the new index and then
    ''' rebind. The rebind reruns the mobile search, which again reads MobileNo from the request.
    ''' </summary>
    Protected Sub grdPatients_PageIndexChanging(ByVal sender As Object, ByVal e As GridViewPageEventArgs) Handles grdPatients.PageIndexChanging
        grdPatients.PageIndex = e.NewPageIndex
        LoadPtDetails()
    End Sub
    ''' <summary>
    ''' Searches patients by the trimmed mobile number. One row fills the detail fields and both
    ''' grids, and hides the back button because there is no list to return to. More than one row
    ''' binds the list, swaps the detail panel for the list panel and shows the back button. Zero
    ''' rows change nothing on the page.
    ''' </summary>
    Private Sub LoadPtDetails()
        Dim tbl As DataTable
        Dim crit As Criteria
        tbl = New DataTable()
        crit = New Criteria()
        Dim objPpay As PatientBLL = New PatientBLL()
        ' Only the mobile number is used as a filter. Surrounding spaces from the request are
        ' removed before matching.
        crit.Add("PtMobile", "=", Request("MobileNo").Trim, "AND")
        tbl = objPpay.RetrieveAsDt(crit, "", "")
        If tbl.Rows.Count = 1 Then
            If Not IsDBNull(tbl.Rows(0).Item("PtNo")) Then
                txtptno.value = tbl.Rows(0).Item("PtNo").ToString
            Else
                txtptno.value = ""
            End If
            If Not IsDBNull(tbl.Rows(0).Item("Salutation")) Then
                ' Produces, for example, "Mr John Smith". If PtFullName is DBNull, ToString gives
                ' an empty string, leaving "Mr ".
                txtFirstName.value = tbl.Rows(0).Item("Salutation").ToString & " " & tbl.Rows(0).Item("PtFullName").ToString
            Else
                txtFirstName.value = tbl.Rows(0).Item("PtFullName").ToString
            End If
            If Not IsDBNull(tbl.Rows(0).Item("PtMobile")) Then
                txtMobile.value = tbl.Rows(0).Item("PtMobile").ToString
            Else
                txtMobile.value = ""
            End If
            If Not IsDBNull(tbl.Rows(0).Item("PtPhone")) Then
                txtresidentno.value = tbl.Rows(0).Item("PtPhone").ToString
            Else
                txtresidentno.value = ""
            End If
            If Not IsDBNull(tbl.Rows(0).Item("PtEmail")) Then
                txtEmail.value = tbl.Rows(0).Item("PtEmail").ToString
            Else
                txtEmail.value = ""
            End If
            ' Builds "age / gender". Age 34 and gender M gives "34 / M". Age 34 with no gender
            ' gives "34". No age with gender F gives "  / F", with two leading spaces. Neither
            ' gives an empty string.
            Dim AgeDay As String = ""
            If Not IsDBNull(tbl.Rows(0).Item("PtAge")) Then
                AgeDay = tbl.Rows(0).Item("PtAge").ToString
                If Not IsDBNull(tbl.Rows(0).Item("PtGender")) Then
                    AgeDay = AgeDay + " / " & tbl.Rows(0).Item("PtGender").ToString
                End If
            Else
                If Not IsDBNull(tbl.Rows(0).Item("PtGender")) Then
                    AgeDay = AgeDay + "  / " & tbl.Rows(0).Item("PtGender").ToString
                End If

            End If
            txtage.value = AgeDay

            If Not IsDBNull(tbl.Rows(0).Item("INC_DESC")) Then
                txtInsurance.value = tbl.Rows(0).Item("INC_DESC").ToString
            Else
                txtInsurance.value = ""
            End If
            If Not IsDBNull(tbl.Rows(0).Item("PtCivilCardNo")) Then
                txtEmirates.value = tbl.Rows(0).Item("PtCivilCardNo").ToString
            Else
                txtEmirates.value = ""
            End If

            If Not IsDBNull(tbl.Rows(0).Item("AddressAll")) Then
                txtAddress.value = tbl.Rows(0).Item("AddressAll").ToString
            Else
                txtAddress.value = ""

            End If
            If Not IsDBNull(tbl.Rows(0).Item("PtNo")) Then
                Dim apphistorytbl As System.Data.DataTable
                ' Visits and history need the patient number, so both grids are filled only when
                ' PtNo is present. Otherwise both are cleared further down.
                Dim VisitGridview As System.Data.DataTable = New AppointmentBLL().GetLastFourVisits(tbl.Rows(0).Item("PtNo").ToString, "")
                If VisitGridview.Rows.Count > 0 Then
                    Dim myBoundField1 As New BoundField
                    ' The new BoundField is thrown away. The variable now points at the grid's own
                    ' first column, so the format set next changes that column directly, and
                    ' column 0 must be a BoundField or the assignment fails. HtmlEncode is turned
                    ' off so the date format applies to the raw value.
                    myBoundField1 = grdvisit.Columns(0)
                    myBoundField1.DataFormatString = "{0:dd/MM/yyyy }"
                    myBoundField1.HtmlEncode = False
                    grdvisit.DataSource = VisitGridview
                    grdvisit.DataBind()
                Else
                    ' Binding to Nothing empties the grid, so visits from a previously shown
                    ' patient do not linger.
                    grdvisit.DataSource = Nothing
                    grdvisit.DataBind()
                End If
                ''''''history
                apphistorytbl = New AppointmentBLL().GetAppointmentHistory(tbl.Rows(0).Item("PtNo").ToString, Now, 500, True, "")

                If apphistorytbl.Rows.Count > 0 Then
                    Dim Hospitalset As HospitalSettingsDto
                    Dim myBoundField As New BoundField
                    myBoundField = AppHistoryGrid.Columns(0)
                    Dim Settings As New SettingsBLL()
                    ' Hospital settings are read only when there is history to format, and they
                    ' pick the display format for the history grid's first column.
                    Hospitalset = Settings.GetHospitalSettings()
                    ' Mode 0 shows the time as well as the date. TimeformatCAS "12" renders 14:05
                    ' as "02:05 PM", and any other value renders it as "14:05". Any nonzero mode
                    ' shows the date only.
                    If Hospitalset.AppointmentMode = 0 Then
                        If Hospitalset.TimeformatCAS = "12" Then
                            myBoundField.DataFormatString = "{0:dd/MM/yyyy hh:mm tt}"
                        Else
                            myBoundField.DataFormatString = "{0:dd/MM/yyyy HH:mm }"
                        End If

                        myBoundField.HtmlEncode = False
                    Else
                        myBoundField.DataFormatString = "{0:dd/MM/yyyy }"
                        myBoundField.HtmlEncode = False
                    End If

                    AppHistoryGrid.DataSource = apphistorytbl
                    AppHistoryGrid.DataBind()
                Else
                    AppHistoryGrid.DataSource = Nothing
                    AppHistoryGrid.DataBind()
                End If
            Else
                grdvisit.DataSource = Nothing
                grdvisit.DataBind()
                AppHistoryGrid.DataSource = Nothing
                AppHistoryGrid.DataBind()
            End If
            ' The back button only makes sense after a multi-match list has been shown, so a
            ' single direct match hides it.
            btnBack.Visible = False
        ElseIf tbl.Rows.Count > 1 Then
            grdPatients.DataSource = tbl
            grdPatients.DataBind()
            ' Both server visibility and the CSS display style are switched, here and in
            ' LoadDetails, so the two panels always swap together.
            AppContentDiv.Visible = False
            AppContentDiv.Style("Display") = "none"
            SearchListDiv.Visible = True
            SearchListDiv.Style("Display") = "block"
            btnBack.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Loads one patient by patient number after a list row is chosen, filling the same fields and
    ''' grids as the single-match path of the mobile search. Only an exact single row is used. Zero
    ''' or several rows leave the page as it was, with the list still shown.
    ''' </summary>
    Private Sub LoadDetails(ByVal ptno As String)
        Dim crit As Criteria
        crit = New Criteria()
        Dim Tbl As DataTable
        Dim objPpay As PatientBLL = New PatientBLL()
        ' Unlike the mobile search, the fourth argument here is an empty string.
        crit.Add("PtNo", "=", ptno, "")
        Tbl = objPpay.RetrieveAsDt(crit, "", "")
        If Tbl.Rows.Count = 1 Then
            If Not IsDBNull(Tbl.Rows(0).Item("PtNo")) Then
                txtptno.value = Tbl.Rows(0).Item("PtNo").ToString
            Else
                txtptno.value = ""
            End If
            If Not IsDBNull(Tbl.Rows(0).Item("Salutation")) Then
                txtFirstName.value = Tbl.Rows(0).Item("Salutation").ToString & " " & Tbl.Rows(0).Item("PtFullName").ToString
            Else
                txtFirstName.value = Tbl.Rows(0).Item("PtFullName").ToString
            End If

            If Not IsDBNull(Tbl.Rows(0).Item("PtMobile")) Then
                txtMobile.value = Tbl.Rows(0).Item("PtMobile").ToString
            Else
                txtMobile.value = ""
            End If
            If Not IsDBNull(Tbl.Rows(0).Item("PtPhone")) Then
                txtresidentno.value = Tbl.Rows(0).Item("PtPhone").ToString
            Else
                txtresidentno.value = ""
            End If
            If Not IsDBNull(Tbl.Rows(0).Item("PtEmail")) Then
                txtEmail.value = Tbl.Rows(0).Item("PtEmail").ToString
            Else
                txtEmail.value = ""
            End If

            ' Same age and gender rule as the mobile search. Only age gives "34", and only gender
            ' gives "  / F".
            Dim AgeDay As String = ""
            If Not IsDBNull(Tbl.Rows(0).Item("PtAge")) Then
                AgeDay = Tbl.Rows(0).Item("PtAge").ToString
                If Not IsDBNull(Tbl.Rows(0).Item("PtGender")) Then
                    AgeDay = AgeDay + " / " & Tbl.Rows(0).Item("PtGender").ToString
                End If
            Else
                If Not IsDBNull(Tbl.Rows(0).Item("PtGender")) Then
                    AgeDay = AgeDay + "  / " & Tbl.Rows(0).Item("PtGender").ToString
                End If
              
            End If
            txtage.value = AgeDay

            If Not IsDBNull(Tbl.Rows(0).Item("INC_DESC")) Then
                txtInsurance.value = Tbl.Rows(0).Item("INC_DESC").ToString
            Else
                txtInsurance.value = ""
            End If
            If Not IsDBNull(Tbl.Rows(0).Item("PtCivilCardNo")) Then
                txtEmirates.value = Tbl.Rows(0).Item("PtCivilCardNo").ToString
            Else
                txtEmirates.value = ""
            End If

            If Not IsDBNull(Tbl.Rows(0).Item("AddressAll")) Then
                txtAddress.value = Tbl.Rows(0).Item("AddressAll").ToString
            Else
                txtAddress.value = ""

            End If


            If Not IsDBNull(Tbl.Rows(0).Item("PtNo")) Then
                Dim apphistorytbl As System.Data.DataTable
                Dim VisitGridview As System.Data.DataTable = New AppointmentBLL().GetLastFourVisits(Tbl.Rows(0).Item("PtNo").ToString, "")

                If VisitGridview.Rows.Count > 0 Then
                    Dim myBoundField1 As New BoundField
                    ' Points at the visit grid's own first column so the date-only format applies
                    ' to it. That column must be a BoundField.
                    myBoundField1 = grdvisit.Columns(0)
                    myBoundField1.DataFormatString = "{0:dd/MM/yyyy }"
                    myBoundField1.HtmlEncode = False
                    grdvisit.DataSource = VisitGridview
                    grdvisit.DataBind()
                Else
                    grdvisit.DataSource = Nothing
                    grdvisit.DataBind()
                End If
                apphistorytbl = New AppointmentBLL().GetAppointmentHistory(Tbl.Rows(0).Item("PtNo").ToString, Now, 500, True, "")

                If apphistorytbl.Rows.Count > 0 Then
                    Dim Hospitalset As HospitalSettingsDto
                    Dim myBoundField As New BoundField
                    myBoundField = AppHistoryGrid.Columns(0)
                    Dim Settings As New SettingsBLL()
                    ' The history column format again depends on the hospital settings: date with
                    ' a 12- or 24-hour time in mode 0, date only otherwise.
                    Hospitalset = Settings.GetHospitalSettings()
                    If Hospitalset.AppointmentMode = 0 Then
                        If Hospitalset.TimeformatCAS = "12" Then
                            myBoundField.DataFormatString = "{0:dd/MM/yyyy hh:mm tt}"
                        Else
                            myBoundField.DataFormatString = "{0:dd/MM/yyyy HH:mm }"
                        End If

                        myBoundField.HtmlEncode = False
                    Else
                        myBoundField.DataFormatString = "{0:dd/MM/yyyy }"
                        myBoundField.HtmlEncode = False
                    End If
                    AppHistoryGrid.DataSource = apphistorytbl
                    AppHistoryGrid.DataBind()
                Else
                    AppHistoryGrid.DataSource = Nothing
                    AppHistoryGrid.DataBind()
                End If
            Else
                grdvisit.DataSource = Nothing
                grdvisit.DataBind()
                AppHistoryGrid.DataSource = Nothing
                AppHistoryGrid.DataBind()
            End If
            ' Switches from the list to the detail panel. btnBack is left as it is, so after a
            ' list selection it stays visible and can return to the list.
            AppContentDiv.Visible = True
            AppContentDiv.Style("Display") = "block"
            SearchListDiv.Visible = False
            SearchListDiv.Style("Display") = "none"
        End If
    End Sub

    ''' <summary>
    ''' Reruns the mobile search rather than keeping the earlier list. With several matches this
    ''' rebinds the list, hides the detail panel and shows the list panel again.
    ''' </summary>
    Protected Sub btnBack_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnBack.ServerClick
        LoadPtDetails()
    End Sub

   
End Class
