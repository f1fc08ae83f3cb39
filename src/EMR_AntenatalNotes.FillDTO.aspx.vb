' Supports the antenatal notes page in three ways: it runs client script, copies the posted form
' into an AntenatalDTO, and answers an estimated-due-date request. FillDTO reads each server
' control once and builds a fresh AntenatalDTO without changing any page state. Text values are
' trimmed, and most free-text values have single quotes turned into spaces. Date boxes are parsed
' as dd/MM/yyyy through GenFunction.ConvertToDate. RunScript queues script to run in the browser
' on the current response. GetEstimatedDuedate is a Shared page web method, so it cannot see any
' control and works only from the LMP string it is given, delegating the calculation to
' AntenatalBLL.
Imports System.Web
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Web.UI.WebControls
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.BusinessEntity
Imports System.Collections.ArrayList
Imports System.Web.UI.HtmlControls
Imports System.Web.UI


Partial Public Class EMR_AntenatalNotes
    Inherits System.Web.UI.Page
#Region "Function : RunScript"

    ''' -----------------------------------------------------------------------------
    ''' Procedure	:	RunScript
    ''' Description	:	Function to RunTime Injection of Scripts
    ''' ---------------------------------------------------------------------------
    ''' <param name="Script">Script</param>
    ''' <param name="addScriptTag">addScriptTag</param>
    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        ' The flag only decides whether the script is wrapped in a jQuery document-ready handler,
        ' so it runs after the DOM has loaded. The surrounding script tags are always added,
        ' because the last argument of RegisterClientScriptBlock is True.
        If (addScriptTag) Then
            Script = "$(document).ready(function() {   " + Script + "});"
        End If
        ' ScriptManager skips a block whose type and key were already registered. The key is the
        ' current time to the second, in yyyyMMddHHmmss form, followed by a Rnd(1500) value. Two
        ' calls in the same second then usually get different keys, so the second script is not
        ' dropped.
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType(), DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(1500), Script, True)
    End Sub
#End Region

