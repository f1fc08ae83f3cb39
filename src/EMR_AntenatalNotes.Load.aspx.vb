#Region " Imports "

Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls

#End Region

#Region " EMR_AntenatalNotes Page Class Declaration "

Partial Class EMR_AntenatalNotes
    Inherits System.Web.UI.Page
#Region " Methods "
    ''' <summary>
    ''' Fills the antenatal form for the visit named by the VisitNo, pt_no and DoCode request
    ''' values. Request lookups ignore key case, so the "pt_no" and "PT_NO" reads below return the
    ''' same value.
    ''' </summary>
    Public Sub LoadAntenatalNotes()
        ' The same instance runs the antenatal notes query, the wider fallback query and the
        ' previous-pregnancy query, so all the data for the page comes through this one object.
        Dim AntenatalBLL As New Cylaza.Mediware.CAS.Domain.AntenatalBLL
        ' This empty object is replaced by whatever GetOpConsultation returns. After that, only
        ' its OpnKey is read, both to choose the branch and to fill hidOPNKey.
        Dim OpConsultDto As New Cylaza.Mediware.CAS.Core.OpConsultDto
        ' Used once, for the consultation lookup that decides which of the two branches runs.
        Dim OpConsultBLL As New Cylaza.Mediware.CAS.Domain.OpConsultBLL
        ' Used only inside the Catch block, to write a failure to the log file.
        Dim GenFunction As GenFunction = New GenFunction
        ' Both branches fill this table from the 365-day OBSTETRICS query. Its row 0 is the only
        ' source of the examination and ultrasound fields.
        Dim dtAntenatalNotes As New DataTable
        ' Receives the previous-pregnancy rows that are bound to rptPregDetail at the end of
        ' either branch.
        Dim dtPrevPregnancy As New DataTable
        ' Used only when a consultation exists and the 365-day query found nothing. It holds the
        ' unfiltered search used for history, start key and course status.
        Dim AntenatalDetails As New DataTable
        ' Every step from the consultation lookup to the date-picker scripts sits in this one Try.
        ' An exception at any step stops all later steps, and controls filled before it keep their
        ' new values.
        Try
            ' Request(key) searches the query string, form fields, cookies and server variables in
            ' that order, so these three keys may come from any of them. The fourth argument is
            ' the fixed text "N".
            OpConsultDto = OpConsultBLL.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
            ' A positive OpnKey means a consultation exists for this visit. Otherwise the Else
            ' branch loads the same data without one, and hidOPNKey is never set.
            If OpConsultDto.OpnKey > 0 Then
                ' The window is 365 days back from today. Across a 29 February, it starts one day
                ' after the same calendar date a year before. Only row 0 is copied into the form
                ' fields.
                dtAntenatalNotes = AntenatalBLL.LoadAntenatalNotes(0, Request("pt_no"), "", Date.Today.AddDays(-365), Date.Today, "OBSTETRICS")
                ' This is written before the record check, so the hidden field holds the
                ' consultation key even when no antenatal record turns up. The number is stored as
                ' text: a key of 500 becomes "500".
                hidOPNKey.Value = OpConsultDto.OpnKey
                ' AndAlso stops before Rows is read when the call returned Nothing. A null table
                ' and an empty table therefore both go to the wider search in the Else.
                If (dtAntenatalNotes IsNot Nothing) AndAlso dtAntenatalNotes.Rows.Count > 0 Then
                    ' History and discussion are built from the whole table before row 0 is read
                    ' for the form.
                    LoadHistoryAndDiscussionDetails(dtAntenatalNotes)
                    ' Which row is first depends on the order the query returns; this method does
                    ' not sort. Example: a current key of 500 and a row whose OPN_KEY is 480 raise
                    ' hdnChanged below, while 500 against 500 leaves it alone.
                    Dim dr As DataRow = dtAntenatalNotes.Rows(0)
                    ' hdnChanged is raised when the loaded record belongs to a different
                    ' consultation than the current one. The form then shows data carried over
                    ' from an earlier visit.
                    If OpConsultDto.OpnKey <> dr("OPN_KEY") Then
                        ' Nothing here sets the flag back to "0", so any value it already holds
                        ' stays.
                        hdnChanged.Value = "1"
                    End If
                    ' "C" is set whenever any antenatal record was found and "N" only when none
                    ' was. Every branch repeats this rule.
                    selCoursestatus.Value = "C"
                    ' A null start key is stored as 0. The hidden field keeps it as text, so it
                    ' reads "0".
                    hidStartOpnKey.Value = IIf(IsDBNull(dr("ANN_STARTOPNKEY")), 0, dr("ANN_STARTOPNKEY"))
                    ' The cell is turned into text by an implicit conversion. If it holds a date,
                    ' the text follows the server's current culture format.
                    If Not IsDBNull(dr("AND_PHYEXAMDATE")) Then
                        txtphyexmdate.Value = dr("AND_PHYEXAMDATE")
                    End If
                    ' Each examination item is ticked only when its flag is exactly "Y". A null or
                    ' any other value unticks it and disables its remark box. By the HTML rules, a
                    ' disabled input is not posted back with the form.
                    If Not IsDBNull(dr("PE_HEAD")) AndAlso dr("PE_HEAD") = "Y" Then
                        ' The checkbox and its remark box are always set as a pair. After this
                        ' load, a ticked item never has a disabled remark box, and an unticked one
                        ' never has an enabled one.
                        chkHeadNeckthyroid.Checked = True
                        txtHeadNeck.Disabled = False
                        ' The remark is copied only for a ticked item, so remark text stored
                        ' against an unticked item is not shown.
                        If Not IsDBNull(dr("PE_HEAD_REM")) Then
                            txtHeadNeck.Value = dr("PE_HEAD_REM")
                        End If
                    Else
                        ' Both properties are written on this path too, so a null flag gives a
                        ' definite unticked, disabled state instead of whatever the markup started
                        ' with.
                        chkHeadNeckthyroid.Checked = False
                        txtHeadNeck.Disabled = True
                    End If

                    ' Each item below repeats the pattern with its own flag column, its _REM
                    ' remark column and its checkbox and textbox pair. Adding an item means adding
                    ' a block here and another in the second mapping further down.
                    If Not IsDBNull(dr("PE_ENT")) AndAlso dr("PE_ENT") = "Y" Then
                        chkENT.Checked = True
                        txtENT.Disabled = False
                        If Not IsDBNull(dr("PE_ENT_REM")) Then
                            txtENT.Value = dr("PE_ENT_REM")
                        End If
                    Else
                        chkENT.Checked = False
                        txtENT.Disabled = True
                    End If

                    ' Example: PE_TEETH "Y" with PE_TEETH_REM null ticks chkTeeth and enables
                    ' txtTeeth, but leaves its text as rendered.
                    If Not IsDBNull(dr("PE_TEETH")) AndAlso dr("PE_TEETH") = "Y" Then
                        chkTeeth.Checked = True
                        txtTeeth.Disabled = False
                        If Not IsDBNull(dr("PE_TEETH_REM")) Then
                            txtTeeth.Value = dr("PE_TEETH_REM")
                        End If
                    Else
                        chkTeeth.Checked = False
                        txtTeeth.Disabled = True
                    End If

                    ' PE_BREAST and PE_BREAST_REM feed the chkBreastNipple and txtBreastNipple
                    ' pair.
                    If Not IsDBNull(dr("PE_BREAST")) AndAlso dr("PE_BREAST") = "Y" Then
                        chkBreastNipple.Checked = True
                        txtBreastNipple.Disabled = False
                        If Not IsDBNull(dr("PE_BREAST_REM")) Then
                            txtBreastNipple.Value = dr("PE_BREAST_REM")
                        End If
                    Else
                        chkBreastNipple.Checked = False
                        txtBreastNipple.Disabled = True
                    End If

                    ' PE_RESP and PE_RESP_REM feed the chkRespiratorySystem and txtRespiratory
                    ' pair.
                    If Not IsDBNull(dr("PE_RESP")) AndAlso dr("PE_RESP") = "Y" Then
                        chkRespiratorySystem.Checked = True
                        txtRespiratory.Disabled = False
                        If Not IsDBNull(dr("PE_RESP_REM")) Then
                            txtRespiratory.Value = dr("PE_RESP_REM")
                        End If
                    Else
                        chkRespiratorySystem.Checked = False
                        txtRespiratory.Disabled = True
                    End If

                    If Not IsDBNull(dr("PE_ABDOMEN")) AndAlso dr("PE_ABDOMEN") = "Y" Then
                        chkAbdomen.Checked = True
                        txtAbdomen.Disabled = False
                        If Not IsDBNull(dr("PE_ABDOMEN_REM")) Then
                            txtAbdomen.Value = dr("PE_ABDOMEN_REM")
                        End If
                    Else
                        chkAbdomen.Checked = False
                        txtAbdomen.Disabled = True
                    End If

                    If Not IsDBNull(dr("PE_CYTOLOGY")) AndAlso dr("PE_CYTOLOGY") = "Y" Then
                        chkCytology.Checked = True
                        txtCytology.Disabled = False
                        If Not IsDBNull(dr("PE_CYTOLOGY_REM")) Then
                            txtCytology.Value = dr("PE_CYTOLOGY_REM")
                        End If
                    Else
                        chkCytology.Checked = False
                        txtCytology.Disabled = True
                    End If

                    ' The remark box for this item is named txtNeuorological. It pairs with
                    ' chkNeurological, and both mappings use that spelling.
                    If Not IsDBNull(dr("PE_NEURO")) AndAlso dr("PE_NEURO") = "Y" Then
                        chkNeurological.Checked = True
                        txtNeuorological.Disabled = False
                        If Not IsDBNull(dr("PE_NEURO_REM")) Then
                            txtNeuorological.Value = dr("PE_NEURO_REM")
                        End If
                    Else
                        chkNeurological.Checked = False
                        txtNeuorological.Disabled = True
                    End If

                    ' PE_HEART pairs with chkHeart and a remark box named txtheartVascular.
                    If Not IsDBNull(dr("PE_HEART")) AndAlso dr("PE_HEART") = "Y" Then
                        chkHeart.Checked = True
                        txtheartVascular.Disabled = False
                        If Not IsDBNull(dr("PE_HEART_REM")) Then
                            txtheartVascular.Value = dr("PE_HEART_REM")
                        End If
                    Else
                        chkHeart.Checked = False
                        txtheartVascular.Disabled = True
                    End If

                    ' PE_PELVIS and PE_PELVIS_REM feed the vulva controls.
                    If Not IsDBNull(dr("PE_PELVIS")) AndAlso dr("PE_PELVIS") = "Y" Then
                        chkVulva.Checked = True
                        txtVulva.Disabled = False
                        If Not IsDBNull(dr("PE_PELVIS_REM")) Then
                            txtVulva.Value = dr("PE_PELVIS_REM")
                        End If
                    Else
                        chkVulva.Checked = False
                        txtVulva.Disabled = True
                    End If

                    If Not IsDBNull(dr("PE_VAGINA")) AndAlso dr("PE_VAGINA") = "Y" Then
                        chkVagina.Checked = True
                        txtVagina.Disabled = False
                        If Not IsDBNull(dr("PE_VAGINA_REM")) Then
                            txtVagina.Value = dr("PE_VAGINA_REM")
                        End If
                    Else
                        chkVagina.Checked = False
                        txtVagina.Disabled = True
                    End If

                    If Not IsDBNull(dr("PE_FORNICES")) AndAlso dr("PE_FORNICES") = "Y" Then
                        chkFornices.Checked = True
                        txtFornices.Disabled = False
                        If Not IsDBNull(dr("PE_FORNICES_REM")) Then
                            txtFornices.Value = dr("PE_FORNICES_REM")
                        End If
                    Else
                        chkFornices.Checked = False
                        txtFornices.Disabled = True
                    End If

                    ' The remark box here is txtuterus, in lower case, pairing with chkUterus.
                    If Not IsDBNull(dr("PE_UTERUS")) AndAlso dr("PE_UTERUS") = "Y" Then
                        chkUterus.Checked = True
                        txtuterus.Disabled = False
                        If Not IsDBNull(dr("PE_UTERUS_REM")) Then
                            txtuterus.Value = dr("PE_UTERUS_REM")
                        End If
                    Else
                        chkUterus.Checked = False
                        txtuterus.Disabled = True
                    End If

                    If Not IsDBNull(dr("PE_CERVIX")) AndAlso dr("PE_CERVIX") = "Y" Then
                        chkCervix.Checked = True
                        txtCervix.Disabled = False
                        If Not IsDBNull(dr("PE_CERVIX_REM")) Then
                            txtCervix.Value = dr("PE_CERVIX_REM")
                        End If
                    Else
                        chkCervix.Checked = False
                        txtCervix.Disabled = True
                    End If

                    ' This is the last examination item. The ultrasound and assessment fields
                    ' follow under a different rule, with no checkbox and no disabling.
                    If Not IsDBNull(dr("PE_ADNEXA")) AndAlso dr("PE_ADNEXA") = "Y" Then
                        chkAdnexa.Checked = True
                        txtAdnexa.Disabled = False
                        If Not IsDBNull(dr("PE_ADNEXA_REM")) Then
                            txtAdnexa.Value = dr("PE_ADNEXA_REM")
                        End If
                    Else
                        chkAdnexa.Checked = False
                        txtAdnexa.Disabled = True
                    End If

                    ' From here on, each column is copied only when it is not null. A null leaves
                    ' the control as it was; it is not cleared.
                    If Not IsDBNull(dr("US_DATE")) Then
                        ' Example: US_DATE null and US_GESTAGE 12 leave txtDate as it was rendered
                        ' and put "12" in txtWeeks. Each column is handled on its own.
                        txtDate.Value = dr("US_DATE")
                    End If
                    If Not IsDBNull(dr("US_GESTAGE")) Then
                        txtWeeks.Value = dr("US_GESTAGE")
                    End If
                    If Not IsDBNull(dr("US_AGEDURATION")) Then
                        ' Setting a value that the DropDownList does not list raises
                        ' ArgumentOutOfRangeException. That lands in the Catch and skips every
                        ' later field.
                        ddlweeks.SelectedValue = dr("US_AGEDURATION")
                    End If
                    ' txtWeeks, ddlweeks and txtDays are filled from three separate columns. A
                    ' null in one leaves only that control unchanged.
                    If Not IsDBNull(dr("US_GESTAGEDAYS")) Then
                        txtDays.Value = dr("US_GESTAGEDAYS")
                    End If
                    If Not IsDBNull(dr("US_AMNOFLUID")) Then
                        txtAmnoticFluid.Value = dr("US_AMNOFLUID")
                    End If
                    If Not IsDBNull(dr("US_PRESENTATION")) Then
                        txtPresentations.Value = dr("US_PRESENTATION")
                    End If
                    If Not IsDBNull(dr("ANC_MATURITY")) Then
                        txtMaturity.Value = dr("ANC_MATURITY")
                    End If
                    ' The column name US_PLASANTA feeds txtPlacenta.
                    If Not IsDBNull(dr("US_PLASANTA")) Then
                        txtPlacenta.Value = dr("US_PLASANTA")
                    End If
                    If Not IsDBNull(dr("US_BPD")) Then
                        txtBPD.Value = dr("US_BPD")
                    End If
                    If Not IsDBNull(dr("US_FL")) Then
                        txtFL.Value = dr("US_FL")
                    End If
                    If Not IsDBNull(dr("US_AC")) Then
                        txtAC.Value = dr("US_AC")
                    End If
                    ' Numeric cells are written as their default text. A stored 3200 appears as
                    ' "3200", with no unit added.
                    If Not IsDBNull(dr("US_EFW")) Then
                        txtEFW.Value = dr("US_EFW")
                    End If
                    If Not IsDBNull(dr("US_CRL")) Then
                        txtCRL.Value = dr("US_CRL")
                    End If
                    If Not IsDBNull(dr("US_PL")) Then
                        txtPL.Value = dr("US_PL")
                    End If
                    If Not IsDBNull(dr("US_GS")) Then
                        txtGS.Value = dr("US_GS")
                    End If
                    If Not IsDBNull(dr("US_YS")) Then
                        txtYS.Value = dr("US_YS")
                    End If
                    If Not IsDBNull(dr("US_NT")) Then
                        txtNT.Value = dr("US_NT")
                    End If
                    If Not IsDBNull(dr("US_HC")) Then
                        txtHC.Value = dr("US_HC")
                    End If
                    If Not IsDBNull(dr("US_AFI")) Then
                        txtAFI.Value = dr("US_AFI")
                    End If
                    If Not IsDBNull(dr("US_FH")) Then
                        txtFH.Value = dr("US_FH")
                    End If
                    If Not IsDBNull(dr("ANC_DOPPLER")) Then
                        txtDoppler.Value = dr("ANC_DOPPLER")
                    End If
                    ' If this column is numeric, a fractional value shows with the server
                    ' culture's decimal separator, so 0.75 can appear as "0.75" or "0,75".
                    If Not IsDBNull(dr("ANC_RATIO")) Then
                        txtRatio.Value = dr("ANC_RATIO")
                    End If
                    If Not IsDBNull(dr("ANC_ECTOPIC")) Then
                        txtEctopicUS.Value = dr("ANC_ECTOPIC")
                    End If
                    If Not IsDBNull(dr("US_COMMENTS")) Then
                        txtUSComments.Value = dr("US_COMMENTS")
                    End If
                    If Not IsDBNull(dr("US_GENDER")) Then
                        txtGenderDescs.Value = dr("US_GENDER")
                    End If
                    If Not IsDBNull(dr("DA_ASSESS")) Then
                        ' Same rule as ddlweeks: a stored value that is missing from the list
                        ' items throws and ends the load.
                        rbtnlassessment.SelectedValue = dr("DA_ASSESS")
                    End If
                    ' If this cell holds a date, the same culture-based formatting applies as for
                    ' the examination date above.
                    If Not IsDBNull(dr("AND_PELVICASESDATE")) Then
                        txtpelvic.Value = dr("AND_PELVICASESDATE")
                    End If
                    If Not IsDBNull(dr("DA_ANTENOTES")) Then
                        txtAntenatalNotes.Value = dr("DA_ANTENOTES")
                    End If
                    ' This is the last field of the first mapping. Reaching it without an
                    ' exception lets the flow go on to the previous-pregnancy step.
                    If Not IsDBNull(dr("DA_GENETIC")) Then
                        txtGenCounselling.Value = dr("DA_GENETIC")
                    End If
                Else
                    ' Fallback when nothing matched the 365-day OBSTETRICS query: the search runs
                    ' with no date range and no category. From this row only the history,
                    ' discussion, start key and course status are taken. The examination and
                    ' ultrasound fields stay unfilled.
                    AntenatalDetails = AntenatalBLL.LoadAntenatalNotes(0, Request("PT_NO").ToString, "", Nothing, Nothing, "")
                    ' Both PT_NO reads in this branch call ToString, so an absent patient number
                    ' throws NullReferenceException and goes to the Catch. The 365-day query above
                    ' passes the raw value, which can be Nothing.
                    If (AntenatalDetails IsNot Nothing) AndAlso AntenatalDetails.Rows.Count > 0 Then
                        ' History and discussion come from this wider result, so they can include
                        ' records older than 365 days.
                        LoadHistoryAndDiscussionDetails(AntenatalDetails)
                        ' Row 0 of the unfiltered search. Its position depends on the query's
                        ' ordering, just as in the main path.
                        Dim dr As DataRow = AntenatalDetails.Rows(0)

                        ' Same null-to-0 rule as the main path. A stored start key of 1520 becomes
                        ' "1520".
                        hidStartOpnKey.Value = IIf(IsDBNull(dr("ANN_STARTOPNKEY")), 0, dr("ANN_STARTOPNKEY"))
                        selCoursestatus.Value = "C"
                    Else
                        ' Neither query found a record, so this is a new course with start key 0.
                        hidStartOpnKey.Value = 0
                        ' Within the consultation branch, this is the only outcome where neither
                        ' search found any record for the patient.
                        selCoursestatus.Value = "N"
                    End If
                End If

                ' The current consultation key is passed here. The no-consultation branch passes 0
                ' instead.
                dtPrevPregnancy = AntenatalBLL.LoadPrevPregnancyDetails(OpConsultDto.OpnKey, Request("PT_NO").ToString, "", Nothing, Nothing)
                ' Same guard shape as the notes query: Nothing and zero rows both take the
                ' InitialiseRepeater path.
                If (dtPrevPregnancy IsNot Nothing) AndAlso dtPrevPregnancy.Rows.Count > 0 Then
                    ' Binding runs only after the form fields are filled. A failure earlier in the
                    ' branch therefore leaves the repeater unbound.
                    rptPregDetail.DataSource = dtPrevPregnancy
                    ' Setting DataSource alone renders nothing. DataBind creates one repeater item
                    ' per table row, so three prior pregnancies give three items.
                    rptPregDetail.DataBind()
                Else
                    ' A null or empty result goes to InitialiseRepeater instead of binding an
                    ' empty table.
                    InitialiseRepeater()
                End If

            Else
                ' Same 365-day OBSTETRICS query as the consultation branch, but with no wider
                ' fallback. A record older than that leaves the course status at "N" and the start
                ' key at 0.
                dtAntenatalNotes = AntenatalBLL.LoadAntenatalNotes(0, Request("pt_no"), "", Date.Today.AddDays(-365), Date.Today, "OBSTETRICS")
                ' Unlike the consultation branch, this block never touches hdnChanged. The next
                ' block sets it, under the same row test.
                If (dtAntenatalNotes IsNot Nothing) AndAlso dtAntenatalNotes.Rows.Count > 0 Then
                    LoadHistoryAndDiscussionDetails(dtAntenatalNotes)
                    ' Only the start key is read from row 0 here. The full mapping below reads the
                    ' same row again.
                    Dim drStartOpn As DataRow = dtAntenatalNotes.Rows(0)
                    hidStartOpnKey.Value = IIf(IsDBNull(drStartOpn("ANN_STARTOPNKEY")), 0, drStartOpn("ANN_STARTOPNKEY"))
                    selCoursestatus.Value = "C"
                Else
                    ' hidOPNKey is never written anywhere in this branch, so it keeps its rendered
                    ' value.
                    hidStartOpnKey.Value = 0
                    selCoursestatus.Value = "N"
                End If

                ' This repeats the test of the block above on the same table, so both blocks run
                ' together: either both read from row 0 or neither does.
                If (dtAntenatalNotes IsNot Nothing) AndAlso dtAntenatalNotes.Rows.Count > 0 Then
                    ' With no current consultation, any loaded record comes from another one, so
                    ' hdnChanged is always raised here.
                    hdnChanged.Value = "1"
                    LoadHistoryAndDiscussionDetails(dtAntenatalNotes)
                    ' Same column-to-control mapping as in the consultation branch above. A change
                    ' to either list has to be made in both.
                    Dim dr As DataRow = dtAntenatalNotes.Rows(0)
                    ' From here the mapping matches the earlier one control for control. The
                    ' remark is filled only for a ticked item, and a null ultrasound column leaves
                    ' its control unchanged.
                    If Not IsDBNull(dr("AND_PHYEXAMDATE")) Then
                        txtphyexmdate.Value = dr("AND_PHYEXAMDATE")
                    End If
                    ' Same head item rule: only an exact "Y" ticks the box and enables the remark
                    ' box.
                    If Not IsDBNull(dr("PE_HEAD")) AndAlso dr("PE_HEAD") = "Y" Then
                        chkHeadNeckthyroid.Checked = True
                        txtHeadNeck.Disabled = False
                        If Not IsDBNull(dr("PE_HEAD_REM")) Then
                            txtHeadNeck.Value = dr("PE_HEAD_REM")
                        End If
                    Else
                        chkHeadNeckthyroid.Checked = False
                        txtHeadNeck.Disabled = True
                    End If

                    If Not IsDBNull(dr("PE_ENT")) AndAlso dr("PE_ENT") = "Y" Then
                        chkENT.Checked = True
                        txtENT.Disabled = False
                        If Not IsDBNull(dr("PE_ENT_REM")) Then
                            txtENT.Value = dr("PE_ENT_REM")
                        End If
                    Else
                        chkENT.Checked = False
                        txtENT.Disabled = True
                    End If

                    If Not IsDBNull(dr("PE_TEETH")) AndAlso dr("PE_TEETH") = "Y" Then
                        chkTeeth.Checked = True
                        txtTeeth.Disabled = False
                        If Not IsDBNull(dr("PE_TEETH_REM")) Then
                            txtTeeth.Value = dr("PE_TEETH_REM")
                        End If
                    Else
                        chkTeeth.Checked = False
                        txtTeeth.Disabled = True
                    End If

                    If Not IsDBNull(dr("PE_BREAST")) AndAlso dr("PE_BREAST") = "Y" Then
                        chkBreastNipple.Checked = True
                        txtBreastNipple.Disabled = False
                        If Not IsDBNull(dr("PE_BREAST_REM")) Then
                            txtBreastNipple.Value = dr("PE_BREAST_REM")
                        End If
                    Else
                        chkBreastNipple.Checked = False
                        txtBreastNipple.Disabled = True
                    End If

                    If Not IsDBNull(dr("PE_RESP")) AndAlso dr("PE_RESP") = "Y" Then
                        chkRespiratorySystem.Checked = True
                        txtRespiratory.Disabled = False
                        If Not IsDBNull(dr("PE_RESP_REM")) Then
                            txtRespiratory.Value = dr("PE_RESP_REM")
                        End If
                    Else
                        chkRespiratorySystem.Checked = False
                        txtRespiratory.Disabled = True
                    End If

                    If Not IsDBNull(dr("PE_ABDOMEN")) AndAlso dr("PE_ABDOMEN") = "Y" Then
                        chkAbdomen.Checked = True
                        txtAbdomen.Disabled = False
                        If Not IsDBNull(dr("PE_ABDOMEN_REM")) Then
                            txtAbdomen.Value = dr("PE_ABDOMEN_REM")
                        End If
                    Else
                        chkAbdomen.Checked = False
                        txtAbdomen.Disabled = True
                    End If

                    If Not IsDBNull(dr("PE_CYTOLOGY")) AndAlso dr("PE_CYTOLOGY") = "Y" Then
                        chkCytology.Checked = True
                        txtCytology.Disabled = False
                        If Not IsDBNull(dr("PE_CYTOLOGY_REM")) Then
                            txtCytology.Value = dr("PE_CYTOLOGY_REM")
                        End If
                    Else
                        chkCytology.Checked = False
                        txtCytology.Disabled = True
                    End If

                    If Not IsDBNull(dr("PE_NEURO")) AndAlso dr("PE_NEURO") = "Y" Then
                        chkNeurological.Checked = True
                        txtNeuorological.Disabled = False
                        If Not IsDBNull(dr("PE_NEURO_REM")) Then
                            txtNeuorological.Value = dr("PE_NEURO_REM")
                        End If
                    Else
                        chkNeurological.Checked = False
                        txtNeuorological.Disabled = True
                    End If

                    If Not IsDBNull(dr("PE_HEART")) AndAlso dr("PE_HEART") = "Y" Then
                        chkHeart.Checked = True
                        txtheartVascular.Disabled = False
                        If Not IsDBNull(dr("PE_HEART_REM")) Then
                            txtheartVascular.Value = dr("PE_HEART_REM")
                        End If
                    Else
                        chkHeart.Checked = False
                        txtheartVascular.Disabled = True
                    End If

                    ' PE_PELVIS feeds the vulva controls here as well, so both mappings must keep
                    ' that pairing.
                    If Not IsDBNull(dr("PE_PELVIS")) AndAlso dr("PE_PELVIS") = "Y" Then
                        chkVulva.Checked = True
                        txtVulva.Disabled = False
                        If Not IsDBNull(dr("PE_PELVIS_REM")) Then
                            txtVulva.Value = dr("PE_PELVIS_REM")
                        End If
                    Else
                        chkVulva.Checked = False
                        txtVulva.Disabled = True
                    End If

                    If Not IsDBNull(dr("PE_VAGINA")) AndAlso dr("PE_VAGINA") = "Y" Then
                        chkVagina.Checked = True
                        txtVagina.Disabled = False
                        If Not IsDBNull(dr("PE_VAGINA_REM")) Then
                            txtVagina.Value = dr("PE_VAGINA_REM")
                        End If
                    Else
                        chkVagina.Checked = False
                        txtVagina.Disabled = True
                    End If

                    If Not IsDBNull(dr("PE_FORNICES")) AndAlso dr("PE_FORNICES") = "Y" Then
                        chkFornices.Checked = True
                        txtFornices.Disabled = False
                        If Not IsDBNull(dr("PE_FORNICES_REM")) Then
                            txtFornices.Value = dr("PE_FORNICES_REM")
                        End If
                    Else
                        chkFornices.Checked = False
                        txtFornices.Disabled = True
                    End If

                    If Not IsDBNull(dr("PE_UTERUS")) AndAlso dr("PE_UTERUS") = "Y" Then
                        chkUterus.Checked = True
                        txtuterus.Disabled = False
                        If Not IsDBNull(dr("PE_UTERUS_REM")) Then
                            txtuterus.Value = dr("PE_UTERUS_REM")
                        End If
                    Else
                        chkUterus.Checked = False
                        txtuterus.Disabled = True
                    End If

                    If Not IsDBNull(dr("PE_CERVIX")) AndAlso dr("PE_CERVIX") = "Y" Then
                        chkCervix.Checked = True
                        txtCervix.Disabled = False
                        If Not IsDBNull(dr("PE_CERVIX_REM")) Then
                            txtCervix.Value = dr("PE_CERVIX_REM")
                        End If
                    Else
                        chkCervix.Checked = False
                        txtCervix.Disabled = True
                    End If

                    If Not IsDBNull(dr("PE_ADNEXA")) AndAlso dr("PE_ADNEXA") = "Y" Then
                        chkAdnexa.Checked = True
                        txtAdnexa.Disabled = False
                        If Not IsDBNull(dr("PE_ADNEXA_REM")) Then
                            txtAdnexa.Value = dr("PE_ADNEXA_REM")
                        End If
                    Else
                        chkAdnexa.Checked = False
                        txtAdnexa.Disabled = True
                    End If

                    If Not IsDBNull(dr("US_DATE")) Then
                        txtDate.Value = dr("US_DATE")
                    End If
                    If Not IsDBNull(dr("US_GESTAGE")) Then
                        txtWeeks.Value = dr("US_GESTAGE")
                    End If
                    If Not IsDBNull(dr("US_AGEDURATION")) Then
                        ' As in the first mapping, a value the list does not contain throws here.
                        ' The remaining fields, the repeater binding and the scripts are then
                        ' skipped.
                        ddlweeks.SelectedValue = dr("US_AGEDURATION")
                    End If
                    If Not IsDBNull(dr("US_GESTAGEDAYS")) Then
                        txtDays.Value = dr("US_GESTAGEDAYS")
                    End If
                    If Not IsDBNull(dr("US_AMNOFLUID")) Then
                        txtAmnoticFluid.Value = dr("US_AMNOFLUID")
                    End If
                    If Not IsDBNull(dr("US_PRESENTATION")) Then
                        txtPresentations.Value = dr("US_PRESENTATION")
                    End If
                    If Not IsDBNull(dr("ANC_MATURITY")) Then
                        txtMaturity.Value = dr("ANC_MATURITY")
                    End If
                    If Not IsDBNull(dr("US_PLASANTA")) Then
                        txtPlacenta.Value = dr("US_PLASANTA")
                    End If
                    If Not IsDBNull(dr("US_BPD")) Then
                        txtBPD.Value = dr("US_BPD")
                    End If
                    If Not IsDBNull(dr("US_FL")) Then
                        txtFL.Value = dr("US_FL")
                    End If
                    If Not IsDBNull(dr("US_AC")) Then
                        txtAC.Value = dr("US_AC")
                    End If
                    If Not IsDBNull(dr("US_EFW")) Then
                        txtEFW.Value = dr("US_EFW")
                    End If
                    If Not IsDBNull(dr("US_CRL")) Then
                        txtCRL.Value = dr("US_CRL")
                    End If
                    If Not IsDBNull(dr("US_PL")) Then
                        txtPL.Value = dr("US_PL")
                    End If
                    If Not IsDBNull(dr("US_GS")) Then
                        txtGS.Value = dr("US_GS")
                    End If
                    If Not IsDBNull(dr("US_YS")) Then
                        txtYS.Value = dr("US_YS")
                    End If
                    If Not IsDBNull(dr("US_NT")) Then
                        txtNT.Value = dr("US_NT")
                    End If
                    If Not IsDBNull(dr("US_HC")) Then
                        txtHC.Value = dr("US_HC")
                    End If
                    If Not IsDBNull(dr("US_AFI")) Then
                        txtAFI.Value = dr("US_AFI")
                    End If
                    If Not IsDBNull(dr("US_FH")) Then
                        txtFH.Value = dr("US_FH")
                    End If
                    If Not IsDBNull(dr("ANC_DOPPLER")) Then
                        txtDoppler.Value = dr("ANC_DOPPLER")
                    End If
                    If Not IsDBNull(dr("ANC_RATIO")) Then
                        txtRatio.Value = dr("ANC_RATIO")
                    End If
                    If Not IsDBNull(dr("ANC_ECTOPIC")) Then
                        txtEctopicUS.Value = dr("ANC_ECTOPIC")
                    End If
                    If Not IsDBNull(dr("US_COMMENTS")) Then
                        txtUSComments.Value = dr("US_COMMENTS")
                    End If
                    If Not IsDBNull(dr("US_GENDER")) Then
                        txtGenderDescs.Value = dr("US_GENDER")
                    End If
                    If Not IsDBNull(dr("DA_ASSESS")) Then
                        ' Same as in the first mapping: a value that is not among the radio list
                        ' items throws and ends the load.
                        rbtnlassessment.SelectedValue = dr("DA_ASSESS")
                    End If
                    If Not IsDBNull(dr("AND_PELVICASESDATE")) Then
                        txtpelvic.Value = dr("AND_PELVICASESDATE")
                    End If
                    If Not IsDBNull(dr("DA_ANTENOTES")) Then
                        txtAntenatalNotes.Value = dr("DA_ANTENOTES")
                    End If
                    If Not IsDBNull(dr("DA_GENETIC")) Then
                        txtGenCounselling.Value = dr("DA_GENETIC")
                    End If
                End If

                ' 0 is passed because this branch has no consultation key.
                dtPrevPregnancy = AntenatalBLL.LoadPrevPregnancyDetails(0, Request("PT_NO").ToString, "", Nothing, Nothing)
                ' Same bind-or-initialise choice as the consultation branch, with the same
                ' one-item-per-row result.
                If (dtPrevPregnancy IsNot Nothing) AndAlso dtPrevPregnancy.Rows.Count > 0 Then
                    rptPregDetail.DataSource = dtPrevPregnancy
                    rptPregDetail.DataBind()
                Else
                    InitialiseRepeater()
                End If

            End If
            ' Reached only when nothing above threw. A failure also skips the repeater binding and
            ' these date-picker scripts.
            RunScript("setDatePicker();", False)
            ' Runs second, after setDatePicker, and only on a run with no exception. The Catch
            ' block requests neither script.
            RunScript("Initialisedatepick();", False)
        Catch ex As Exception
            ' The exception is logged and the user is told; the page still renders with whatever
            ' fields were filled before the failure. The log entry holds the method name, the
            ' message and the raw URL.
            GenFunction.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            ' The text is fixed and does not include ex.Message, so the user sees the same message
            ' for every failure, while the details go only to the log.
            RunScript("ShowError('Error','Failed to load!.');", False)
        End Try
    End Sub
#End Region
End Class

#End Region
