Imports System.Web.UI
Imports Cylaza.Mediware.CAS.Core
Imports Cylaza.Mediware.CAS.Domain
Imports System.Web
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls


Partial Class EMR_AntenatalNotes
    Inherits System.Web.UI.Page

#Region "Private Methods"

   

#End Region

    ''' <summary>
    ''' Checks the two dates, may stop once to ask the user about the antenatal course, saves the
    ''' notes, and then saves the previous pregnancies held in the repeater's hidden fields. Every
    ''' early exit returns before anything is saved.
    ''' </summary>
    Protected Sub btSave_Click(sender As Object, e As EventArgs) Handles btSave.Click
        Dim objantenataldto As New AntenatalDTO
        Dim objantebll As New AntenatalBLL
        Dim objopdto As New OpConsultDto
        Dim objopbll As New OpConsultBLL
        Dim objgen As New GenFunction
        Dim VisitDate As Date
        Dim strVisitDate As String
        Dim strmsg As String
        Try
            If txtLMP.Value <> "" Then
                ' The parsed LMP and EDD live on an object that FillDTO replaces further down.
                ' Here they serve only the blank and format checks and the course comparisons
                ' below.
                If Not objgen.ConvertToDate(txtLMP.Value, objantenataldto.LMP, "dd/MM/yyyy") Then
                    RunScript("ShowError('Warning','Select valid LMP');", False)
                    ' The same two date-picker scripts are registered on nearly every exit path,
                    ' so the pickers come back after the postback.
                    RunScript("Initialisedatepick();", False)
                    RunScript("setDatePicker();", False)
                    txtLMP.Focus()
                    Return
                End If
            Else
                RunScript("ShowError('Warning','LMP cannot be blank.');", False)
                RunScript("Initialisedatepick();", False)
                RunScript("setDatePicker();", False)
                txtLMP.Focus()
                Return
            End If
            If txtEstimated.Value <> "" Then
                If Not objgen.ConvertToDate(txtEstimated.Value, objantenataldto.EDD, "dd/MM/yyyy") Then
                    RunScript("ShowError('Warning','Select valid estimated due date');", False)
                    RunScript("Initialisedatepick();", False)
                    RunScript("setDatePicker();", False)
                    txtEstimated.Focus()
                    Return
                End If
            Else
                RunScript("ShowError('Warning','Estimated due date cannot be blank.');", False)
                RunScript("Initialisedatepick();", False)
                RunScript("setDatePicker();", False)
                txtEstimated.Focus()
                Return
            End If

            ' The consultation is looked up from query-string values. DoctorCode, VisitSlNo,
            ' PatientNo, UserCode and VisitDate are then overwritten on it before saving.
            objopdto = objopbll.GetOpConsultation(Request("VisitNo"), Request("pt_no"), Request("DoCode"), "N")
            strVisitDate = Request("VisitDate")
            ' The result is ignored. If VisitDate is absent or not dd/MM/yyyy, VisitDate stays
            ' Date.MinValue, which is earlier than any EDD. That makes the "N" check below true
            ' whenever a start key exists, and the "C" check false.
            objgen.ConvertToDate(strVisitDate, VisitDate, "dd/MM/yyyy")

            ' For a new course where a start key exists and the visit falls before the EDD (for
            ' example one month before it), the user is asked first. The save goes ahead only on a
            ' postback where hidSaveflag already holds "T".
            If selCoursestatus.Value = "N" Then 'New
                If hidStartOpnKey.Value <> "0" AndAlso VisitDate < objantenataldto.EDD Then
                    If hidSaveflag.Value <> "T" Then
                        strmsg = " Antenatal course has not been covered estimated due date. Do you want to create new course?"
                        ' The message sits inside a single-quoted script literal, so it must not
                        ' contain a single quote.
                        RunScript("$('#divconfirmation').text('" & strmsg & "');", False)
                        RunScript("ShowDialog('NEW');", False)
                        RunScript("Initialisedatepick();", False)
                        RunScript("setDatePicker();", False)
                        ' Setting "F" and returning ends this pass. Nothing is saved until a later
                        ' submit arrives with the flag at "T".
                        hidSaveflag.Value = "F"
                        Return
                    End If
                End If
            ElseIf selCoursestatus.Value = "C" Then
                ' For a continuing course, a visit after the EDD needs the same confirmation. A
                ' visit on or before the EDD saves at once.
                If VisitDate > objantenataldto.EDD AndAlso hidSaveflag.Value <> "T" Then
                    strmsg = " Antenatal course has been covered estimated due date. Do you want to create this course as continous?"
                    RunScript("$('#divconfirmation').text('" & strmsg & "');", False)
                    RunScript("ShowDialog('CONTINUE');", False)
                    RunScript("Initialisedatepick();", False)
                    RunScript("setDatePicker();", False)
                    hidSaveflag.Value = "F"
                    Return
                End If
            End If

            ' This replaces the object that carried the validated dates. Every field set below
            ' goes onto the fresh DTO.
            objantenataldto = FillDTO()
            objopdto.DoctorCode = Request("DoCode")
            objopdto.VisitSlNo = Request("VisitNo")
            objopdto.PatientNo = Request("pt_no")
            objopdto.UserCode = CStr(Session("UserCode"))
            objopdto.VisitDate = VisitDate
            ' Quotes are treated three ways in this method. Gravida turns each one into a space,
            ' Para drops it, and the history fields below double it.
            objantenataldto.Gravida = txtGravida.Value.Replace("'", " ")
            objantenataldto.Para = txtPara.Value.Replace("'", "")
            ' Each blank count is stored as 0, so the DTO never receives an empty string for these
            ' four totals.
            If txtlivebirth.Value <> "" Then
                objantenataldto.TotallivBirth = txtlivebirth.Value
            Else
                objantenataldto.TotallivBirth = 0
            End If
            If txtStillbirths.Value <> "" Then
                objantenataldto.TotalStillbirths = txtStillbirths.Value
            Else
                objantenataldto.TotalStillbirths = 0
            End If
            If txtEctopic.Value <> "" Then
                objantenataldto.TotalEctopic = txtEctopic.Value
            Else
                objantenataldto.TotalEctopic = 0
            End If
            If txttotabortions.Value <> "" Then
                objantenataldto.TotalAbortions = txttotabortions.Value
            Else
                objantenataldto.TotalAbortions = 0
            End If
            ' Only a continuing course keeps the start key from the hidden field. A new course
            ' always gets 0.
            If selCoursestatus.Value = "C" Then
                objantenataldto.StartOpnKey = hidStartOpnKey.Value.Trim
            Else
                objantenataldto.StartOpnKey = 0
            End If
            objantenataldto.ANC_MENSTRUALHIST = txtMenstrualHistory.Value.Trim.Replace("'", "''")
            objantenataldto.ANC_MARITALHIST = txtMaritalHistory.Value.Trim.Replace("'", "''")
            objantenataldto.ANC_INFERTTREATMENT = txtTreatmentInfertility.Value.Trim.Replace("'", "''")
            objantenataldto.ANC_PASTSURGICAL = txtSurgicalHistory.Value.Trim.Replace("'", "''")
            objantenataldto.ANC_FAMILYHIST = txtFamilyHistory.Value.Trim.Replace("'", "''")
            objantenataldto.ANC_CONGENITAL = txtConginatal.Value.Trim.Replace("'", "''")
            objantenataldto.ANC_ALLERGIES = txtAllergies.Value.Trim.Replace("'", "''")
            ' Index 0 counts as no choice, so BG_CODE keeps whatever FillDTO put there.
            If cmb_bloodgroup.SelectedIndex > 0 Then objantenataldto.BG_CODE = cmb_bloodgroup.Value

            objantenataldto.ANC_OBSTETRICS = "Y"
            ' Previous pregnancies are written only after the notes save reports success, and both
            ' calls share the same consultation DTO.
            If objantebll.SaveAntenatalNotes(objopdto, objantenataldto) Then
                Dim objprevDto As New PrevPregDTO
                objgen.ConvertToDate(strVisitDate, VisitDate, "dd/MM/yyyy")
                ' Every repeater item is sent, including rows hidden as removed, because hiding
                ' leaves them in Items. The Removed flag below tells the two kinds apart.
                If rptPregDetail.Items.Count > 0 Then
                    For k As Integer = 0 To rptPregDetail.Items.Count - 1
                        objprevDto = New PrevPregDTO
                        objprevDto.Slno = CType(rptPregDetail.Items(k).FindControl("hidItemSlno"), HtmlInputHidden).Value
                        objprevDto.Year = CType(rptPregDetail.Items(k).FindControl("hidYear"), HtmlInputHidden).Value
                        objprevDto.Gender = CType(rptPregDetail.Items(k).FindControl("hidGender"), HtmlInputHidden).Value
                        If CType(rptPregDetail.Items(k).FindControl("hidGestAge"), HtmlInputHidden).Value <> "" Then
                            objprevDto.GestAge = CType(rptPregDetail.Items(k).FindControl("hidGestAge"), HtmlInputHidden).Value
                        Else
                            objprevDto.GestAge = ""
                        End If
                        If CType(rptPregDetail.Items(k).FindControl("hidBirthWt"), HtmlInputHidden).Value <> "" Then
                            objprevDto.birthwt = Convert.ToDouble(CType(rptPregDetail.Items(k).FindControl("hidBirthWt"), HtmlInputHidden).Value)
                        Else
                            objprevDto.birthwt = 0.0
                        End If
                        objprevDto.DelivaryType = CType(rptPregDetail.Items(k).FindControl("hidDelType"), HtmlInputHidden).Value
                        objprevDto.BirthPlace = CType(rptPregDetail.Items(k).FindControl("hidBirthPlace"), HtmlInputHidden).Value
                        objprevDto.duration = CType(rptPregDetail.Items(k).FindControl("hidDuration"), HtmlInputHidden).Value
                        objprevDto.CurrentStatus = CType(rptPregDetail.Items(k).FindControl("hidCurStatus"), HtmlInputHidden).Value
                        objprevDto.Comments = CType(rptPregDetail.Items(k).FindControl("hidComments"), HtmlInputHidden).Value
                        ' Only the exact value "T" marks a row as removed. Any other value, blank
                        ' included, counts as kept.
                        If CType(rptPregDetail.Items(k).FindControl("hidRemoved"), HtmlInputHidden).Value = "T" Then
                            objprevDto.Removed = True
                        Else
                            objprevDto.Removed = False
                        End If
                        objprevDto.Docode = Request("DoCode").Trim()
                        ' Rows with no OPN key are sent with key 0.
                        If CType(rptPregDetail.Items(k).FindControl("hidOPNKey"), HtmlInputHidden).Value <> "" Then
                            objprevDto.OpnKey = CType(rptPregDetail.Items(k).FindControl("hidOPNKey"), HtmlInputHidden).Value
                        Else
                            objprevDto.OpnKey = 0
                        End If
                        objantenataldto.lstPrevPreg.Add(objprevDto)
                    Next
                    ' When this fails, the notes above are already saved. The method returns
                    ' before hdnChanged is reset, before the page reload, and before the
                    ' date-picker scripts at the end.
                    If Not objantebll.SavePrevPregnancies(objopdto, objantenataldto) Then
                        RunScript("ShowError('Error','Failed to save!.');", False)
                        Return
                    End If
                End If
                ' Reset only after every save step has succeeded, then the page reloads its data
                ' through LoadAntenatalNotes.
                hdnChanged.Value = "0"
                RunScript("ShowError('Info','Data Saved Successfully');", False)
                LoadAntenatalNotes()
            Else
                RunScript("ShowError('Error','Failed to save!.');", False)
            End If
            ' These run after a full success and after a failed notes save, but not after an early
            ' return.
            RunScript("Initialisedatepick();", False)
            RunScript("setDatePicker();", False)
        Catch ex As Exception
            ' Any exception in the method, a failed number or date conversion included, is
            ' appended to the log with the method name and the raw URL. The user then gets the
            ' same failure message as a failed save.
            objgen.AddToLogFile("Method : " + System.Reflection.MethodBase.GetCurrentMethod().Name + " , Exception: " + ex.Message + " Exception Path : " + System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            RunScript("ShowError('Error','Failed to save!.');", False)
        End Try
    End Sub

End Class