#Region "Fill Dto"
    'Fill AntenatalDTO
    Public Function FillDTO() As AntenatalDTO
        ' A new DTO is built on every call. Any property this method does not assign keeps the
        ' DTO's own default, so a blank text box leaves its property untouched rather than setting
        ' it to an empty string.
        Dim objANCD As New AntenatalDTO
        Dim ObjGenFun As New GenFunction
        ' The emptiness test runs before Trim. A value made only of spaces, such as "   ", passes
        ' the test and is stored as "".
        If txtmenarcheyear.Value <> "" Then
            objANCD.Menarcheyear = txtmenarcheyear.Value.Trim

        End If
        If txtprevCycles.Value <> "" Then
            ' Free-text fields have each single quote replaced by a space, so "pt's" is stored as
            ' "pt s". Numeric-style fields such as the menarche and marital year are only trimmed.
            objANCD.PrevCycles = txtprevCycles.Value.Trim.Replace("'", " ")

        End If
        If txtMedicalHistory.Value <> "" Then
            objANCD.MedicalHistory = txtMedicalHistory.Value.Trim.Replace("'", " ")

        End If
        If txtMaritalYear.Value <> "" Then
            objANCD.MaritalYear = txtMaritalYear.Value.Trim

        End If
        If txtLMP.Value <> "" Then
            ' The DTO property is passed as the output target of ConvertToDate. If that parameter
            ' is ByRef, Visual Basic copies the parsed value back into the property after the
            ' call. The text is parsed as day/month/year, so "03/04/2020" means 3 April.
            ObjGenFun.ConvertToDate(txtLMP.Value, objANCD.LMP, "dd/MM/yyyy")
        End If

        If txtEstimated.Value <> "" Then
            ObjGenFun.ConvertToDate(txtEstimated.Value, objANCD.EDD, "dd/MM/yyyy")
        End If
        ' The first test adds nothing to the second. Only the exact value "Y" sets the flag to
        ' True; no selection or any other value gives False.
        If rbtnlconfident.SelectedValue <> "" AndAlso rbtnlconfident.SelectedValue = "Y" Then
            objANCD.LMPconfident = True
        Else
            objANCD.LMPconfident = False
        End If
        ' The ultrasound date is read only while its checkbox is ticked. If the box is unticked,
        ' the UltraSound property keeps its default even when the text box still holds a date.
        If chkUS.Checked = True Then
            If txtUS.Value <> "" Then
                ObjGenFun.ConvertToDate(txtUS.Value, objANCD.UltraSound, "dd/MM/yyyy")
            End If
        End If
        ' The revised EDD follows the same rule: it is read only when chkRevisedEDD is ticked and
        ' its box is not empty.
        If chkRevisedEDD.Checked = True Then
            If txtRevised.Value <> "" Then
                ObjGenFun.ConvertToDate(txtRevised.Value, objANCD.RevisedEDD, "dd/MM/yyyy")
            End If
        End If
        If txtneonataldeath.Value <> "" Then
            objANCD.TotalNeonatalDeath = txtneonataldeath.Value.Trim

        End If
        If txtheavybirthweight.Value <> "" Then
            objANCD.HeavyBirthWt = txtheavybirthweight.Value.Trim

        End If
        If txttotalpregnancies.Value <> "" Then
            objANCD.TotalPregnancy = txttotalpregnancies.Value.Trim

        End If
        If txtlowestbirthweight.Value <> "" Then
            objANCD.LowBirthWt = txtlowestbirthweight.Value.Trim

        End If
        If txtAanemia.Value <> "" Then
            objANCD.Aanemia = txtAanemia.Value.Trim.Replace("'", " ")

        End If
        If txtUTI.Value <> "" Then
            ' Unlike the neighbouring notes fields, quotes here are removed instead of replaced
            ' with a space, so "pt's" becomes "pts".
            objANCD.UTI = txtUTI.Value.Trim.Replace("'", "")

        End If
        If txtTorchInf.Value <> "" Then
            objANCD.TorchInfections = txtTorchInf.Value.Trim.Replace("'", " ")

        End If
        If txtOthers.Value <> "" Then
            objANCD.HistoryOthers = txtOthers.Value.Trim.Replace("'", " ")

        End If
        If txtMicturition.Value <> "" Then
            objANCD.Micturition = txtMicturition.Value.Trim.Replace("'", " ")

        End If
        If txtBowels.Value <> "" Then
            objANCD.Bowels = txtBowels.Value.Trim.Replace("'", " ")

        End If
        If txtFlow.Value <> "" Then
            objANCD.Flow = txtFlow.Value.Trim.Replace("'", " ")

        End If
        If txtDymenorrhoea.Value <> "" Then
            objANCD.Dymenorr = txtDymenorrhoea.Value.Trim.Replace("'", " ")

        End If
        ' These three bleeding answers are stored as the strings "Y" or "N", not as Booleans like
        ' LMPconfident. Anything other than an explicit "Y", including no selection, is stored as
        ' "N".
        If rbtnlMenipausalbleeding.SelectedValue <> "" AndAlso rbtnlMenipausalbleeding.SelectedValue = "Y" Then
            objANCD.PMB = "Y"

        Else
            objANCD.PMB = "N"
        End If
        If rbtnlMenstrualBleeding.SelectedValue <> "" AndAlso rbtnlMenstrualBleeding.SelectedValue = "Y" Then
            objANCD.IMB = "Y"

        Else
            objANCD.IMB = "N"
        End If
        If rbtnlCoitlableeding.SelectedValue <> "" AndAlso rbtnlCoitlableeding.SelectedValue = "Y" Then
            objANCD.PCB = "Y"

        Else
            objANCD.PCB = "N"

        End If
        ' The physical examination date is optional. When the box is blank, PhyExamdate keeps the
        ' DTO default.
        If txtphyexmdate.Value <> "" Then
            ObjGenFun.ConvertToDate(txtphyexmdate.Value, objANCD.PhyExamdate, "dd/MM/yyyy")
        End If
        ' Each examination finding is a checkbox with a matching text box. When the box is ticked,
        ' the flag is True and the text is copied without an emptiness check, so a ticked box with
        ' a blank note stores "". When it is unticked, the flag is False and the text is forced to
        ' "" whatever the box contains.
        If chkHeadNeckthyroid.Checked = True Then
            objANCD.IsHeadNeck = True
            objANCD.headNeckThyroid = txtHeadNeck.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsHeadNeck = False
            objANCD.headNeckThyroid = ""
        End If

        ' The ENT finding uses the same tick-and-text pairing, and so does every checkbox block
        ' down to the adnexa.
        If chkENT.Checked = True Then
            objANCD.IsENT = True
            objANCD.ENT = txtENT.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsENT = False
            objANCD.ENT = ""
        End If
        If chkTeeth.Checked = True Then
            objANCD.IsTeeth = True
            objANCD.Teeth = txtTeeth.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsTeeth = False
            objANCD.Teeth = ""
        End If
        If chkBreastNipple.Checked = True Then
            objANCD.IsBreast = True
            objANCD.BreastOrNipple = txtBreastNipple.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsBreast = False
            objANCD.BreastOrNipple = ""
        End If
        If chkRespiratorySystem.Checked = True Then
            objANCD.IsRespiratory = True
            objANCD.Respiratory = txtRespiratory.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsRespiratory = False
            objANCD.Respiratory = ""
        End If
        If chkAbdomen.Checked = True Then
            objANCD.IsAbdomen = True
            objANCD.Abdomen = txtAbdomen.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsAbdomen = False
            objANCD.Abdomen = ""
        End If
        If chkCytology.Checked = True Then
            objANCD.IsCytology = True
            objANCD.Cytology = txtCytology.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsCytology = False
            objANCD.Cytology = ""
        End If
        ' The DTO property is spelled Nueorological, and the text box is txtNeuorological; both
        ' spellings must match their declarations exactly.
        If chkNeurological.Checked = True Then
            objANCD.IsNueorological = True
            objANCD.Nueorological = txtNeuorological.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsNueorological = False
            objANCD.Nueorological = ""
        End If
        If chkHeart.Checked = True Then
            objANCD.IsHeartVascular = True
            objANCD.HeartVascular = txtheartVascular.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsHeartVascular = False
            objANCD.HeartVascular = ""
        End If
        If chkVulva.Checked = True Then
            objANCD.IsVulva = True
            objANCD.Vulva = txtVulva.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsVulva = False
            objANCD.Vulva = ""
        End If
        If chkVagina.Checked = True Then
            objANCD.Isvagina = True
            objANCD.vagina = txtVagina.Value.Trim.Replace("'", " ")
        Else
            objANCD.Isvagina = False
            objANCD.vagina = ""
        End If
        If chkFornices.Checked = True Then
            objANCD.IsFornices = True
            objANCD.Fornices = txtFornices.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsFornices = False
            objANCD.Fornices = ""
        End If
        If chkUterus.Checked = True Then
            objANCD.IsUterus = True
            objANCD.Uterus = txtuterus.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsUterus = False
            objANCD.Uterus = ""
        End If
        If chkCervix.Checked = True Then
            objANCD.IsCervix = True
            objANCD.Cervix = txtCervix.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsCervix = False
            objANCD.Cervix = ""
        End If
        If chkAdnexa.Checked = True Then
            objANCD.IsAdnexa = True
            objANCD.Adnexa = txtAdnexa.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsAdnexa = False
            objANCD.Adnexa = ""
        End If
        ' This date fills UltraSounddate from txtDate and does not depend on chkUS. It is separate
        ' from the UltraSound value that the checkbox guards earlier.
        If txtDate.Value <> "" Then
            ObjGenFun.ConvertToDate(txtDate.Value, objANCD.UltraSounddate, "dd/MM/yyyy")

        End If
        ' Gestational age is kept as the text entered: weeks in USgestAge and days in
        ' USGestAgedays. Nothing converts or checks these values here.
        If txtWeeks.Value <> "" Then
            objANCD.USgestAge = txtWeeks.Value.Trim
        End If
        ' The dropdown's selected value goes straight into USAgedurationDays. An empty selection
        ' leaves the property at its default.
        If ddlweeks.SelectedValue <> "" Then
            objANCD.USAgedurationDays = ddlweeks.SelectedValue
        End If
        If txtDays.Value <> "" Then
            objANCD.USGestAgedays = txtDays.Value.Trim
        End If
        ' From here through the gender description, each ultrasound measurement or note is copied
        ' only when non-empty, trimmed and with quotes replaced by spaces. Measurements are kept
        ' as text, not numbers.
        If txtAmnoticFluid.Value <> "" Then
            objANCD.USAmnofluid = txtAmnoticFluid.Value.Trim.Replace("'", " ")
        End If
        If txtPresentations.Value <> "" Then
            objANCD.USPresentations = txtPresentations.Value.Trim.Replace("'", " ")
        End If
        If txtMaturity.Value <> "" Then
            objANCD.USmaturity = txtMaturity.Value.Trim.Replace("'", " ")
        End If
        If txtPlacenta.Value <> "" Then
            objANCD.USPlacenta = txtPlacenta.Value.Trim.Replace("'", " ")
        End If
        If txtBPD.Value <> "" Then
            objANCD.USBPD = txtBPD.Value.Trim.Replace("'", " ")
        End If
        If txtBPD.Value <> "" Then
            objANCD.USBPD = txtBPD.Value.Trim.Replace("'", " ")
        End If
        If txtFL.Value <> "" Then
            objANCD.USFL = txtFL.Value.Trim.Replace("'", " ")
        End If
        If txtAC.Value <> "" Then
            objANCD.USAC = txtAC.Value.Trim.Replace("'", " ")
        End If
        If txtEFW.Value <> "" Then
            objANCD.USEFW = txtEFW.Value.Trim.Replace("'", " ")
        End If
        If txtCRL.Value <> "" Then
            objANCD.USCRL = txtCRL.Value.Trim.Replace("'", " ")
        End If
        If txtPL.Value <> "" Then
            objANCD.USPL = txtPL.Value.Trim.Replace("'", " ")
        End If
        If txtGS.Value <> "" Then
            objANCD.USGS = txtGS.Value.Trim.Replace("'", " ")
        End If
        If txtYS.Value <> "" Then
            objANCD.USYS = txtYS.Value.Trim.Replace("'", " ")
        End If
        If txtNT.Value <> "" Then
            objANCD.USNT = txtNT.Value.Trim.Replace("'", " ")
        End If
        If txtHC.Value <> "" Then
            objANCD.USHC = txtHC.Value.Trim.Replace("'", " ")
        End If
        If txtAFI.Value <> "" Then
            objANCD.USAFI = txtAFI.Value.Trim.Replace("'", " ")
        End If
        If txtFH.Value <> "" Then
            objANCD.USFH = txtFH.Value.Trim.Replace("'", " ")
        End If
        If txtDoppler.Value <> "" Then
            objANCD.USDOPPLER = txtDoppler.Value.Trim.Replace("'", " ")
        End If
        If txtRatio.Value <> "" Then
            objANCD.USRATIO = txtRatio.Value.Trim.Replace("'", " ")
        End If
        If txtEctopicUS.Value <> "" Then
            objANCD.USECTOPIC = txtEctopicUS.Value.Trim.Replace("'", " ")
        End If
        If txtUSComments.Value <> "" Then
            objANCD.USComments = txtUSComments.Value.Trim.Replace("'", " ")
        End If
        If txtGenderDescs.Value <> "" Then
            objANCD.USGenderDesc = txtGenderDescs.Value.Trim.Replace("'", " ")
        End If
        ' The delivery assessment choice is stored as the raw selected value, and only when
        ' something is selected.
        If rbtnlassessment.SelectedValue <> "" Then
            objANCD.DeliveryAssesss = rbtnlassessment.SelectedValue
        End If
        ' The pelvic assessment date is parsed as dd/MM/yyyy in the same way as the other dates,
        ' and only when the box is not blank.
        If txtpelvic.Value <> "" Then
            ObjGenFun.ConvertToDate(txtpelvic.Value, objANCD.PelvicAssessdate, "dd/MM/yyyy")
        End If
        If txtAntenatalNotes.Value <> "" Then
            objANCD.AntenatalNotes = txtAntenatalNotes.Value.Trim.Replace("'", " ")
        End If
        If txtGenCounselling.Value <> "" Then
            objANCD.GeneticCounselling = txtGenCounselling.Value.Trim.Replace("'", " ")
        End If
        ' The lifestyle and counselling topics from here to the end use the same pairing as the
        ' examination findings. A ticked box sets the Is flag and copies the text; an unticked box
        ' clears the text to "".
        If chkSmoking.Checked = True Then
            objANCD.IsSmoking = True
            objANCD.Smoking = txtSmoking.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsSmoking = False
            objANCD.Smoking = ""
        End If
        If chkAlcohol.Checked = True Then
            objANCD.IsAlcohol = True
            objANCD.Alcohol = txtAlcohol.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsAlcohol = False
            objANCD.Alcohol = ""
        End If
        If chkDruguse.Checked = True Then
            objANCD.IsDrugUse = True
            objANCD.DrugUse = txtDruguse.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsDrugUse = False
            objANCD.DrugUse = ""
        End If
        If chkworkplan.Checked = True Then
            objANCD.IsWorkPlan = True
            objANCD.WorkPlan = txtworkplan.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsWorkPlan = False
            objANCD.WorkPlan = ""
        End If
        If chkexercise.Checked = True Then
            objANCD.IsExcercise = True
            objANCD.Excercise = txtexercise.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsExcercise = False
            objANCD.Excercise = ""
        End If
        If chkCoitus.Checked = True Then
            objANCD.IsCoitus = True
            objANCD.Coitus = txtCoitus.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsCoitus = False
            objANCD.Coitus = ""
        End If
        If chkRest.Checked = True Then
            objANCD.IsRest = True
            objANCD.Rest = txtRest.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsRest = False
            objANCD.Rest = ""
        End If
        If chkTravel.Checked = True Then
            objANCD.IsTravel = True
            objANCD.Travel = txtTravel.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsTravel = False
            objANCD.Travel = ""
        End If
        If chkPremature.Checked = True Then
            objANCD.IsPremature = True
            objANCD.Premature = txtpremature.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsPremature = False
            objANCD.Premature = ""
        End If
        If chkPregComplications.Checked = True Then
            objANCD.IsPregComplication = True
            objANCD.PregComplication = txtComplications.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsPregComplication = False
            objANCD.PregComplication = ""
        End If
        If chkprenatalclass.Checked = True Then
            objANCD.IsPrenatalcourse = True
            objANCD.Prenatalcourse = txtprenatalclasses.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsPrenatalcourse = False
            objANCD.Prenatalcourse = ""
        End If
        If chkdentalcare.Checked = True Then
            objANCD.IsDentalCare = True
            objANCD.DentalCare = txtDentalCare.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsDentalCare = False
            objANCD.DentalCare = ""
        End If
        If chkRiskIVD.Checked = True Then
            objANCD.IsRiskIVD = True
            objANCD.RiskIVD = txtRiskIVD.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsRiskIVD = False
            objANCD.RiskIVD = ""
        End If
        If chkBrestfeeding.Checked = True Then
            objANCD.IsBreastfeeding = True
            objANCD.Breastfeeding = txtBreastfeed.Value.Trim.Replace("'", " ")

        Else
            objANCD.IsBreastfeeding = False
            objANCD.Breastfeeding = ""
        End If
        If chkNutrition.Checked = True Then
            objANCD.IsNutrition = True
            objANCD.Nutrition = txtNutrition.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsNutrition = False
            objANCD.Nutrition = ""
        End If
        If chkDiet.Checked = True Then
            objANCD.IsDiet = True
            objANCD.Diet = txtDiet.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsDiet = False
            objANCD.Diet = ""
        End If
        If chkBreastCare.Checked = True Then
            objANCD.IsBreastCare = True
            objANCD.BreastCare = txtBreastCare.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsBreastCare = False
            objANCD.BreastCare = ""
        End If
        If chkFMCounts.Checked = True Then
            objANCD.IsFMCounts = True
            objANCD.FMCounts = txtFMcount.Value.Trim.Replace("'", " ")

        Else
            objANCD.IsFMCounts = False
            objANCD.FMCounts = ""
        End If
        If chkPainRelief.Checked = True Then
            objANCD.IsPainrelief = True
            objANCD.Painrelief = txtPainRelief.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsPainrelief = False
            objANCD.Painrelief = ""
        End If
        If chkDeliveryType.Checked = True Then
            objANCD.IsDeliveryType = True
            objANCD.DeliveryType = txtDeliveryType.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsDeliveryType = False
            objANCD.DeliveryType = ""
        End If
        If chkLabourSupport.Checked = True Then
            objANCD.IslabourSupport = True
            objANCD.labourSupport = txtLabourSupport.Value.Trim.Replace("'", " ")
        Else
            objANCD.IslabourSupport = False
            objANCD.labourSupport = ""
        End If
        If chkEarlydischarge.Checked = True Then
            objANCD.IsEarlyDischarge = True
            objANCD.EarlyDischarge = txtEarlydischarge.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsEarlyDischarge = False
            objANCD.EarlyDischarge = ""
        End If
        If chkCircumcision.Checked = True Then
            objANCD.IsCircumcision = True
            objANCD.Circumcision = txtCircumcision.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsCircumcision = False
            objANCD.Circumcision = ""
        End If
        If chkRoomin.Checked = True Then
            objANCD.IsRoomIn = True
            objANCD.RoomIn = txtRoomin.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsRoomIn = False
            objANCD.RoomIn = ""
        End If
        ' chkOthers and txtDiscussionOthers fill the discussion "others" pair. This is separate
        ' from txtOthers, which filled HistoryOthers earlier.
        If chkOthers.Checked = True Then
            objANCD.IsDisccusionOthers = True
            objANCD.DisccusionOthers = txtDiscussionOthers.Value.Trim.Replace("'", " ")
        Else
            objANCD.IsDisccusionOthers = False
            objANCD.DisccusionOthers = ""
        End If
        ' The caller receives a fully built DTO. Fields for blank inputs keep their defaults, and
        ' every checkbox pair has an explicit flag and text.
        Return objANCD
    End Function
