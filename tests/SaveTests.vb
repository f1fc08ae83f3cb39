''' <summary>Saving the form through its own postback of btSave.</summary>
Public Class SaveTests

    ''' <summary>
    ''' The invariant culture keeps the "/" literal, e.g. Day(-60) is the date 60 days ago as
    ''' dd/MM/yyyy.
    ''' </summary>
    Private Shared Function Day(offset As Integer) As String
        Return Date.Today.AddDays(offset).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>How many antenatal records the patient has.</summary>
    Private Shared Function Records(patient As String) As Long
        ' Counts records through the patient's consultations, since antenatal_notes is keyed by
        ' opn_key and not by patient.
        Return CLng(Site.Sql("SELECT count(*) FROM antenatal_notes WHERE opn_key IN (SELECT opn_key FROM op_consultation WHERE pt_no = $1)", patient))
    End Function

    <Fact>
    Public Sub SavedValuesComeBackOnReopening()
        Dim patient As String = Site.NewPatient()
        Dim browser As Site = Site.SignedIn()
        Dim form As Form = browser.Open(Site.Address(patient))
        ' On an empty grid the footer is ctl01, so its fields are named directly.
        form.Set("rptPregDetail$ctl01$txtfooteryear", "2020").Set("rptPregDetail$ctl01$txtfootergender", "M")
        form = form.Post(form.Buttons("imgAdd").Single(), image:=True)
        ' An LMP of Day(-60) plus 280 days gives Day(220), so the two dates agree.
        form.Set("txtLMP", Day(-60)).Set("txtEstimated", Day(220)).Set("txtMenstrualHistory", "Cycles of 28 days, mother's account").Set("txtGravida", "G1")
        form.Set("chkSmoking", "on").Set("txtSmoking", "Two a day").Set("rbtnlMenstrualBleeding", "Y").Set("cmb_bloodgroup", "3")
        form.Set("txtphyexmdate", Day(0)).Set("chkUS", "on").Set("txtUS", Day(218)).Set("txtlivebirth", "2")

        ' Posts with __EVENTTARGET set to btSave, as the page's own save postback does.
        Dim saved As Form = form.Post("btSave")

        Assert.Contains("ShowError('Info','Data Saved Successfully');", saved.Html)
        ' A fresh GET through the same session reads everything back from the database, not from
        ' the posted form.
        Dim reopened As Form = browser.Open(Site.Address(patient))
        Assert.Equal("Cycles of 28 days, mother's account", reopened.Value("txtMenstrualHistory"))
        Assert.Equal("G1", reopened.Value("txtGravida"))
        Assert.Equal("2", reopened.Value("txtlivebirth"))
        Assert.Equal("on", reopened.Value("chkSmoking"))
        Assert.Equal("Two a day", reopened.Value("txtSmoking"))
        Assert.Equal("Y", reopened.Value("rbtnlMenstrualBleeding"))
        Assert.Equal("3", reopened.Value("cmb_bloodgroup"))
        Assert.Equal(Day(-60), reopened.Value("txtLMP"))
        Assert.Equal(Day(220), reopened.Value("txtEstimated"))
        Assert.Equal(Day(218), reopened.Value("txtUS"))
        Assert.Equal(Day(0), reopened.Value("txtphyexmdate"))
        Assert.Null(reopened.Value("chkENT"))
        Assert.Equal("C", reopened.Value("selCoursestatus"))
        ' A patient's first record starts its own course, so the record key and the start key are
        ' equal.
        Assert.Equal(reopened.Value("hidOPNKey"), reopened.Value("hidStartOpnKey"))
        Dim row = Assert.Single(reopened.Rows())
        Assert.Equal("2020", row("hidYear"))
        ' The added row is stored and now reads back as saved ("T").
        Assert.Equal("T", row("hidSaved"))
    End Sub

    ''' <summary>
    ''' The cases are a blank LMP, an impossible date, a blank due date, and a due date in another
    ''' format.
    ''' </summary>
    <Theory>
    <InlineData("", "03/01/2027", "LMP cannot be blank.")>
    <InlineData("31/02/2026", "03/01/2027", "Select valid LMP")>
    <InlineData("01/03/2026", "", "Estimated due date cannot be blank.")>
    <InlineData("01/03/2026", "2027-01-03", "Select valid estimated due date")>
    Public Sub BadDatesAreRefusedAndNothingIsStored(lmp As String, edd As String, warning As String)
        Dim patient As String = Site.NewPatient()
        Dim form As Form = Site.SignedIn().Open(Site.Address(patient))

        Dim answer As Form = form.Set("txtLMP", lmp).Set("txtEstimated", edd).Post("btSave")

        Assert.Contains("ShowError('Warning','" & warning & "');", answer.Html)
        Assert.Equal(0, Records(patient))
    End Sub

    ''' <summary>A visit with no patient number cannot be stored: the page says so.</summary>
    <Fact>
    Public Sub FailedSaveIsReported()
        ' The address has no pt_no. Visit 77 is used by no other test, so the count below concerns
        ' only this save.
        Dim form As Form = Site.SignedIn().Open("/EMR/AntenatalNotes.aspx?VisitNo=77&DoCode=D01&VisitDate=" & Site.Today)

        Dim answer As Form = form.Set("txtLMP", Day(-20)).Set("txtEstimated", Day(260)).Post("btSave")

        Assert.Contains("ShowError('Error','Failed to save!.');", answer.Html)
        ' The failed save leaves no consultation behind for the visit.
        Assert.Equal(0L, CLng(Site.Sql("SELECT count(*) FROM op_consultation WHERE visit_slno = '77'")))
    End Sub

    ''' <summary>A grid row that cannot be stored (a birth weight of "3..5") is reported, not shown as saved.</summary>
    <Fact>
    Public Sub FailedGridRowSaveIsReported()
        Dim patient As String = Site.NewPatient()
        Dim form As Form = Site.SignedIn().Open(Site.Address(patient))
        ' The grid accepts a birth weight of "3..5" when the row is added; only the save fails on
        ' it.
        form.Set("rptPregDetail$ctl01$txtfooteryear", "2020").Set("rptPregDetail$ctl01$txtfooterbirthweight", "3..5")
        form = form.Post(form.Buttons("imgAdd").Single(), image:=True)

        Dim answer As Form = form.Set("txtLMP", Day(-20)).Set("txtEstimated", Day(260)).Post("btSave")

        Assert.Contains("ShowError('Error','Failed to save!.');", answer.Html)
        Assert.DoesNotContain("Data Saved Successfully", answer.Html)
        ' The row is still shown with its entered weight after the failure.
        Assert.Equal("3..5", Assert.Single(answer.Rows())("hidBirthWt"))
    End Sub

    ''' <summary>An earlier course whose due date is still ahead: a new course needs the confirmation, then starts at this consultation.</summary>
    <Fact>
    Public Sub NewCourseWaitsForTheConfirmation()
        Dim patient As String = Site.NewPatient()
        ' The earlier course's due date is 100 days ahead, so the page opens it as continuing,
        ' from that consultation.
        Dim earlier As Integer = CInt(Site.Sql("INSERT INTO op_consultation (visit_slno, pt_no, doctor_code, visit_date) VALUES ('0', $1, 'D01', $2) RETURNING opn_key", patient, Date.Today.AddDays(-30)))
        OpenFormTests.StoreRecord(earlier, earlier, Date.Today.AddDays(100))
        Dim form As Form = Site.SignedIn().Open(Site.Address(patient))
        Assert.Equal(earlier.ToString(), form.Value("hidStartOpnKey"))
        form.Set("selCoursestatus", "N").Set("txtLMP", Day(-20)).Set("txtEstimated", Day(260))

        Dim asked As Form = form.Post("btSave")

        ' Choosing a new course while one is still open makes the page ask first, and it stores
        ' nothing: the count stays at the one earlier record.
        Assert.Contains("ShowDialog('NEW');", asked.Html)
        Assert.Equal(1, Records(patient))
        ' The answer page carries the posted fields back, so only the confirmation flag needs
        ' setting before the repeat save.
        Dim saved As Form = asked.Set("hidSaveflag", "T").Post("btSave")
        Assert.Contains("Data Saved Successfully", saved.Html)
        ' The test stored only visit '0', so the visit '1' consultation is the one this save
        ' created. Its record must start a course of its own.
        Dim own As Object = Site.Sql("SELECT a.ann_startopnkey = a.opn_key FROM antenatal_notes a JOIN op_consultation c USING (opn_key) WHERE c.pt_no = $1 AND c.visit_slno = '1'", patient)
        Assert.True(CBool(own))
    End Sub

    ''' <summary>A continuing course past its due date needs the continue confirmation; it then keeps the course's start.</summary>
    <Fact>
    Public Sub ContinuingPastTheDueDateWaitsForTheConfirmation()
        Dim patient As String = Site.NewPatient()
        Dim earlier As Integer = CInt(Site.Sql("INSERT INTO op_consultation (visit_slno, pt_no, doctor_code, visit_date) VALUES ('0', $1, 'D01', $2) RETURNING opn_key", patient, Date.Today.AddDays(-300)))
        ' The due date passed 10 days ago, while the course is still open as continuing.
        OpenFormTests.StoreRecord(earlier, earlier, Date.Today.AddDays(-10))
        Dim form As Form = Site.SignedIn().Open(Site.Address(patient))

        ' The form is posted unchanged; its dates come from the carried-over record, so the date
        ' checks pass.
        Dim asked As Form = form.Post("btSave")

        Assert.Contains("ShowDialog('CONTINUE');", asked.Html)
        Assert.Contains("Data Saved Successfully", asked.Set("hidSaveflag", "T").Post("btSave").Html)
        ' After the confirmation, the new record keeps the earlier consultation as its course
        ' start.
        Assert.Equal(CLng(earlier), CLng(Site.Sql("SELECT a.ann_startopnkey FROM antenatal_notes a JOIN op_consultation c USING (opn_key) WHERE c.pt_no = $1 AND c.visit_slno = '1'", patient)))
    End Sub

    <Fact>
    Public Sub RemovedSavedRowIsDeletedOnSave()
        Dim patient As String = Site.NewPatient()
        Dim key As Integer = OpenFormTests.StoreConsultation(patient, Date.Today)
        OpenFormTests.StoreRecord(key, key, Date.Today.AddDays(100))
        Site.Sql("INSERT INTO prev_pregnancy (pt_no, pp_slno, pp_year, opn_key) VALUES ($1, 1, '2015', $2), ($1, 2, '2018', $2)", patient, key)
        Dim form As Form = Site.SignedIn().Open(Site.Address(patient))
        ' Deletes the first saved row, 2015; until the save it is only hidden.
        form = form.Post(form.Buttons("imgDelete")(0), image:=True)

        Dim saved As Form = form.Post("btSave")

        Assert.Contains("Data Saved Successfully", saved.Html)
        Assert.Equal("2018", Assert.Single(saved.Rows())("hidYear"))
        ' The save removes the hidden row from the database and keeps 2018.
        Assert.Equal("2018", CStr(Site.Sql("SELECT string_agg(pp_year, ',') FROM prev_pregnancy WHERE pt_no = $1", patient)))
    End Sub

    ''' <summary>Saved rows keep their serials when another row is deleted, so the save removes and keeps the right rows.</summary>
    <Fact>
    Public Sub SavedRowsKeepTheirSerialsWhenARowIsDeleted()
        Dim patient As String = Site.NewPatient()
        ' The stored serials start at 2. Deleting 2015 must remove serial 2 and keep serial 3. If
        ' the grid renumbered its rows, 2018 would become serial 2 and the wrong row would be
        ' matched.
        Site.Sql("INSERT INTO prev_pregnancy (pt_no, pp_slno, pp_year, opn_key) VALUES ($1, 2, '2015', 0), ($1, 3, '2018', 0)", patient)
        Dim form As Form = Site.SignedIn().Open(Site.Address(patient))
        form = form.Post(form.Buttons("imgDelete")(0), image:=True)

        ' The answer page is not needed; only the stored rows are checked.
        form.Set("txtLMP", Day(-20)).Set("txtEstimated", Day(260)).Post("btSave")

        Assert.Equal("3:2018", CStr(Site.Sql("SELECT string_agg(pp_slno || ':' || pp_year, ',') FROM prev_pregnancy WHERE pt_no = $1", patient)))
    End Sub

End Class
