''' <summary>The previous pregnancies grid, through the repeater's own image buttons.</summary>
Public Class GridTests

    ''' <summary>Fills the footer and clicks its add button.</summary>
    Private Shared Function Add(form As Form, year As String, Optional gender As String = "F") As Form
        ' The footer row's prefix comes from the name of its only add button: on an empty grid
        ' that name is rptPregDetail$ctl01$imgAdd, which leaves rptPregDetail$ctl01$. Single fails
        ' the test if the page shows no add button, or more than one.
        Dim footer As String = form.Buttons("imgAdd").Single().Replace("imgAdd", "")
        ' Set changes this form in place and returns it, so the calls chain. The birthplace
        ' "Clinic <year>" lets a test find the row's cell. Post sends image coordinates as a click
        ' would, and it returns a new Form built from the answer, so callers must go on with the
        ' returned value.
        Return form.Set(footer & "txtfooteryear", year).Set(footer & "txtfootergender", gender).Set(footer & "txtfooterbirthplace", "Clinic " & year).Post(footer & "imgAdd", image:=True)
    End Function

    ''' <summary>
    ''' Joins each visible row's serial and year, e.g. "1:2015,2:2019", so a single comparison
    ''' checks the count, order and numbering of the rows.
    ''' </summary>
    Private Shared Function Years(form As Form) As String
        Return String.Join(",", form.Rows().Select(Function(r) r("hidItemSlno") & ":" & r("hidYear")))
    End Function

    <Fact>
    Public Sub AddedRowsTakeTheNextSerials()
        Dim form As Form = Site.SignedIn().Open(Site.Address(Site.NewPatient()))

        ' The inner call runs first, so 2019 is added to the page that came back after 2015 was
        ' added.
        form = Add(Add(form, "2015"), "2019", "M")

        Assert.Equal("1:2015,2:2019", Years(form))
        ' Rows added in the grid carry "F" until they are stored; rows read from the database
        ' carry "T".
        Assert.Equal("F", form.Rows()(0)("hidSaved"))
        Assert.Contains("<td>Clinic 2019</td>", form.Html)
    End Sub

    <Theory>
    <InlineData("", "F", "Year cannot be blank")>
    <InlineData("201", "F", "Enter A Valied Year")>
    <InlineData("2999", "F", "Year Must Be Less Than Current Year")>
    <InlineData("1800", "F", "Enter A Valied Year")>
    <InlineData("2015", "X", "Enter A Valied Gender")>
    Public Sub BadFooterIsRefusedAndTheGridStays(year As String, gender As String, warning As String)
        ' A 2010 row is added first so each case can show that the refused add leaves the grid
        ' unchanged.
        Dim form As Form = Add(Site.SignedIn().Open(Site.Address(Site.NewPatient())), "2010")

        Dim answer As Form = Add(form, year, gender)

        Assert.Contains("ShowError('Warning','" & warning & "');", answer.Html)
        Assert.Equal("1:2010", Years(answer))
    End Sub

    <Fact>
    Public Sub EditedRowChangesInPlace()
        Dim form As Form = Add(Add(Site.SignedIn().Open(Site.Address(Site.NewPatient())), "2012"), "2016")

        ' Clicking edit on the first row loads its values into the footer and sets hdnMode to "E",
        ' as the next asserts show.
        Dim editing As Form = form.Post(form.Buttons("imgEdit")(0), image:=True)
        Dim footer As String = editing.Buttons("imgAdd").Single().Replace("imgAdd", "")
        Assert.Equal("2012", editing.Value(footer & "txtfooteryear"))
        Assert.Equal("E", editing.Value("hdnMode"))
        ' Posting the footer in edit mode replaces row 1 and keeps serial 1, then clears hdnMode.
        Dim edited As Form = Add(editing, "2013")

        Assert.Equal("1:2013,2:2016", Years(edited))
        Assert.Equal("", edited.Value("hdnMode"))
    End Sub

    <Fact>
    Public Sub DeletedUnsavedRowIsDroppedAndSerialsRenumbered()
        Dim form As Form = Add(Add(Add(Site.SignedIn().Open(Site.Address(Site.NewPatient())), "2011"), "2014"), "2017")

        ' Deletes the middle unsaved row, 2014, and 2017 moves up from serial 3 to 2.
        Dim answer As Form = form.Post(form.Buttons("imgDelete")(1), image:=True)

        Assert.Equal("1:2011,2:2017", Years(answer))
    End Sub

    <Fact>
    Public Sub DeletedSavedRowIsHiddenUntilSave()
        Dim patient As String = Site.NewPatient()
        ' Both stored rows reuse the single parameter $1 for the patient.
        Site.Sql("INSERT INTO prev_pregnancy (pt_no, pp_slno, pp_year, opn_key) VALUES ($1, 1, '2015', 0), ($1, 2, '2018', 0)", patient)
        Dim form As Form = Site.SignedIn().Open(Site.Address(patient))

        Dim answer As Form = form.Post(form.Buttons("imgDelete")(1), image:=True)

        Assert.Equal("1:2015", Years(answer))
        Assert.Equal(2L, CLng(Site.Sql("SELECT count(*) FROM prev_pregnancy WHERE pt_no = $1", patient)))
        ' The new row gets serial 3, not 2, because the hidden saved row 2:2018 still holds its
        ' serial until the save.
        Assert.Equal("1:2015,3:2020", Years(Add(answer, "2020")))
    End Sub

End Class