#End Region

#Region "Function : Get Estimated Duedate"
    ''' -----------------------------------------------------------------------------
    ''' Procedure	:	GetEstimatedDuedate
    ''' Description	:	Function for getting estimated due date
    ''' ---------------------------------------------------------------------------
    <WebMethod()> _
    Public Shared Function GetEstimatedDuedate(ByVal LMP As String) As String

        ' Because the method is Shared, new BLL and helper objects are created on each call and no
        ' page instance is involved. LMPDate starts at DateTime's default value and holds whatever
        ' ConvertToDate leaves in it.
        Dim LMPDate As DateTime
        Dim ObjANBll As New AntenatalBLL()
        Dim objGenFun As New GenFunction
        Try
            ' The client must send the LMP as dd/MM/yyyy, the same format the page's date boxes
            ' use.
            objGenFun.ConvertToDate(LMP, LMPDate, "dd/MM/yyyy")
            ' The due-date calculation itself happens in AntenatalBLL.GetEDD; this method only
            ' parses the input and formats the result.
            Dim EDD As DateTime = ObjANBll.GetEDD(LMPDate)
            ' In Visual Basic, comparing a DateTime with Nothing compares it with DateTime's
            ' default value. A result equal to that default is therefore treated as no answer.
            If EDD <> Nothing Then
                ' The due date is returned formatted as dd/MM/yyyy, matching the input format, so
                ' the client can place it straight into a date box.
                Return objGenFun.GetDateString(EDD, "dd/MM/yyyy")
            End If
        Catch ex As Exception
            ' Any exception is logged with the method name, the message and the request's raw URL.
            ' The client then gets a null result instead of an error.
            objGenFun.AddToLogFile("Method : " & System.Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & HttpContext.Current.Request.RawUrl, ex, "", "")
            Return Nothing
        End Try
        ' This line is reached when GetEDD returns the default DateTime, so the caller gets a null
        ' result in that case too.
        Return Nothing
    End Function
#End Region

End Class
