<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>What PatientDetls.aspx does, run through the started site, then the rules it rests on.</summary>
Public Class PatientDetlsTests

    ''' <summary>
    ''' Seeds the insurance company TINS, doctor TD1 and clinic TC1 once per test class, before any
    ''' test runs; AddPatient and AddAppointment refer to these codes.
    ''' </summary>
    Shared Sub New()
        Sql("INSERT INTO insurance_companies VALUES ('TINS', 'Test Insurance'); INSERT INTO doctors VALUES ('TD1', 'Dr. Test');" &
            " INSERT INTO clinics VALUES ('TC1', 'Test Clinic')")
    End Sub

    ''' <summary>
    ''' The birth date is 40 years and one day before today, so the page shows an age of 40 on any
    ''' run date; the full name is "Name " followed by the patient number.
    ''' </summary>
    Private Shared Sub AddPatient(ByVal PtNo As String, ByVal Mobile As String, Optional ByVal PtType As String = "GN")
        Sql("INSERT INTO patients (ptno, salutation, ptfullname, ptmobile, ptphone, ptemail, ptdob, ptgender, inc_code, ptcivilcardno," &
            " ptaddress1, ptcity, pttype) VALUES (@p0, 'Mr.', 'Name ' || @p0, @p1, '021234567', 'pt@example.com'," &
            " current_date - interval '40 years 1 day', 'Male', 'TINS', '784-1', 'Street 1', 'Abu Dhabi', @p2)", PtNo, Mobile, PtType)
    End Sub

    ''' <summary>
    ''' Every appointment is fixed at 2026-03-04 15:30 with serial 9, and the history assertions
    ''' check for exactly these values.
    ''' </summary>
    Private Shared Sub AddAppointment(ByVal PtNo As String)
        Sql("INSERT INTO appointments (ptno, ptd_datetime, serialno, doc_code, mhc_code, status, ptc_remarks)" &
            " VALUES (@p0, '2026-03-04 15:30', 9, 'TD1', 'TC1', 'Booked', 'Checkup')", PtNo)
    End Sub

    ''' <summary>
    ''' Takes the cell at Index from each row, keeping the row order.
    ''' </summary>
    Private Shared Function Column(ByVal Rows As List(Of String()), ByVal Index As Integer) As String()
        Return Rows.Select(Function(Row) Row(Index)).ToArray()
    End Function

    <Fact>
    Public Sub OnePatientsNumberShowsTheDetailsTheLastFourVisitsAndTheHistory()
        ' There are five visits, on 1 to 5 January, but only the four latest, from 5 down to 2
        ' January, should be listed.
        AddPatient("J1", "0500000001")
        For Day As Integer = 1 To 5
            Sql("INSERT INTO visits (ptno, vsd_date, doc_code, mhc_code, vsc_fees) VALUES ('J1', @p0, 'TD1', 'TC1', 'Y')", New DateTime(2026, 1, Day))
        Next
        AddAppointment("J1")
        ' the number with spaces around it, as a caller's screen may hand it on
        Dim Html As String = GetPage("?MobileNo=%200500000001%20")
        ' "40 / Male" is built from the birth date and the gender, and the address joins
        ' ptaddress1 and ptcity with ", ".
        Assert.Equal({"J1", "Mr. Name J1", "0500000001", "021234567", "pt@example.com", "40 / Male", "Test Insurance", "784-1", "Street 1, Abu Dhabi"},
            {"txtptno", "txtFirstName", "txtMobile", "txtresidentno", "txtEmail", "txtage", "txtInsurance", "txtEmirates", "txtAddress"}.Select(Function(Id) InputValue(Html, Id)))
        Assert.Equal({"05/01/2026 ", "04/01/2026 ", "03/01/2026 ", "02/01/2026 "}, Column(GridRows(Html, "grdvisit"), 0))
        ' Skip(1) drops the date cell, whose format depends on hospital_settings and is checked in
        ' HistoryDateIsShownAsTheHospitalSettingsSay.
        Assert.Equal({"9", "Test Clinic", "Dr. Test", "Booked", "Checkup"}, GridRows(Html, "AppHistoryGrid").Single().Skip(1))
        ' A number that matches a single patient shows no Back button.
        Assert.DoesNotContain("id=""btnBack""", Html)
    End Sub

    <Fact>
    Public Sub SharedNumberListsItsPatientsWithTheirIconsAndHidesTheDetails()
        ' Four patients share one number: a VI, a VV and two of the default type GN.
        AddPatient("J2A", "0500000002", "VI")
        AddPatient("J2B", "0500000002", "VV")
        AddPatient("J2C", "0500000002")
        AddPatient("J2D", "0500000002")
        ' a follow-up is due when the latest visit asks for one
        Sql("INSERT INTO visits (ptno, vsd_date, vsc_followup) VALUES ('J2C', '2026-01-01', 'N'), ('J2C', '2026-02-01', 'Y')," &
            " ('J2D', '2026-01-01', 'Y'), ('J2D', '2026-02-01', 'N')")
        Dim Html As String = GetPage("?MobileNo=0500000002")
        Dim Rows As List(Of String()) = GridRows(Html, "grdPatients")
        Assert.Equal({"J2A", "J2B", "J2C", "J2D"}, Column(Rows, 1))
        ' Cell 10 holds the icon: VI gives vip.png and VV gives vvip.png. J2C's latest visit is
        ' 'Y', so it gets followup.png. J2D gets none, even though its earlier visit was 'Y'.
        Assert.Equal({"vip.png", "vvip.png", "followup.png", ""}, Rows.Select(Function(Row) Regex.Match(Row(10), "\w+\.png").Value))
        ' Nothing means the details inputs are missing from the HTML, not just empty.
        Assert.Null(InputValue(Html, "txtptno"))
    End Sub

    <Fact>
    Public Sub SelectingAPatientOfTheListShowsTheirDetailsVisitsAndHistory()
        AddPatient("J3A", "0500000003")
        AddPatient("J3B", "0500000003")
        Sql("INSERT INTO visits (ptno, vsd_date, doc_code, mhc_code) VALUES ('J3B', '2026-02-01', 'TD1', 'TC1')")
        AddAppointment("J3B")
        Dim Html As String = SelectPatient(GetPage("?MobileNo=0500000003"), "J3B")
        Assert.Equal("J3B", InputValue(Html, "txtptno"))
        Assert.Equal({"01/02/2026 "}, Column(GridRows(Html, "grdvisit"), 0))
        Assert.Equal({"Booked"}, Column(GridRows(Html, "AppHistoryGrid"), 4))
        ' Once a patient is selected, the list is no longer rendered.
        Assert.Empty(GridRows(Html, "grdPatients"))
        ' the Back button stands in AppContentDiv within UpdatePanel1, as the .aspx nests them
        Dim BeforeBack As String = Html.Substring(Html.IndexOf("<div id=""UpdatePanel1"">")).Split({"id=""btnBack"""}, StringSplitOptions.None)(0)
        ' The slice starts at UpdatePanel1's own div, so two unclosed divs, UpdatePanel1 and
        ' AppContentDiv, mean the button sits directly inside both.
        Assert.Equal(2, Regex.Matches(BeforeBack, "<div").Count - Regex.Matches(BeforeBack, "</div>").Count)
    End Sub

    <Fact>
    Public Sub BackShowsTheListAgain()
        AddPatient("J4A", "0500000004")
        AddPatient("J4B", "0500000004")
        ' Back is posted as a plain __EVENTTARGET postback after a patient has been selected.
        Dim Html As String = PostBack(SelectPatient(GetPage("?MobileNo=0500000004"), "J4A"), "__EVENTTARGET", "btnBack")
        Assert.Equal({"J4A", "J4B"}, Column(GridRows(Html, "grdPatients"), 1))
        Assert.Null(InputValue(Html, "txtptno"))
    End Sub

    <Fact>
    Public Sub UnreachableDatabaseIsLoggedAndLandsOnTheErrorForm()
        ' LogPath starts with "~/": replacing "~" with Root gives the file on disk, and
        ' Substring(2) later gives the relative URL.
        Dim LogPath As String = Setting("key", "LogFile", "value")
        Dim LogFile As String = LogPath.Replace("~", Root)
        ' The earlier length is recorded so that the check below looks only at text this request
        ' appended.
        Dim LogLength As Integer = If(File.Exists(LogFile), File.ReadAllText(LogFile).Length, 0)
        ' Runs on the postgres database, since cas can no longer be joined; it blocks new
        ' connections and ends the open sessions, so the site's next query fails.
        SqlOn("postgres", "ALTER DATABASE cas ALLOW_CONNECTIONS false; SELECT pg_terminate_backend(pid) FROM pg_stat_activity WHERE datname = 'cas'")
        Try
            Dim Response As HttpResponseMessage = Client.GetAsync(Address("PatientDetls.aspx?MobileNo=0500000005")).Result
            ' HttpClient follows the redirect, so RequestUri is the final address.
            Assert.Equal("/ErrorForm.aspx", Response.RequestMessage.RequestUri.AbsolutePath)
            Assert.Contains(">Failed to Load Patient Details.</h1>", Response.Content.ReadAsStringAsync().Result)
            Assert.Contains("LoadPatientDetails:", File.ReadAllText(LogFile).Substring(LogLength))
            ' the log, like the rest of App_Data, is not served
            Assert.Equal(HttpStatusCode.NotFound, Client.GetAsync(Address(LogPath.Substring(2))).Result.StatusCode)
        Finally
            SqlOn("postgres", "ALTER DATABASE cas ALLOW_CONNECTIONS true")
            ' Clears only this test process's pools; the site's own pools are drained by the
            ' requests below.
            NpgsqlConnection.ClearAllPools()
            ' each of the site's pooled connections that the database closed fails once more
            For Attempt As Integer = 1 To 10
                ' At most ten requests are made; the loop asserts nothing and stops at the first
                ' page that is not the error form.
                If Not GetPage("?MobileNo=0500000005").Contains("ErrorForm") Then Exit For
            Next
        End Try
    End Sub

    <Theory>
    <InlineData("")>
    <InlineData("?MobileNo=0599999999")>
    Public Sub NoNumberOrAnUnknownOneShowsTheEmptyForm(ByVal Query As String)
        Dim Html As String = GetPage(Query)
        ' "" rather than Nothing: the details form is rendered, only empty.
        Assert.Equal("", InputValue(Html, "txtptno"))
        Assert.Empty(GridRows(Html, "grdPatients"))
        Assert.Empty(GridRows(Html, "AppHistoryGrid"))
    End Sub

    <Fact>
    Public Sub CriteriaJoinsConditionsByTheirConjunctionsWithValuesAsParameters()
        Dim Command As New NpgsqlCommand()
        Dim crit As New Criteria()
        crit.Add("PtMobile", "=", "050", "AND")
        ' A single condition writes no conjunction, so its "AND" is dropped.
        Assert.Equal("PtMobile = @crit0", crit.ToSql(Command))
        crit.Add("PtNo", "=", "P1", "")
        ' The second condition is joined by the first one's "AND"; its own empty conjunction is
        ' never written.
        Assert.Equal("PtMobile = @crit0 AND PtNo = @crit1", crit.ToSql(New NpgsqlCommand()))
        crit = New Criteria()
        crit.Add("PtNo", "=", "P1", "")
        Assert.Equal("PtNo = @crit0", crit.ToSql(Command))
        ' ToSql appends to the parameters it is given, so Command holds @crit0 from two calls:
        ' "050", then "P1".
        Assert.Equal({"050", "P1"}, Command.Parameters.Cast(Of NpgsqlParameter)().Select(Function(Parameter) Parameter.Value))
    End Sub

    <Theory>
    <InlineData(0, "12", "04/03/2026 03:30 PM")>
    <InlineData(0, "24", "04/03/2026 15:30 ")>
    <InlineData(1, "12", "04/03/2026 ")>
    Public Sub HistoryDateIsShownAsTheHospitalSettingsSay(ByVal AppointmentMode As Integer, ByVal TimeFormat As String, ByVal Shown As String)
        ' Each case gets its own patient and number; for example, mode 0 with "12" gives "R1-012"
        ' and "051012".
        Dim PtNo As String = "R1-" & AppointmentMode & TimeFormat
        AddPatient(PtNo, "051" & AppointmentMode & TimeFormat)
        AddAppointment(PtNo)
        ' The single settings row is changed for this case and restored to mode 0 with "12" in
        ' Finally, even when the assertion fails.
        Sql("UPDATE hospital_settings SET appointment_mode = @p0, timeformat_cas = @p1", AppointmentMode, TimeFormat)
        Try
            Assert.Equal(Shown, GridRows(GetPage("?MobileNo=051" & AppointmentMode & TimeFormat), "AppHistoryGrid").Single()(0))
        Finally
            Sql("UPDATE hospital_settings SET appointment_mode = 0, timeformat_cas = '12'")
        End Try
    End Sub

    <Fact>
    Public Sub EmptyFieldsAreShownEmpty()
        ' Only the name, mobile and gender are set, so the age, insurance, email and address have
        ' nothing to show.
        Sql("INSERT INTO patients (ptno, ptfullname, ptmobile, ptgender) VALUES ('R2', 'Plain Name', '0500000007', 'Female')")
        Dim Html As String = GetPage("?MobileNo=0500000007")
        Assert.Equal({"Plain Name", "  / Female", "", "", ""},
            {"txtFirstName", "txtage", "txtInsurance", "txtEmail", "txtAddress"}.Select(Function(Id) InputValue(Html, Id)))
    End Sub

    <Fact>
    Public Sub SecondPageOfTheListShowsTheRest()
        ' lpad makes the numbers R3-01 to R3-12, so sorting by ptno as text matches their numeric
        ' order.
        Sql("INSERT INTO patients (ptno, ptfullname, ptmobile) SELECT 'R3-' || lpad(n::text, 2, '0'), 'Pager', '0500000008' FROM generate_series(1, 12) n")
        Dim Html As String = GetPage("?MobileNo=0500000008")
        ' The list shows 10 rows per page, so 2 of the 12 are left for page 2.
        Assert.Equal(10, GridRows(Html, "grdPatients").Count)
        ' Paging is posted as the grid's own postback event with the argument Page$2.
        Html = PostBack(Html, "__EVENTTARGET", "grdPatients", "__EVENTARGUMENT", "Page$2")
        Assert.Equal({"R3-11", "R3-12"}, Column(GridRows(Html, "grdPatients"), 1))
    End Sub

End Class
