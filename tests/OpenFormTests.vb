Imports System.Net

''' <summary>Opening the form for a visit.</summary>
Public Class OpenFormTests

    ''' <summary>Stores a consultation of the patient (visit 1, doctor D01) and returns its key.</summary>
    Public Shared Function StoreConsultation(patient As String, visitDate As Date) As Integer
        ' The visit number '1' matches VisitNo=1 in Site.Address, so the page opens this
        ' consultation. RETURNING hands back the new key, which Sql returns as its scalar.
        Return CInt(Site.Sql("INSERT INTO op_consultation (visit_slno, pt_no, doctor_code, user_code, visit_date) VALUES ('1', $1, 'D01', 'TESTER', $2) RETURNING opn_key", patient, visitDate))
    End Function

    ''' <summary>Stores an obstetric record of the consultation: history, a ticked examination finding, blood group, dates.</summary>
    Public Shared Sub StoreRecord(opnKey As Integer, startKey As Integer, edd As Date)
        ' The LMP is stored 280 days before the due date, the same span the due-date page method
        ' adds. ENT is stored as 'N' but with a remark, so that StoredRecordFillsTheForm can show
        ' an unticked finding keeps its remark off the form.
        Site.Sql("INSERT INTO antenatal_notes (opn_key, ann_startopnkey, anc_obstetrics, anc_menstrualhist, pe_head, pe_head_rem, pe_ent, pe_ent_rem, bg_code, lmp, edd, dt_smoke, dt_smokerem, imb, gravida) " &
                 "VALUES ($1, $2, 'Y', 'Regular cycles', 'Y', 'Thyroid normal', 'N', 'stored but unticked', '3', $3, $4, 'Y', 'Advised to stop', 'Y', 'G2')", opnKey, startKey, edd.AddDays(-280), edd)
    End Sub

    <Fact>
    Public Sub StoredRecordFillsTheForm()
        Dim patient As String = Site.NewPatient()
        Dim key As Integer = StoreConsultation(patient, Date.Today)
        StoreRecord(key, key, Date.Today.AddDays(100))
        Site.Sql("INSERT INTO prev_pregnancy (pt_no, pp_slno, pp_year, pp_gender, opn_key) VALUES ($1, 1, '2019', 'F', $2)", patient, key)

        Dim form As Form = Site.SignedIn().Open(Site.Address(patient))

        Assert.Equal("Regular cycles", form.Value("txtMenstrualHistory"))
        Assert.Equal("G2", form.Value("txtGravida"))
        ' "on" is what Form gives a ticked box that has no value attribute.
        Assert.Equal("on", form.Value("chkHeadNeckthyroid"))
        Assert.Equal("Thyroid normal", form.Value("txtHeadNeck"))
        ' Null means the field would not be posted at all: the box is unticked, and the remark
        ' input is either absent or disabled.
        Assert.Null(form.Value("chkENT"))
        Assert.Null(form.Value("txtENT"))
        Assert.Equal("Advised to stop", form.Value("txtSmoking"))
        Assert.Equal("Y", form.Value("rbtnlMenstrualBleeding"))
        Assert.Equal("3", form.Value("cmb_bloodgroup"))
        Assert.Equal(Date.Today.AddDays(100).ToString("dd/MM/yyyy"), form.Value("txtEstimated"))
        ' "C" (continuing) and the start key both come from the stored record whose own start key
        ' is this consultation.
        Assert.Equal("C", form.Value("selCoursestatus"))
        Assert.Equal(key.ToString(), form.Value("hidOPNKey"))
        Assert.Equal(key.ToString(), form.Value("hidStartOpnKey"))
        Dim row = Assert.Single(form.Rows())
        Assert.Equal("2019", row("hidYear"))
        Assert.Equal("T", row("hidSaved"))
    End Sub

    <Fact>
    Public Sub PatientWithNothingStartsANewCourse()
        Dim form As Form = Site.SignedIn().Open(Site.Address(Site.NewPatient()))

        ' With no record, the page offers a new course and a start key of "0".
        Assert.Equal("N", form.Value("selCoursestatus"))
        Assert.Equal("0", form.Value("hidStartOpnKey"))
        Assert.Empty(form.Rows())
        ' The blood group list is filled even when nothing is stored; value 1 is shown as A+.
        Assert.Contains("<option value=""1"">A+</option>", form.Html)
    End Sub

    ''' <summary>A consultation with only an old record: history and course come from it, the examination does not.</summary>
    <Fact>
    Public Sub OldRecordGivesHistoryAndCourseOnly()
        Dim patient As String = Site.NewPatient()
        Dim oldKey As Integer = StoreConsultation(patient, Date.Today.AddDays(-400))
        ' The old record's due date passed 120 days ago, yet the course still opens as "C".
        StoreRecord(oldKey, oldKey, Date.Today.AddDays(-120))
        ' Today's consultation has no record of its own, so the examination ticks are not taken
        ' from the old one.
        StoreConsultation(patient, Date.Today)

        Dim form As Form = Site.SignedIn().Open(Site.Address(patient))

        Assert.Equal("Regular cycles", form.Value("txtMenstrualHistory"))
        Assert.Equal("C", form.Value("selCoursestatus"))
        Assert.Equal(oldKey.ToString(), form.Value("hidStartOpnKey"))
        Assert.Null(form.Value("chkHeadNeckthyroid"))
    End Sub

    ''' <summary>A record from another consultation and none for this visit yet: the form is filled and marked as carried over.</summary>
    <Fact>
    Public Sub RecordOfAnEarlierVisitIsCarriedOver()
        Dim patient As String = Site.NewPatient()
        ' Visit '0' is another consultation than VisitNo=1, so this visit has no record of its own
        ' and no user code.
        Dim key As Integer = CInt(Site.Sql("INSERT INTO op_consultation (visit_slno, pt_no, doctor_code, visit_date) VALUES ('0', $1, 'D01', $2) RETURNING opn_key", patient, Date.Today.AddDays(-30)))
        StoreRecord(key, key, Date.Today.AddDays(100))

        Dim form As Form = Site.SignedIn().Open(Site.Address(patient))

        ' hdnChanged "1" marks the form as filled from another consultation, and hidOPNKey stays
        ' empty because this visit has nothing stored.
        Assert.Equal("1", form.Value("hdnChanged"))
        Assert.Equal("Thyroid normal", form.Value("txtHeadNeck"))
        Assert.Equal("C", form.Value("selCoursestatus"))
        Assert.Equal("", form.Value("hidOPNKey"))
    End Sub

    <Fact>
    Public Sub HideColumnsLeavesTheSevenRowsOut()
        ' Both pages open in the same browser, so they share one signed-in session.
        Dim browser As Site = Site.SignedIn()
        Dim rows() As String = {"trMaturity", "trDoppler", "trEctopic", "trRatios", "trRiskIVD", "trCircumcision", "trOthers"}
        Dim patient As String = Site.NewPatient()

        Dim hidden As String = browser.Open(Site.Address(patient, extra:="&Type=HIDECOLUMNS")).Html
        Dim shown As String = browser.Open(Site.Address(patient)).Html

        For Each row As String In rows
            Assert.DoesNotContain("id=""" & row & """", hidden)
            Assert.Contains("id=""" & row & """", shown)
        Next
    End Sub

    <Fact>
    Public Sub VisitorWithoutSessionIsSentToSignIn()
        ' A new Site has no session cookie, and because redirects are not followed, the 302 itself
        ' is checked.
        Dim response = New Site().Client.GetAsync(Site.Address("P1")).Result

        Assert.Equal(HttpStatusCode.Found, response.StatusCode)
        ' The return address is URL-encoded with lower-case %2f; StartsWith allows for the query
        ' that follows it.
        Assert.StartsWith("/SignIn.ashx?ReturnUrl=%2fEMR%2fAntenatalNotes.aspx", response.Headers.Location.OriginalString)
    End Sub

End Class
