Option Strict On
Option Explicit On


Namespace ASP
Partial Public Class emr_antenatalnotes_aspx
    Inherits Global.EMR_AntenatalNotes

    ''' <summary>
    ''' Fills one container control with the markup and inputs of an antenatal record form:
    ''' pregnancy course and obstetric counts, history notes, menstrual and physical-examination
    ''' findings, dating and measurement fields, counselling topics, and a closing block of hidden
    ''' fields. It works strictly in sequence. Each step appends a static HTML fragment, then the
    ''' server control returned by the matching __BuildControl helper, and hands both to the
    ''' container through IParserAccessor.AddParsedSubObject. The container keeps children in the
    ''' order they are added, so the call order here is the rendered page order. The static
    ''' fragments open and close the table cells and rows that the controls sit in. Static text
    ''' comes either from inline LiteralControl strings or from consecutive spans of the page's
    ''' string resource read by CreateResourceBasedLiteralControl. The only state changed is the
    ''' container's child collection, and nothing is returned.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode>
    Private Sub __BuildControl__control11(ByVal ctrl As System.Web.UI.Control)
        ' Locals are grouped by type, not by page position: txtMaritalHistoryCtrl is declared
        ' second but is appended well after the obstetric counts. Within this method each local is
        ' written once from its builder and read once by AddParsedSubObject. Renaming or
        ' regrouping these declarations therefore changes nothing on the page; only the order of
        ' the build-and-add statements below does.
        Dim selCoursestatusCtrl As System.Web.UI.HtmlControls.HtmlSelect
        Dim txtMaritalHistoryCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim txtpelvicCtrl As System.Web.UI.HtmlControls.HtmlInputText
        ' Several declarations bundle unrelated fields that merely share a type. These two text
        ' areas happen to end up side by side in one row further down, with the inline fragment
        ' between them opening a Genetic Counselling label cell, but most bundled names elsewhere
        ' in this list are far apart on the page.
        Dim txtAntenatalNotesCtrl, txtGenCounsellingCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkSmokingCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtSmokingCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkAlcoholCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtAlcoholCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkDruguseCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtDruguseCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkworkplanCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtTreatmentInfertilityCtrl, txtworkplanCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkexerciseCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtexerciseCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkCoitusCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtCoitusCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkRestCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtRestCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkTravelCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtTravelCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkPrematureCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtMedicalHistoryCtrl, txtprematureCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkPregComplicationsCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtComplicationsCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkprenatalclassCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtprenatalclassesCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkdentalcareCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtDentalCareCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkBrestfeedingCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtBreastfeedCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkNutritionCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtSurgicalHistoryCtrl, txtNutritionCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkDietCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtDietCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkBreastCareCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtBreastCareCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkFMCountsCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtFMcountCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkPainReliefCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtPainReliefCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkDeliveryTypeCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtFamilyHistoryCtrl, txtDeliveryTypeCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkLabourSupportCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtLabourSupportCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkEarlydischargeCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtEarlydischargeCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkRoominCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtRoominCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        ' Seven HtmlTableRow locals are declared in all: these three plus trMaturity, trDoppler,
        ' trRatios and trEctopic. Each row is built as a whole server control, so the base class
        ' can address it as one object, for example through its Visible property, rather than
        ' through loose literal text.
        Dim trRiskIVDCtrl, trCircumcisionCtrl, trOthersCtrl As System.Web.UI.HtmlControls.HtmlTableRow
        Dim txtConginatalCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim divconfirmationCtrl As System.Web.UI.HtmlControls.HtmlGenericControl
        ' The four hidden inputs are appended last, after the confirmation block. As
        ' HtmlInputHidden controls, their Value is sent with the form on submit and restored on
        ' postback, which lets state ride along without showing anything on the page.
        Dim hidSaveflagCtrl, hidOPNKeyCtrl, hidStartOpnKeyCtrl, hdnModeCtrl As System.Web.UI.HtmlControls.HtmlInputHidden
        Dim txtAllergiesCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim cmb_bloodgroupCtrl As System.Web.UI.HtmlControls.HtmlSelect
        Dim txtLMPCtrl, txtEstimatedCtrl, txtGravidaCtrl As System.Web.UI.HtmlControls.HtmlInputText
        Dim chkUSCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtUSCtrl As System.Web.UI.HtmlControls.HtmlInputText
        Dim chkRevisedEDDCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtRevisedCtrl As System.Web.UI.HtmlControls.HtmlInputText
        ' This is one of five RadioButtonList locals, with the three bleeding lists and
        ' rbtnlassessment. Together with ddlweeks and rptPregDetail, they are the only
        ' System.Web.UI.WebControls types here. They render their own option markup, so the
        ' surrounding literals only supply the table cell each list sits in.
        Dim rbtnlconfidentCtrl As System.Web.UI.WebControls.RadioButtonList
        Dim txtmenarcheyearCtrl As System.Web.UI.HtmlControls.HtmlInputText
        Dim txtprevCyclesCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim txtMaritalYearCtrl As System.Web.UI.HtmlControls.HtmlInputText
        Dim txtUTICtrl As System.Web.UI.HtmlControls.HtmlTextArea
        ' Thirteen single-line HtmlInputText fields share this declaration but are scattered on
        ' the page. txtPara sits in the top counts row, txtneonataldeath in the obstetric block,
        ' and txtDymenorrhoea in the menstrual block, so this grouping gives no hint of layout.
        Dim txtneonataldeathCtrl, txtParaCtrl, txtheavybirthweightCtrl, txttotalpregnanciesCtrl, txtlowestbirthweightCtrl, txtAanemiaCtrl, txtTorchInfCtrl, txtOthersCtrl, txtMicturitionCtrl, txtBowelsCtrl, txtFlowCtrl, txtDymenorrhoeaCtrl, txtlivebirthCtrl As System.Web.UI.HtmlControls.HtmlInputText
        Dim rbtnlMenstrualBleedingCtrl, rbtnlCoitlableedingCtrl, rbtnlMenipausalbleedingCtrl As System.Web.UI.WebControls.RadioButtonList
        Dim txtphyexmdateCtrl As System.Web.UI.HtmlControls.HtmlInputText
        Dim chkHeadNeckthyroidCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtHeadNeckCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkENTCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtENTCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkTeethCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtTeethCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim txttotabortionsCtrl As System.Web.UI.HtmlControls.HtmlInputText
        Dim chkBreastNippleCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtBreastNippleCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkRespiratorySystemCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtRespiratoryCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkAbdomenCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtAbdomenCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkCytologyCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtCytologyCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkNeurologicalCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtNeuorologicalCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim txtEctopicCtrl As System.Web.UI.HtmlControls.HtmlInputText
        Dim chkHeartCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtheartVascularCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkVulvaCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtVulvaCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkVaginaCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtVaginaCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkForniceCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtFornicesCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkUterusCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtuterusCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim txtStillbirthsCtrl As System.Web.UI.HtmlControls.HtmlInputText
        Dim chkCervixCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtCervixCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim chkAdnexaCtrl As System.Web.UI.HtmlControls.HtmlInputCheckBox
        Dim txtAdnexaCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim txtDateCtrl, txtWeeksCtrl As System.Web.UI.HtmlControls.HtmlInputText
        Dim ddlweeksCtrl As System.Web.UI.WebControls.DropDownList
        Dim txtDaysCtrl, txtAmnoticFluidCtrl, txtPresentationsCtrl As System.Web.UI.HtmlControls.HtmlInputText
        Dim rptPregDetailCtrl As System.Web.UI.WebControls.Repeater
        Dim trMaturityCtrl As System.Web.UI.HtmlControls.HtmlTableRow
        Dim txtBPDCtrl, txtFLCtrl, txtACCtrl, txtEFWCtrl As System.Web.UI.HtmlControls.HtmlInputText
        Dim trDopplerCtrl As System.Web.UI.HtmlControls.HtmlTableRow
        Dim txtCRLCtrl, txtPLCtrl, txtGSCtrl, txtYSCtrl As System.Web.UI.HtmlControls.HtmlInputText
        Dim txtMenstrualHistoryCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim trRatiosCtrl As System.Web.UI.HtmlControls.HtmlTableRow
        Dim txtNTCtrl, txtHCCtrl, txtAFICtrl, txtFHCtrl As System.Web.UI.HtmlControls.HtmlInputText
        Dim trEctopicCtrl As System.Web.UI.HtmlControls.HtmlTableRow
        Dim txtPlacentaCtrl, txtGenderDescsCtrl, txtUSCommentsCtrl As System.Web.UI.HtmlControls.HtmlTextArea
        Dim rbtnlassessmentCtrl As System.Web.UI.WebControls.RadioButtonList
        ' Control implements IParserAccessor, so this assignment is a widening conversion allowed
        ' under Option Strict. Going through the interface exposes AddParsedSubObject, which on a
        ' Control appends the object to its Controls collection. Every later line adds to that
        ' same collection.
        Dim parser As System.Web.UI.IParserAccessor = ctrl
        ' The arguments are an offset and a length into the page's string resource, plus a flag
        ' marking the span as ASCII-only text. Every resource span in this method starts exactly
        ' where the previous one ended: 13680 + 325 = 14005 for the next call, then 14005 + 362 =
        ' 14367, and so on up to 48450 + 264 = 48714. Changing any length without moving every
        ' later offset would make spans overlap or skip text.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13680, 325, True))
        ' The course-status select comes before every count cell. The inline text right after it
        ' begins with </td>, so the cell that holds the select must be opened by the resource span
        ' just added. Moving this pair would leave that cell unbalanced.
        selCoursestatusCtrl = __BuildControlselCoursestatus()
        parser.AddParsedSubObject(selCoursestatusCtrl)
        ' This fragment closes the select's cell and opens a 15%-wide cell labelled Gravida. Para,
        ' live births, abortions, ectopic and stillbirths follow with 13% each, so the six count
        ' cells claim 15 + 5 × 13 = 80% of the row width. Widening one means taking width from
        ' another.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        </td>" & vbCrLf & vbCrLf & "                        <td style=""width: 15%; font-weight: bold;white-space:initial;"">" & vbCrLf & "                            <label>Gravida</label>"))
        ' Each count input is built and added only after the literal that opens its cell and
        ' writes its label. Moving a build-and-add pair above its literal would drop the input
        ' into the previous cell, next to the wrong label.
        txtGravidaCtrl = __BuildControltxtGravida()
        parser.AddParsedSubObject(txtGravidaCtrl)
        ' Every count fragment starts with </td>, which closes the cell the previous input was
        ' placed in. Each input in this row must therefore be followed by exactly one such
        ' fragment, or the stillbirths cell is left open when the resource span below takes over.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & vbCrLf & "                        <td style=""width: 13%; font-weight: bold;white-space:initial;"">" & vbCrLf & "                            <label>Para</label>"))
        txtParaCtrl = __BuildControltxtPara()
        parser.AddParsedSubObject(txtParaCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & vbCrLf & "                        <td style=""width: 13%; font-weight: bold;white-space:initial;"">" & vbCrLf & "                            <label>Total live births</label>"))
        txtlivebirthCtrl = __BuildControltxtlivebirth()
        parser.AddParsedSubObject(txtlivebirthCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & vbCrLf & "                        <td style=""width: 13%; font-weight: bold;white-space:initial;"">" & vbCrLf & "                            <label>Total abortions</label>"))
        txttotabortionsCtrl = __BuildControltxttotabortions()
        parser.AddParsedSubObject(txttotabortionsCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & vbCrLf & "                        <td style=""width: 13%; font-weight: bold;white-space:initial;"">" & vbCrLf & "                            <label>Total ectopic</label>"))
        txtEctopicCtrl = __BuildControltxtEctopic()
        parser.AddParsedSubObject(txtEctopicCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & vbCrLf & "                        <td style=""width: 13%; font-weight: bold;white-space:initial;"">" & vbCrLf & "                            <label>Total stillbirths</label>"))
        txtStillbirthsCtrl = __BuildControltxtStillbirths()
        parser.AddParsedSubObject(txtStillbirthsCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14005, 362, True))
        ' rptPregDetail is the only Repeater. The markup it emits depends on how many items it is
        ' bound to, so the space between the 362- and 476-character resource spans can hold zero
        ' rows or many. Every other slot in this method renders exactly one control.
        rptPregDetailCtrl = __BuildControlrptPregDetail()
        parser.AddParsedSubObject(rptPregDetailCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14367, 476, True))
        ' Seven free-text history areas follow, each after its own resource span: menstrual,
        ' marital, infertility treatment, medical, surgical, family and congenital, with allergies
        ' after them. The first span is 476 characters long, while the ones between later areas
        ' are 291 to 321 characters.
        txtMenstrualHistoryCtrl = __BuildControltxtMenstrualHistory()
        parser.AddParsedSubObject(txtMenstrualHistoryCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14843, 297, True))
        txtMaritalHistoryCtrl = __BuildControltxtMaritalHistory()
        parser.AddParsedSubObject(txtMaritalHistoryCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15140, 303, True))
        txtTreatmentInfertilityCtrl = __BuildControltxtTreatmentInfertility()
        parser.AddParsedSubObject(txtTreatmentInfertilityCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15443, 294, True))
        txtMedicalHistoryCtrl = __BuildControltxtMedicalHistory()
        parser.AddParsedSubObject(txtMedicalHistoryCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15737, 295, True))
        txtSurgicalHistoryCtrl = __BuildControltxtSurgicalHistory()
        parser.AddParsedSubObject(txtSurgicalHistoryCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16032, 296, True))
        txtFamilyHistoryCtrl = __BuildControltxtFamilyHistory()
        parser.AddParsedSubObject(txtFamilyHistoryCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16328, 321, True))
        txtConginatalCtrl = __BuildControltxtConginatal()
        parser.AddParsedSubObject(txtConginatalCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16649, 291, True))
        txtAllergiesCtrl = __BuildControltxtAllergies()
        parser.AddParsedSubObject(txtAllergiesCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16940, 293, True))
        ' cmb_bloodgroup is an HtmlSelect like selCoursestatus. No options are set in this method,
        ' so whatever list it shows comes from its builder; this method only decides where it
        ' sits, after allergies and before the 396-character span that leads into the dating
        ' fields.
        cmb_bloodgroupCtrl = __BuildControlcmb_bloodgroup()
        parser.AddParsedSubObject(cmb_bloodgroupCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(17233, 396, True))
        ' The inline fragment after txtLMP closes its cell with </td> but no </tr>. It then opens
        ' a 44%-wide cell labelled Estimated due date, so the last-period input and the due-date
        ' input always render side by side in one row.
        txtLMPCtrl = __BuildControltxtLMP()
        parser.AddParsedSubObject(txtLMPCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                        <td style=""width: 44%;"" >" & vbCrLf & "                                            <label>Estimated due date</label>"))
        txtEstimatedCtrl = __BuildControltxtEstimated()
        parser.AddParsedSubObject(txtEstimatedCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(17629, 401, True))
        ' chkUS and txtUS are appended back to back with no literal between them, so both render
        ' inside the same cell. The same holds for chkRevisedEDD and txtRevised just below.
        chkUSCtrl = __BuildControlchkUS()
        parser.AddParsedSubObject(chkUSCtrl)
        txtUSCtrl = __BuildControltxtUS()
        parser.AddParsedSubObject(txtUSCtrl)
        ' The label's for attribute names chkRevisedEDD, which ties clicks on the label text to
        ' that checkbox. The checkbox must keep rendering with that id, or the label stops
        ' toggling it without any error.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                        </td>" & vbCrLf & "                                         <td colspan=""2"">" & vbCrLf & "                                            <label for=""chkRevisedEDD"">Revised estimated due date</label>"))
        chkRevisedEDDCtrl = __BuildControlchkRevisedEDD()
        parser.AddParsedSubObject(chkRevisedEDDCtrl)
        txtRevisedCtrl = __BuildControltxtRevised()
        parser.AddParsedSubObject(txtRevisedCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18030, 470, True))
        ' rbtnlconfident renders its own radio options. Its slot sits between the revised due-date
        ' cell and an 817-character span, one of the longest static runs here, which leads into
        ' the menarche year input.
        rbtnlconfidentCtrl = __BuildControlrbtnlconfident()
        parser.AddParsedSubObject(rbtnlconfidentCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(18500, 817, True))
        txtmenarcheyearCtrl = __BuildControltxtmenarcheyear()
        parser.AddParsedSubObject(txtmenarcheyearCtrl)
        ' This fragment closes the menarche year cell and its row with </tr>, then opens a new row
        ' whose first cell is labelled Previous Cycles. Menarche year and previous cycles
        ' therefore sit on separate rows.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            <label>Previous Cycles</label>"))
        txtprevCyclesCtrl = __BuildControltxtprevCycles()
        parser.AddParsedSubObject(txtprevCyclesCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19317, 695, True))
        txtMaritalYearCtrl = __BuildControltxtMaritalYear()
        parser.AddParsedSubObject(txtMaritalYearCtrl)
        ' At 1709 characters this is the longest resource span in the method. It places a large
        ' block of fixed markup, with no server control in it, between txtMaritalYear and txtUTI.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20012, 1709, True))
        txtUTICtrl = __BuildControltxtUTI()
        parser.AddParsedSubObject(txtUTICtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21721, 802, True))
        ' Neonatal death, heavy and lowest birth weight, and total pregnancies are plain
        ' HtmlInputText fields. Whatever is typed arrives as a string, and this method applies no
        ' numeric type or range to them.
        txtneonataldeathCtrl = __BuildControltxtneonataldeath()
        parser.AddParsedSubObject(txtneonataldeathCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22523, 401, True))
        txtheavybirthweightCtrl = __BuildControltxtheavybirthweight()
        parser.AddParsedSubObject(txtheavybirthweightCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22924, 484, True))
        txttotalpregnanciesCtrl = __BuildControltxttotalpregnancies()
        parser.AddParsedSubObject(txttotalpregnanciesCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23408, 398, True))
        txtlowestbirthweightCtrl = __BuildControltxtlowestbirthweight()
        parser.AddParsedSubObject(txtlowestbirthweightCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23806, 722, True))
        ' txtAanemia, txtTorchInf and txtOthers follow spans of 722, 890 and 385 characters. The
        ' large spans before the first two mean much of this block's visible text is static
        ' markup, not controls.
        txtAanemiaCtrl = __BuildControltxtAanemia()
        parser.AddParsedSubObject(txtAanemiaCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24528, 890, True))
        txtTorchInfCtrl = __BuildControltxtTorchInf()
        parser.AddParsedSubObject(txtTorchInfCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25418, 385, True))
        ' txtOthers is a single-line text input and is a different control from the trOthers table
        ' row appended near the end. They share only part of a name.
        txtOthersCtrl = __BuildControltxtOthers()
        parser.AddParsedSubObject(txtOthersCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25803, 796, True))
        ' txtMicturition, txtBowels, txtFlow and txtDymenorrhoea are single-line inputs, unlike
        ' the multi-line history areas above. Long entries scroll within one line rather than
        ' wrapping.
        txtMicturitionCtrl = __BuildControltxtMicturition()
        parser.AddParsedSubObject(txtMicturitionCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26599, 384, True))
        txtBowelsCtrl = __BuildControltxtBowels()
        parser.AddParsedSubObject(txtBowelsCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26983, 470, True))
        txtFlowCtrl = __BuildControltxtFlow()
        parser.AddParsedSubObject(txtFlowCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27453, 391, True))
        txtDymenorrhoeaCtrl = __BuildControltxtDymenorrhoea()
        parser.AddParsedSubObject(txtDymenorrhoeaCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27844, 659, True))
        ' Three radio lists follow for the bleeding questions, separated by 311- and 318-character
        ' spans. Each list's selection is independent of the others, and this method sets no
        ' default on any of them.
        rbtnlMenstrualBleedingCtrl = __BuildControlrbtnlMenstrualBleeding()
        parser.AddParsedSubObject(rbtnlMenstrualBleedingCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(28503, 311, True))
        rbtnlCoitlableedingCtrl = __BuildControlrbtnlCoitlableeding()
        parser.AddParsedSubObject(rbtnlCoitlableedingCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(28814, 318, True))
        rbtnlMenipausalbleedingCtrl = __BuildControlrbtnlMenipausalbleeding()
        parser.AddParsedSubObject(rbtnlMenipausalbleedingCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(29132, 401, True))
        ' The physical-examination date input opens the examination block. From here, most
        ' findings are a checkbox followed by a text area.
        txtphyexmdateCtrl = __BuildControltxtphyexmdate()
        parser.AddParsedSubObject(txtphyexmdateCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(29533, 484, True))
        ' Each examination finding is a checkbox, then a label cell whose for attribute names that
        ' checkbox, then a text area. The inline fragments for Respiratory System and Abdomen show
        ' this layout. Reordering within a pair would separate a label from the checkbox it
        ' targets.
        chkHeadNeckthyroidCtrl = __BuildControlchkHeadNeckthyroid()
        parser.AddParsedSubObject(chkHeadNeckthyroidCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(30017, 334, True))
        txtHeadNeckCtrl = __BuildControltxtHeadNeck()
        parser.AddParsedSubObject(txtHeadNeckCtrl)
        ' Where the text after a finding's text area is inline rather than from the resource, it
        ' closes the row with </tr> and opens the next row. The first cell there, styled
        ' white-space:initial, receives the next checkbox.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td style=""white-space:initial;"">" & vbCrLf & "                                            "))
        chkENTCtrl = __BuildControlchkENT()
        parser.AddParsedSubObject(chkENTCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(30351, 325, True))
        txtENTCtrl = __BuildControltxtENT()
        parser.AddParsedSubObject(txtENTCtrl)
        ' The row classes in the inline fragments alternate: ENT opens a plain <tr>, Teeth
        ' clsNewFormat, Respiratory plain, Abdomen clsNewFormat, Neurological plain, and Heart
        ' clsNewFormat. Inserting a new finding row here shifts that alternation unless the
        ' classes are moved too.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr class=""clsNewFormat"">" & vbCrLf & "                                        <td style=""white-space:initial;"">" & vbCrLf & "                                            "))
        chkTeethCtrl = __BuildControlchkTeeth()
        parser.AddParsedSubObject(chkTeethCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(30676, 329, True))
        txtTeethCtrl = __BuildControltxtTeeth()
        parser.AddParsedSubObject(txtTeethCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(31005, 400, True))
        chkBreastNippleCtrl = __BuildControlchkBreastNipple()
        parser.AddParsedSubObject(chkBreastNippleCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(31405, 264, True))
        txtBreastNippleCtrl = __BuildControltxtBreastNipple()
        parser.AddParsedSubObject(txtBreastNippleCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkRespiratorySystemCtrl = __BuildControlchkRespiratorySystem()
        parser.AddParsedSubObject(chkRespiratorySystemCtrl)
        ' The middle cell holds only the label, with for="chkRespiratorySystem". The text area
        ' that follows is txtRespiratory, so checkbox and text area do not share a name suffix.
        ' They are paired by their position in the row.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            <label for=""chkRespiratorySystem"">Respiratory System</label></td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        txtRespiratoryCtrl = __BuildControltxtRespiratory()
        parser.AddParsedSubObject(txtRespiratoryCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr class=""clsNewFormat"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkAbdomenCtrl = __BuildControlchkAbdomen()
        parser.AddParsedSubObject(chkAbdomenCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            <label for=""chkAbdomen"">Abdomen</label></td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        txtAbdomenCtrl = __BuildControltxtAbdomen()
        parser.AddParsedSubObject(txtAbdomenCtrl)
        ' Here the text between a text area and the next checkbox comes from a 398-character
        ' resource span, where elsewhere it is an inline row break. The same 398 length recurs
        ' before chkFornices and chkCervix, so row boundaries in this block come from both sources
        ' and both must stay balanced.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(31669, 398, True))
        chkCytologyCtrl = __BuildControlchkCytology()
        parser.AddParsedSubObject(chkCytologyCtrl)
        ' The visible label reads CVS but targets chkCytology, and the text area is txtCytology.
        ' Trace this row by those names, not by the label text. Its label cell is fixed at 21%
        ' width, unlike the unstyled label cells around it.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                        <td style=""width: 21%;"">" & vbCrLf & "                                            <label for=""chkCytology"">CVS</label></td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        txtCytologyCtrl = __BuildControltxtCytology()
        parser.AddParsedSubObject(txtCytologyCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkNeurologicalCtrl = __BuildControlchkNeurological()
        parser.AddParsedSubObject(chkNeurologicalCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            <label for=""chkNeurological"">Neurological</label></td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        txtNeuorologicalCtrl = __BuildControltxtNeuorological()
        parser.AddParsedSubObject(txtNeuorologicalCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr class=""clsNewFormat"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkHeartCtrl = __BuildControlchkHeart()
        parser.AddParsedSubObject(chkHeartCtrl)
        ' The Heart/Vascular label targets chkHeart, while the matching text area is
        ' txtheartVascular. As elsewhere, the two are linked only by sitting in the same row.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            <label for=""chkHeart"">Heart/Vascular</label></td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        txtheartVascularCtrl = __BuildControltxtheartVascular()
        parser.AddParsedSubObject(txtheartVascularCtrl)
        ' A 699-character span leads into six finding pairs: vulva, vagina, fornices, uterus,
        ' cervix and adnexa. Between a checkbox and its text area the spans run 273 to 297
        ' characters, and between a text area and the next checkbox the text is either an inline
        ' row break or a 398-character span.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(32067, 699, True))
        chkVulvaCtrl = __BuildControlchkVulva()
        parser.AddParsedSubObject(chkVulvaCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(32766, 291, True))
        txtVulvaCtrl = __BuildControltxtVulva()
        parser.AddParsedSubObject(txtVulvaCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkVaginaCtrl = __BuildControlchkVagina()
        parser.AddParsedSubObject(chkVaginaCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(33057, 273, True))
        txtVaginaCtrl = __BuildControltxtVagina()
        parser.AddParsedSubObject(txtVaginaCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(33330, 398, True))
        ' The local here is chkForniceCtrl while its builder is __BuildControlchkFornices.
        ' Searches for one name will not find the other.
        chkForniceCtrl = __BuildControlchkFornices()
        parser.AddParsedSubObject(chkForniceCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(33728, 297, True))
        txtFornicesCtrl = __BuildControltxtFornices()
        parser.AddParsedSubObject(txtFornicesCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkUterusCtrl = __BuildControlchkUterus()
        parser.AddParsedSubObject(chkUterusCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(34025, 274, True))
        txtuterusCtrl = __BuildControltxtuterus()
        parser.AddParsedSubObject(txtuterusCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(34299, 398, True))
        chkCervixCtrl = __BuildControlchkCervix()
        parser.AddParsedSubObject(chkCervixCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(34697, 293, True))
        txtCervixCtrl = __BuildControltxtCervix()
        parser.AddParsedSubObject(txtCervixCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkAdnexaCtrl = __BuildControlchkAdnexa()
        parser.AddParsedSubObject(chkAdnexaCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(34990, 273, True))
        txtAdnexaCtrl = __BuildControltxtAdnexa()
        parser.AddParsedSubObject(txtAdnexaCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(35263, 810, True))
        ' txtDate follows an 810-character span and opens the block of dating and measurement
        ' fields. That block runs through the placenta, gender and comments areas further down.
        txtDateCtrl = __BuildControltxtDate()
        parser.AddParsedSubObject(txtDateCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(36073, 341, True))
        txtWeeksCtrl = __BuildControltxtWeeks()
        parser.AddParsedSubObject(txtWeeksCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    <td  style=""width:18%;"">" & vbCrLf & "                                        "))
        ' ddlweeks is a DropDownList placed between the txtWeeks and txtDays text boxes, and each
        ' of the last two gets an 18%-wide cell from the inline fragments. The weeks value can be
        ' entered both as free text and as a list choice, and this method does not connect the
        ' two.
        ddlweeksCtrl = __BuildControlddlweeks()
        parser.AddParsedSubObject(ddlweeksCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    <td  style=""width:18%;"">" & vbCrLf & "                                        "))
        txtDaysCtrl = __BuildControltxtDays()
        parser.AddParsedSubObject(txtDaysCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(36414, 463, True))
        ' After txtAmnoticFluid and txtPresentations, the inline fragment closes the current row
        ' with </tr> and adds only indentation. trMaturity is therefore appended directly as the
        ' next row.
        txtAmnoticFluidCtrl = __BuildControltxtAmnoticFluid()
        parser.AddParsedSubObject(txtAmnoticFluidCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(36877, 358, True))
        txtPresentationsCtrl = __BuildControltxtPresentations()
        parser.AddParsedSubObject(txtPresentationsCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & vbCrLf & "                                </tr>" & vbCrLf & "                                 "))
        ' The row control is appended as one child, and the BPD, FL, AC and EFW inputs after it
        ' are appended to ctrl, not to the row. In the control tree they are its siblings, so
        ' setting the row's Visible to False hides the row object but not those inputs.
        trMaturityCtrl = __BuildControltrMaturity()
        parser.AddParsedSubObject(trMaturityCtrl)
        ' Each of the four row controls is followed by a longer span (619, 588, 617 and 618
        ' characters). Then four inputs follow, separated by 336- to 338-character spans, so every
        ' group has the same shape: row, large static block, four measured values.
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(37235, 619, True))
        txtBPDCtrl = __BuildControltxtBPD()
        parser.AddParsedSubObject(txtBPDCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(37854, 337, True))
        txtFLCtrl = __BuildControltxtFL()
        parser.AddParsedSubObject(txtFLCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(38191, 337, True))
        txtACCtrl = __BuildControltxtAC()
        parser.AddParsedSubObject(txtACCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(38528, 337, True))
        txtEFWCtrl = __BuildControltxtEFW()
        parser.AddParsedSubObject(txtEFWCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & vbCrLf & "                                </tr>" & vbCrLf & "                               "))
        ' trDoppler repeats the trMaturity pattern with CRL, PL, GS and YS. The three
        ' 337-character spans between them add 3 × 337 = 1011 characters of static text between
        ' CRL and YS.
        trDopplerCtrl = __BuildControltrDoppler()
        parser.AddParsedSubObject(trDopplerCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(38865, 588, True))
        txtCRLCtrl = __BuildControltxtCRL()
        parser.AddParsedSubObject(txtCRLCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(39453, 337, True))
        txtPLCtrl = __BuildControltxtPL()
        parser.AddParsedSubObject(txtPLCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(39790, 337, True))
        txtGSCtrl = __BuildControltxtGS()
        parser.AddParsedSubObject(txtGSCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(40127, 337, True))
        txtYSCtrl = __BuildControltxtYS()
        parser.AddParsedSubObject(txtYSCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & vbCrLf & "                                </tr>" & vbCrLf & "                                 "))
        ' trRatios precedes NT, HC, AFI and FH, with spans of 617, 336, 338 and 337 characters.
        ' Like the two groups before it, these inputs are siblings of the row control rather than
        ' its children.
        trRatiosCtrl = __BuildControltrRatios()
        parser.AddParsedSubObject(trRatiosCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(40464, 617, True))
        txtNTCtrl = __BuildControltxtNT()
        parser.AddParsedSubObject(txtNTCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(41081, 336, True))
        txtHCCtrl = __BuildControltxtHC()
        parser.AddParsedSubObject(txtHCCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(41417, 338, True))
        txtAFICtrl = __BuildControltxtAFI()
        parser.AddParsedSubObject(txtAFICtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(41755, 337, True))
        txtFHCtrl = __BuildControltxtFH()
        parser.AddParsedSubObject(txtFHCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & vbCrLf & "                                </tr>" & vbCrLf & "                                  " & vbCrLf & "                                " & vbCrLf & "                                 "))
        ' trEctopic begins the last measurement group. Unlike the others, it leads into multi-line
        ' text areas for placenta, gender description and comments instead of four single-line
        ' inputs.
        trEctopicCtrl = __BuildControltrEctopic()
        parser.AddParsedSubObject(trEctopicCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(42092, 618, True))
        txtPlacentaCtrl = __BuildControltxtPlacenta()
        parser.AddParsedSubObject(txtPlacentaCtrl)
        ' Gender Description and Comments each take a 10% label cell plus a 25% input cell, 35%
        ' apiece and 70% together, beside the placenta area. The Comments label is floated right
        ' within its cell.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                      " & vbCrLf & "                        <td style=""width:10%;""><label>Gender Description</label></td>" & vbCrLf & "                        <td style=""width:25%;"">" & vbCrLf & "                            "))
        txtGenderDescsCtrl = __BuildControltxtGenderDescs()
        parser.AddParsedSubObject(txtGenderDescsCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                   " & vbCrLf & "                       <td style=""width:10%;""><label style=""float:right;"">Comments</label></td>" & vbCrLf & "                        <td style=""width:25%;"">" & vbCrLf & "                            "))
        txtUSCommentsCtrl = __BuildControltxtUSComments()
        parser.AddParsedSubObject(txtUSCommentsCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(42710, 620, True))
        ' rbtnlassessment and txtpelvic share a row. The following fragment closes the radio
        ' list's cell and opens a 13%-wide label cell for the pelvic assessment date.
        rbtnlassessmentCtrl = __BuildControlrbtnlassessment()
        parser.AddParsedSubObject(rbtnlassessmentCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                       </td>    " & vbCrLf & "                        <td style=""width: 13%;""> <label>Pelvic assessment date</label></td>" & vbCrLf & "                        <td>" & vbCrLf & "                            "))
        txtpelvicCtrl = __BuildControltxtpelvic()
        parser.AddParsedSubObject(txtpelvicCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(43330, 412, True))
        ' The antenatal notes area is followed in the same row by a 10% label cell and a 40% cell
        ' for genetic counselling, so those two cells take 10 + 40 = 50% of the row.
        txtAntenatalNotesCtrl = __BuildControltxtAntenatalNotes()
        parser.AddParsedSubObject(txtAntenatalNotesCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        </td>" & vbCrLf & "                     <td style=""width:10%;""><label>Genetic Counselling</label></td>" & vbCrLf & "                        <td style=""width:40%;"">" & vbCrLf & "                            "))
        txtGenCounsellingCtrl = __BuildControltxtGenCounselling()
        parser.AddParsedSubObject(txtGenCounsellingCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(43742, 760, True))
        ' Twenty-two checkbox and text-area pairs follow, from smoking to room-in, each pair in
        ' its own table row. Their layout matches the examination block: checkbox cell, label
        ' cell, then text cell.
        chkSmokingCtrl = __BuildControlchkSmoking()
        parser.AddParsedSubObject(chkSmokingCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(44502, 294, True))
        txtSmokingCtrl = __BuildControltxtSmoking()
        parser.AddParsedSubObject(txtSmokingCtrl)
        ' Unlike the examination rows, the counselling rows in the inline fragments mostly repeat
        ' clsNewFormat. Alcohol through premature labour all open with it, while prenatal classes
        ' and labour support open a plain <tr>.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr class=""clsNewFormat"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkAlcoholCtrl = __BuildControlchkAlcohol()
        parser.AddParsedSubObject(chkAlcoholCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(44796, 275, True))
        txtAlcoholCtrl = __BuildControltxtAlcohol()
        parser.AddParsedSubObject(txtAlcoholCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr class=""clsNewFormat"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkDruguseCtrl = __BuildControlchkDruguse()
        parser.AddParsedSubObject(chkDruguseCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45071, 276, True))
        txtDruguseCtrl = __BuildControltxtDruguse()
        parser.AddParsedSubObject(txtDruguseCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr class=""clsNewFormat"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        ' chkworkplan and txtworkplan are one of the few pairs whose names match exactly. Pairing
        ' still rests only on their adjacency in the row, not on the names.
        chkworkplanCtrl = __BuildControlchkworkplan()
        parser.AddParsedSubObject(chkworkplanCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45347, 278, True))
        txtworkplanCtrl = __BuildControltxtworkplan()
        parser.AddParsedSubObject(txtworkplanCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr class=""clsNewFormat"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkexerciseCtrl = __BuildControlchkexercise()
        parser.AddParsedSubObject(chkexerciseCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45625, 277, True))
        txtexerciseCtrl = __BuildControltxtexercise()
        parser.AddParsedSubObject(txtexerciseCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr class=""clsNewFormat"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkCoitusCtrl = __BuildControlchkCoitus()
        parser.AddParsedSubObject(chkCoitusCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45902, 273, True))
        txtCoitusCtrl = __BuildControltxtCoitus()
        parser.AddParsedSubObject(txtCoitusCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr class=""clsNewFormat"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkRestCtrl = __BuildControlchkRest()
        parser.AddParsedSubObject(chkRestCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(46175, 269, True))
        txtRestCtrl = __BuildControltxtRest()
        parser.AddParsedSubObject(txtRestCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr class=""clsNewFormat"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkTravelCtrl = __BuildControlchkTravel()
        parser.AddParsedSubObject(chkTravelCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(46444, 273, True))
        txtTravelCtrl = __BuildControltxtTravel()
        parser.AddParsedSubObject(txtTravelCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                     <tr class=""clsNewFormat"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        ' The premature-labour label is inline, with for="chkPremature", while the text area is
        ' txtpremature with a lower-case p. Either the ids or the label must change together, or
        ' the label stops targeting the checkbox.
        chkPrematureCtrl = __BuildControlchkPremature()
        parser.AddParsedSubObject(chkPrematureCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            <label for=""chkPremature"">Premature labour</label></td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        txtprematureCtrl = __BuildControltxtpremature()
        parser.AddParsedSubObject(txtprematureCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(46717, 432, True))
        ' chkPregComplications pairs with txtComplications, and the two are separated by a
        ' 278-character span rather than an inline label fragment. Their association exists only
        ' through position.
        chkPregComplicationsCtrl = __BuildControlchkPregComplications()
        parser.AddParsedSubObject(chkPregComplicationsCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(47149, 278, True))
        txtComplicationsCtrl = __BuildControltxtComplications()
        parser.AddParsedSubObject(txtComplicationsCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkprenatalclassCtrl = __BuildControlchkprenatalclass()
        parser.AddParsedSubObject(chkprenatalclassCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            <label for=""chkprenatalclass"">Prenatal classes</label></td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        ' The label targets chkprenatalclass but the text area is txtprenatalclasses. This row
        ' opens a plain <tr>, breaking the run of clsNewFormat rows around it.
        txtprenatalclassesCtrl = __BuildControltxtprenatalclasses()
        parser.AddParsedSubObject(txtprenatalclassesCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr class=""clsNewFormat"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkdentalcareCtrl = __BuildControlchkdentalcare()
        parser.AddParsedSubObject(chkdentalcareCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            <label for=""chkdentalcare"">Dental care</label></td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        txtDentalCareCtrl = __BuildControltxtDentalCare()
        parser.AddParsedSubObject(txtDentalCareCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    " & vbCrLf & "                                    <tr class=""clsNewFormat"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        ' chkBrestfeeding pairs with txtBreastfeed, and the label's for attribute repeats
        ' chkBrestfeeding exactly as written. The checkbox id must keep that spelling for the
        ' label to work.
        chkBrestfeedingCtrl = __BuildControlchkBrestfeeding()
        parser.AddParsedSubObject(chkBrestfeedingCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            <label for=""chkBrestfeeding"">Breast feeding</label></td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        txtBreastfeedCtrl = __BuildControltxtBreastfeed()
        parser.AddParsedSubObject(txtBreastfeedCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr class=""clsNewFormat"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkNutritionCtrl = __BuildControlchkNutrition()
        parser.AddParsedSubObject(chkNutritionCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            <label for=""chkNutrition"">Nutrition</label></td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        txtNutritionCtrl = __BuildControltxtNutrition()
        parser.AddParsedSubObject(txtNutritionCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr class=""clsNewFormat"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkDietCtrl = __BuildControlchkDiet()
        parser.AddParsedSubObject(chkDietCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            <label for=""chkDiet"">Diet</label></td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        txtDietCtrl = __BuildControltxtDiet()
        parser.AddParsedSubObject(txtDietCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr class=""clsNewFormat"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkBreastCareCtrl = __BuildControlchkBreastCare()
        parser.AddParsedSubObject(chkBreastCareCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            <label for=""chkBreastCare"">Breast care</label></td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        txtBreastCareCtrl = __BuildControltxtBreastCare()
        parser.AddParsedSubObject(txtBreastCareCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                     <tr class=""clsNewFormat"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkFMCountsCtrl = __BuildControlchkFMCounts()
        parser.AddParsedSubObject(chkFMCountsCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            <label for=""chkFMCounts"">FM counts</label></td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        ' chkFMCounts pairs with txtFMcount, which differs in case and number. Code that matches
        ' checkbox to text area by name would miss this pair.
        txtFMcountCtrl = __BuildControltxtFMcount()
        parser.AddParsedSubObject(txtFMcountCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                     <tr class=""clsNewFormat"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkPainReliefCtrl = __BuildControlchkPainRelief()
        parser.AddParsedSubObject(chkPainReliefCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            <label for=""chkPainRelief"">Pain relief</label></td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        txtPainReliefCtrl = __BuildControltxtPainRelief()
        parser.AddParsedSubObject(txtPainReliefCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(47427, 469, True))
        ' The delivery-type pair is the only one in this stretch whose surrounding text comes from
        ' resource spans of 469 and 263 characters, not inline fragments. Its row opening and
        ' label cannot be edited in this file's strings.
        chkDeliveryTypeCtrl = __BuildControlchkDeliveryType()
        parser.AddParsedSubObject(chkDeliveryTypeCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(47896, 263, True))
        txtDeliveryTypeCtrl = __BuildControltxtDeliveryType()
        parser.AddParsedSubObject(txtDeliveryTypeCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        ' Labour support opens a plain <tr>, the second counselling row without clsNewFormat after
        ' prenatal classes. Early discharge and room-in return to clsNewFormat.
        chkLabourSupportCtrl = __BuildControlchkLabourSupport()
        parser.AddParsedSubObject(chkLabourSupportCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            <label for=""chkLabourSupport"">Labour support</label></td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        txtLabourSupportCtrl = __BuildControltxtLabourSupport()
        parser.AddParsedSubObject(txtLabourSupportCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr class=""clsNewFormat"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkEarlydischargeCtrl = __BuildControlchkEarlydischarge()
        parser.AddParsedSubObject(chkEarlydischargeCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(48159, 291, True))
        txtEarlydischargeCtrl = __BuildControltxtEarlydischarge()
        parser.AddParsedSubObject(txtEarlydischargeCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                    <tr class=""clsNewFormat"">" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        chkRoominCtrl = __BuildControlchkRoomin()
        parser.AddParsedSubObject(chkRoominCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            <label for=""chkRoomin"">Room-in</label></td>" & vbCrLf & "                                        <td>" & vbCrLf & "                                            "))
        txtRoominCtrl = __BuildControltxtRoomin()
        parser.AddParsedSubObject(txtRoominCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl("</td>" & vbCrLf & "                                    </tr>" & vbCrLf & "                                     "))
        ' trRiskIVD, trCircumcision and trOthers are appended with only whitespace between them,
        ' so they form three consecutive rows right after room-in. Because each is a single row
        ' control, each can be shown or hidden as a unit.
        trRiskIVDCtrl = __BuildControltrRiskIVD()
        parser.AddParsedSubObject(trRiskIVDCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    "))
        trCircumcisionCtrl = __BuildControltrCircumcision()
        parser.AddParsedSubObject(trCircumcisionCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                                    " & vbCrLf & "                                    "))
        trOthersCtrl = __BuildControltrOthers()
        parser.AddParsedSubObject(trOthersCtrl)
        parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(48450, 264, True))
        ' divconfirmation is an HtmlGenericControl, so its tag and content come from its builder.
        ' It follows the final resource span, which ends at 48450 + 264 = 48714, the last resource
        ' text this method reads.
        divconfirmationCtrl = __BuildControldivconfirmation()
        parser.AddParsedSubObject(divconfirmationCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        "))
        ' The four hidden inputs are separated only by whitespace literals and add no visible
        ' layout. Their values are posted with the form and restored into Value on postback,
        ' independent of where they sit in the markup.
        hidSaveflagCtrl = __BuildControlhidSaveflag()
        parser.AddParsedSubObject(hidSaveflagCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        "))
        hidOPNKeyCtrl = __BuildControlhidOPNKey()
        parser.AddParsedSubObject(hidOPNKeyCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                         "))
        hidStartOpnKeyCtrl = __BuildControlhidStartOpnKey()
        parser.AddParsedSubObject(hidStartOpnKeyCtrl)
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                         "))
        hdnModeCtrl = __BuildControlhdnMode()
        parser.AddParsedSubObject(hdnModeCtrl)
        ' The last child added is whitespace only. No closing markup is emitted by this method
        ' after the hidden fields, so whatever ends the container's structure lies outside this
        ' method.
        parser.AddParsedSubObject(New System.Web.UI.LiteralControl(vbCrLf & "                        "))
    End Sub
End Class
End Namespace
