' Fills the history-and-discussion section of the antenatal notes page from the first row of a
' notes DataTable, moving data one way from the row into the page's controls. Obstetric counts and
' year fields are set only when the column is neither null nor zero, so skipped fields keep
' whatever value they already held. Dating fields (LMP, EDD, ultrasound, revised EDD) are
' formatted as day/month/year text through GenFunction. A long run of discussion topics each pairs
' a "Y" flag with a checkbox and a remark box that is enabled only when the flag is set. The
' free-text history boxes and the blood group are always assigned, with no null checks.
#Region "Imports.."
Imports System.Data.SqlClient
Imports System.Web.UI.WebControls
Imports System.Web.UI
Imports System.Web
Imports System.Web.HttpContext
Imports Microsoft.VisualBasic.FileIO.FileSystem

#End Region
Partial Class EMR_AntenatalNotes
    Inherits System.Web.UI.Page

#Region "Methods..."
    ''' <summary>
    ''' Reads only the first row of _dtNotes and writes nothing back. The table must hold at least
    ''' one row, or Rows(0) throws. Every column named below must exist, or .Item throws
    ''' ArgumentException before later controls are filled.
    ''' </summary>
    Sub LoadHistoryAndDiscussionDetails(ByVal _dtNotes As DataTable)
        ' Used only to turn the date columns into dd/MM/yyyy strings.
        Dim objGF As New GenFunction
        With _dtNotes.Rows(0)
            ' Gravida and para go through ToString with no zero filter, so a stored 0 shows as
            ' "0", unlike the totals below.
            If Not IsDBNull(.Item("GRAVIDA")) Then txtGravida.Value = .Item("GRAVIDA").ToString
            If Not IsDBNull(.Item("para")) Then txtPara.Value = .Item("para").ToString
            If Not IsDBNull(.Item("TOT_LIVE_BIRTH")) Then
                ' The zero filter leaves the box untouched for a stored 0. For example,
                ' TOT_LIVE_BIRTH = 2 shows 2, while 0 leaves the box as rendered, so zero and
                ' unknown look the same on screen.
                If .Item("TOT_LIVE_BIRTH") <> 0 Then txtlivebirth.Value = .Item("TOT_LIVE_BIRTH")
            End If
            If Not IsDBNull(.Item("TOT_ABORTION")) Then
                If .Item("TOT_ABORTION") <> 0 Then txttotabortions.Value = .Item("TOT_ABORTION")
            End If
            If Not IsDBNull(.Item("TOT_ECTOPIC")) Then
                If .Item("TOT_ECTOPIC") <> 0 Then txtEctopic.Value = .Item("TOT_ECTOPIC")
            End If

            If Not IsDBNull(.Item("TOT_STILLBIRTH")) Then
                If .Item("TOT_STILLBIRTH") <> 0 Then txtStillbirths.Value = .Item("TOT_STILLBIRTH")
            End If
            If Not IsDBNull(.Item("ANN_MENARCH")) Then
                ' This column is compared with the string "0" rather than the number 0, so only a
                ' value equal to "0" is suppressed. The marital year below follows the same rule.
                If .Item("ANN_MENARCH") <> "0" Then txtmenarcheyear.Value = .Item("ANN_MENARCH")
            End If
            ' Cycle and medical history are copied as stored, with no zero or blank filter.
            If Not IsDBNull(.Item("LMP_CYCLE")) Then txtprevCycles.Value = .Item("LMP_CYCLE")
            If Not IsDBNull(.Item("ANC_MEDICALHIST")) Then txtMedicalHistory.Value = .Item("ANC_MEDICALHIST")
            If Not IsDBNull(.Item("ANN_MARITAL")) Then
                If .Item("ANN_MARITAL") <> "0" Then txtMaritalYear.Value = .Item("ANN_MARITAL")
            End If
            ' The pattern gives two-digit day, two-digit month and four-digit year, separated by
            ' slashes. EDD is reused below as the fallback for the ultrasound and revised boxes.
            If Not IsDBNull(.Item("LMP")) Then txtLMP.Value = objGF.GetDateString(.Item("LMP"), "dd/MM/yyyy")
            If Not IsDBNull(.Item("EDD")) Then txtEstimated.Value = objGF.GetDateString(.Item("EDD"), "dd/MM/yyyy")
            ' AndAlso stops the "Y" comparison from being evaluated on DBNull. Null or any value
            ' other than "Y" selects "N", so the list always ends with a selection.
            If Not IsDBNull(.Item("LMP_CONFIDENT")) AndAlso .Item("LMP_CONFIDENT") = "Y" Then
                rbtnlconfident.SelectedValue = "Y"
            Else
                rbtnlconfident.SelectedValue = "N"
            End If
            ' Three cases are handled. If a US date exists, the box is ticked, enabled and shows
            ' that date. If there is no US date but EDD exists, the box is unticked, disabled and
            ' shows the EDD as a placeholder. If both are null, neither control is touched.
            If Not IsDBNull(.Item("US")) Then
                chkUS.Checked = True
                txtUS.Disabled = False
                txtUS.Value = objGF.GetDateString(.Item("US"), "dd/MM/yyyy")
            ElseIf Not IsDBNull(.Item("EDD")) Then
                chkUS.Checked = False
                txtUS.Disabled = True
                txtUS.Value = objGF.GetDateString(.Item("EDD"), "dd/MM/yyyy")
            End If
            ' Same three cases as the ultrasound pair. A stored revised EDD ticks and enables the
            ' box; otherwise a disabled box shows the original EDD, or nothing changes when EDD is
            ' also null.
            If Not IsDBNull(.Item("EDD_REVISED")) Then
                chkRevisedEDD.Checked = True
                txtRevised.Disabled = False
                txtRevised.Value = objGF.GetDateString(.Item("EDD_REVISED"), "dd/MM/yyyy")
            ElseIf Not IsDBNull(.Item("EDD")) Then
                chkRevisedEDD.Checked = False
                txtRevised.Disabled = True
                txtRevised.Value = objGF.GetDateString(.Item("EDD"), "dd/MM/yyyy")
            End If
            ' Neonatal deaths, total pregnancies and the two birth-weight values use the same
            ' rule: null or 0 leaves the box unchanged.
            If Not IsDBNull(.Item("TOT_NEONATAL_DEATH")) Then
                If .Item("TOT_NEONATAL_DEATH") <> 0 Then txtneonataldeath.Value = .Item("TOT_NEONATAL_DEATH")
            End If
            If Not IsDBNull(.Item("TOT_PREGNANCY")) Then
                If .Item("TOT_PREGNANCY") <> 0 Then txttotalpregnancies.Value = .Item("TOT_PREGNANCY")
            End If
            If Not IsDBNull(.Item("HEAVY_BIRTH_WEIGHT")) Then
                If .Item("HEAVY_BIRTH_WEIGHT") <> 0 Then txtheavybirthweight.Value = .Item("HEAVY_BIRTH_WEIGHT")
            End If
            If Not IsDBNull(.Item("LOW_BIRTH_WEIGHT")) Then
                If .Item("LOW_BIRTH_WEIGHT") <> 0 Then txtlowestbirthweight.Value = .Item("LOW_BIRTH_WEIGHT")
            End If
            ' These symptom and history text fields are copied whenever non-null, including empty
            ' strings.
            If Not IsDBNull(.Item("ANC_AANEMIA")) Then txtAanemia.Value = .Item("ANC_AANEMIA")
            If Not IsDBNull(.Item("ANC_UTI")) Then txtUTI.Value = .Item("ANC_UTI")
            If Not IsDBNull(.Item("ANC_TORCHINFEC")) Then txtTorchInf.Value = .Item("ANC_TORCHINFEC")
            If Not IsDBNull(.Item("ANC_OTHERS")) Then txtOthers.Value = .Item("ANC_OTHERS")
            If Not IsDBNull(.Item("MICTURITION")) Then txtMicturition.Value = .Item("MICTURITION")
            If Not IsDBNull(.Item("BOWELS")) Then txtBowels.Value = .Item("BOWELS")
            If Not IsDBNull(.Item("DYMENO")) Then txtDymenorrhoea.Value = .Item("DYMENO")
            If Not IsDBNull(.Item("FLOW")) Then txtFlow.Value = .Item("FLOW")
            ' Each bleeding question defaults to "N" unless the column holds exactly "Y", the same
            ' rule as LMP_CONFIDENT.
            If Not IsDBNull(.Item("IMB")) AndAlso .Item("IMB") = "Y" Then
                rbtnlMenstrualBleeding.SelectedValue = "Y"
            Else
                rbtnlMenstrualBleeding.SelectedValue = "N"
            End If
            If Not IsDBNull(.Item("PCB")) AndAlso .Item("PCB") = "Y" Then
                rbtnlCoitlableeding.SelectedValue = "Y"
            Else
                rbtnlCoitlableeding.SelectedValue = "N"
            End If
            If Not IsDBNull(.Item("PMB")) AndAlso .Item("PMB") = "Y" Then
                rbtnlMenipausalbleeding.SelectedValue = "Y"
            Else
                rbtnlMenipausalbleeding.SelectedValue = "N"
            End If
            ' Every discussion topic from here to ANC_DTOTHER follows one pattern. A "Y" flag
            ' ticks the checkbox, enables the remark box and loads the remark if it is non-null.
            ' Any other flag unticks and disables the box without clearing it. A remark stored
            ' while its flag is not "Y" is therefore never displayed.
            If Not IsDBNull(.Item("DT_SMOKE")) AndAlso .Item("DT_SMOKE") = "Y" Then
                chkSmoking.Checked = True
                txtSmoking.Disabled = False
                ' The remark is read only inside the "Y" branch, so a null remark with a "Y" flag
                ' leaves an enabled but unchanged box.
                If Not IsDBNull(.Item("DT_SMOKEREM")) Then txtSmoking.Value = .Item("DT_SMOKEREM")
            Else
                chkSmoking.Checked = False
                txtSmoking.Disabled = True
            End If
            If Not IsDBNull(.Item("DT_ALCOHOL")) AndAlso .Item("DT_ALCOHOL") = "Y" Then
                chkAlcohol.Checked = True
                txtAlcohol.Disabled = False
                If Not IsDBNull(.Item("DT_ALCOHOLREM")) Then txtAlcohol.Value = .Item("DT_ALCOHOLREM")
            Else
                chkAlcohol.Checked = False
                txtAlcohol.Disabled = True
            End If
            If Not IsDBNull(.Item("DT_DRUG")) AndAlso .Item("DT_DRUG") = "Y" Then
                chkDruguse.Checked = True
                txtDruguse.Disabled = False
                If Not IsDBNull(.Item("DT_DRUGREM")) Then txtDruguse.Value = .Item("DT_DRUGREM")
            Else
                chkDruguse.Checked = False
                txtDruguse.Disabled = True
            End If
            ' The work-plan flag and remark follow the shared topic pattern.
            If Not IsDBNull(.Item("DT_WORKPLAN")) AndAlso .Item("DT_WORKPLAN") = "Y" Then
                chkworkplan.Checked = True
                txtworkplan.Disabled = False
                If Not IsDBNull(.Item("DT_WORKPLANREM")) Then txtworkplan.Value = .Item("DT_WORKPLANREM")
            Else
                chkworkplan.Checked = False
                txtworkplan.Disabled = True
            End If
            If Not IsDBNull(.Item("DT_EXERCISE")) AndAlso .Item("DT_EXERCISE") = "Y" Then
                chkexercise.Checked = True
                txtexercise.Disabled = False
                If Not IsDBNull(.Item("DT_EXERCISEREM")) Then txtexercise.Value = .Item("DT_EXERCISEREM")
            Else
                chkexercise.Checked = False
                txtexercise.Disabled = True
            End If
            If Not IsDBNull(.Item("DT_COITUS")) AndAlso .Item("DT_COITUS") = "Y" Then
                chkCoitus.Checked = True
                txtCoitus.Disabled = False
                If Not IsDBNull(.Item("DT_COITUSREM")) Then txtCoitus.Value = .Item("DT_COITUSREM")
            Else
                chkCoitus.Checked = False
                txtCoitus.Disabled = True
            End If
            If Not IsDBNull(.Item("DT_REST")) AndAlso .Item("DT_REST") = "Y" Then
                chkRest.Checked = True
                txtRest.Disabled = False
                If Not IsDBNull(.Item("DT_RESTREM")) Then txtRest.Value = .Item("DT_RESTREM")
            Else
                chkRest.Checked = False
                txtRest.Disabled = True
            End If
            If Not IsDBNull(.Item("DT_TRAVEL")) AndAlso .Item("DT_TRAVEL") = "Y" Then
                chkTravel.Checked = True
                txtTravel.Disabled = False
                If Not IsDBNull(.Item("DT_TRAVELREM")) Then txtTravel.Value = .Item("DT_TRAVELREM")
            Else
                chkTravel.Checked = False
                txtTravel.Disabled = True
            End If
            ' Premature-labour discussion follows the same flag/remark pairing.
            If Not IsDBNull(.Item("DT_PREMATURE")) AndAlso .Item("DT_PREMATURE") = "Y" Then
                chkPremature.Checked = True
                txtpremature.Disabled = False
                If Not IsDBNull(.Item("DT_PREMATUREREM")) Then txtpremature.Value = .Item("DT_PREMATUREREM")
            Else
                chkPremature.Checked = False
                txtpremature.Disabled = True
            End If
            ' The pregnancy-complications checkbox is driven by DT_PREGNANCY, with its remark in
            ' DT_PREGNANCYREM.
            If Not IsDBNull(.Item("DT_PREGNANCY")) AndAlso .Item("DT_PREGNANCY") = "Y" Then
                chkPregComplications.Checked = True
                txtComplications.Disabled = False
                If Not IsDBNull(.Item("DT_PREGNANCYREM")) Then txtComplications.Value = .Item("DT_PREGNANCYREM")
            Else
                chkPregComplications.Checked = False
                txtComplications.Disabled = True
            End If

            If Not IsDBNull(.Item("DT_PRENATAL")) AndAlso .Item("DT_PRENATAL") = "Y" Then
                chkprenatalclass.Checked = True
                txtprenatalclasses.Disabled = False
                If Not IsDBNull(.Item("DT_PRENATALREM")) Then txtprenatalclasses.Value = .Item("DT_PRENATALREM")
            Else
                chkprenatalclass.Checked = False
                txtprenatalclasses.Disabled = True
            End If


            If Not IsDBNull(.Item("DT_DENTAL")) AndAlso .Item("DT_DENTAL") = "Y" Then
                chkdentalcare.Checked = True
                txtDentalCare.Disabled = False
                If Not IsDBNull(.Item("DT_DENTALREM")) Then txtDentalCare.Value = .Item("DT_DENTALREM")
            Else
                chkdentalcare.Checked = False
                txtDentalCare.Disabled = True
            End If
            ' This pair uses the ANC_ prefix instead of DT_, but the same flag/remark logic.
            If Not IsDBNull(.Item("ANC_RSKJVD")) AndAlso .Item("ANC_RSKJVD") = "Y" Then
                chkRiskIVD.Checked = True
                txtRiskIVD.Disabled = False
                If Not IsDBNull(.Item("ANC_RSKJVDREM")) Then txtRiskIVD.Value = .Item("ANC_RSKJVDREM")
            Else
                chkRiskIVD.Checked = False
                txtRiskIVD.Disabled = True
            End If
            If Not IsDBNull(.Item("DT_BREASTFEED")) AndAlso .Item("DT_BREASTFEED") = "Y" Then
                chkBrestfeeding.Checked = True
                txtBreastfeed.Disabled = False
                If Not IsDBNull(.Item("DT_BREASTFEEDREM")) Then txtBreastfeed.Value = .Item("DT_BREASTFEEDREM")
            Else
                chkBrestfeeding.Checked = False
                txtBreastfeed.Disabled = True
            End If
            If Not IsDBNull(.Item("DT_NUTRITION")) AndAlso .Item("DT_NUTRITION") = "Y" Then
                chkNutrition.Checked = True
                txtNutrition.Disabled = False
                If Not IsDBNull(.Item("DT_NUTRITIONREM")) Then txtNutrition.Value = .Item("DT_NUTRITIONREM")
            Else
                chkNutrition.Checked = False
                txtNutrition.Disabled = True
            End If
            If Not IsDBNull(.Item("DT_DIET")) AndAlso .Item("DT_DIET") = "Y" Then
                chkDiet.Checked = True
                txtDiet.Disabled = False
                If Not IsDBNull(.Item("DT_DIETREM")) Then txtDiet.Value = .Item("DT_DIETREM")
            Else
                chkDiet.Checked = False
                txtDiet.Disabled = True
            End If
            If Not IsDBNull(.Item("DT_BREASTCARE")) AndAlso .Item("DT_BREASTCARE") = "Y" Then
                chkBreastCare.Checked = True
                txtBreastCare.Disabled = False
                If Not IsDBNull(.Item("DT_BREASTCAREREM")) Then txtBreastCare.Value = .Item("DT_BREASTCAREREM")
            Else
                chkBreastCare.Checked = False
                txtBreastCare.Disabled = True
            End If
            ' Fetal-movement counts follow the same flag/remark pairing.
            If Not IsDBNull(.Item("DT_FMCOUNTS")) AndAlso .Item("DT_FMCOUNTS") = "Y" Then
                chkFMCounts.Checked = True
                txtFMcount.Disabled = False
                If Not IsDBNull(.Item("DT_FMCOUNTSREM")) Then txtFMcount.Value = .Item("DT_FMCOUNTSREM")
            Else
                chkFMCounts.Checked = False
                txtFMcount.Disabled = True
            End If
            If Not IsDBNull(.Item("DT_PAINRELIEF")) AndAlso .Item("DT_PAINRELIEF") = "Y" Then
                chkPainRelief.Checked = True
                txtPainRelief.Disabled = False
                ' The remark column is addressed as DT_PAINRELIEFrem, while every other remark
                ' column uses an upper-case REM suffix.
                If Not IsDBNull(.Item("DT_PAINRELIEFrem")) Then txtPainRelief.Value = .Item("DT_PAINRELIEFrem")
            Else
                chkPainRelief.Checked = False
                txtPainRelief.Disabled = True
            End If
            ' The delivery-type preference is stored as a remark under a "Y" flag, like the other
            ' topics.
            If Not IsDBNull(.Item("DT_DELIVERYTYPE")) AndAlso .Item("DT_DELIVERYTYPE") = "Y" Then
                chkDeliveryType.Checked = True
                txtDeliveryType.Disabled = False
                If Not IsDBNull(.Item("DT_DELIVERYTYPEREM")) Then txtDeliveryType.Value = .Item("DT_DELIVERYTYPEREM")
            Else
                chkDeliveryType.Checked = False
                txtDeliveryType.Disabled = True
            End If
            If Not IsDBNull(.Item("DT_LABOURSUPP")) AndAlso .Item("DT_LABOURSUPP") = "Y" Then
                chkLabourSupport.Checked = True
                txtLabourSupport.Disabled = False
                If Not IsDBNull(.Item("DT_LABOURSUPPREM")) Then txtLabourSupport.Value = .Item("DT_LABOURSUPPREM")
            Else
                chkLabourSupport.Checked = False
                txtLabourSupport.Disabled = True
            End If
            If Not IsDBNull(.Item("DT_EARLYDISCHARGE")) AndAlso .Item("DT_EARLYDISCHARGE") = "Y" Then
                chkEarlydischarge.Checked = True
                txtEarlydischarge.Disabled = False
                If Not IsDBNull(.Item("DT_EARLYDISCHARGEREM")) Then txtEarlydischarge.Value = .Item("DT_EARLYDISCHARGEREM")
            Else
                chkEarlydischarge.Checked = False
                txtEarlydischarge.Disabled = True
            End If
            If Not IsDBNull(.Item("DT_CIRCUM")) AndAlso .Item("DT_CIRCUM") = "Y" Then
                chkCircumcision.Checked = True
                txtCircumcision.Disabled = False
                If Not IsDBNull(.Item("DT_CIRCUMREM")) Then txtCircumcision.Value = .Item("DT_CIRCUMREM")
            Else
                chkCircumcision.Checked = False
                txtCircumcision.Disabled = True
            End If
            ' Rooming-in follows the same flag/remark pairing.
            If Not IsDBNull(.Item("DT_ROOM")) AndAlso .Item("DT_ROOM") = "Y" Then
                chkRoomin.Checked = True
                txtRoomin.Disabled = False
                If Not IsDBNull(.Item("DT_ROOMREM")) Then txtRoomin.Value = .Item("DT_ROOMREM")
            Else
                chkRoomin.Checked = False
                txtRoomin.Disabled = True
            End If
            ' The flag column is ANC_DTOTHER and its remark column is ANC_DTOTHERSREM; both names
            ' are used exactly as written.
            If Not IsDBNull(.Item("ANC_DTOTHER")) AndAlso .Item("ANC_DTOTHER") = "Y" Then
                chkOthers.Checked = True
                txtDiscussionOthers.Disabled = False
                If Not IsDBNull(.Item("ANC_DTOTHERSREM")) Then txtDiscussionOthers.Value = .Item("ANC_DTOTHERSREM")
            Else
                chkOthers.Checked = False
                txtDiscussionOthers.Disabled = True
            End If

            ' Unlike the guarded fields above, these history boxes are always overwritten.
            ' DBNull.ToString gives an empty string, so a null column clears the box instead of
            ' leaving it unchanged.
            txtMenstrualHistory.Value = .Item("ANC_MENSTRUALHIST").ToString
            txtMaritalHistory.Value = .Item("ANC_MARITALHIST").ToString
            txtTreatmentInfertility.Value = .Item("ANC_INFERTTREATMENT").ToString
            txtSurgicalHistory.Value = .Item("ANC_PASTSURGICAL").ToString
            txtFamilyHistory.Value = .Item("ANC_FAMILYHIST").ToString
            ' The congenital history value goes into txtConginatal under that control name.
            txtConginatal.Value = .Item("ANC_CONGENITAL").ToString
            txtAllergies.Value = .Item("ANC_ALLERGIES").ToString
            ' Any exception from setting the blood-group selection is caught and discarded, so it
            ' never reaches the caller. This is the final step, so every other control has already
            ' been filled whether or not it succeeds.
            Try
                ' BG_CODE goes through ToString, so a null code becomes an empty string before the
                ' assignment.
                cmb_bloodgroup.Value = .Item("BG_CODE").ToString
            Catch ex As Exception

            End Try

        End With

    End Sub

#End Region

End Class
