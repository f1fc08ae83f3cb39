Imports Cylaza.Mediware.CAS.Core

Namespace Cylaza.Mediware.CAS.Domain

    Public Class AntenatalBLL

        ''' <summary>
        ''' Serves the error log in SaveAntenatalNotes and the date text of DateText; each
        ''' AntenatalBLL holds its own instance.
        ''' </summary>
        Private ReadOnly Gen As New GenFunction

        ''' <summary>
        ''' The patient's antenatal records, newest first, each with the columns of its consultation's
        ''' record. Bounds of Date.MinValue (Nothing) are open; category "OBSTETRICS" keeps the
        ''' obstetric records, "" keeps all. The page passes opnKey 0 and doctorCode "": they select nothing.
        ''' </summary>
        Public Function LoadAntenatalNotes(ByVal opnKey As Integer, ByVal ptNo As String, ByVal doctorCode As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal category As String) As DataTable
            ' The join keeps only notes whose consultation row exists, and it lets the patient and
            ' date filters apply to op_consultation's columns.
            Dim sql As String = "SELECT a.* FROM antenatal_notes a JOIN op_consultation c ON c.opn_key = a.opn_key WHERE c.pt_no = @p0"
            ' Each bound adds its clause only when set. The argument list below stays ptNo,
            ' fromDate, toDate either way, so @p1 and @p2 always name the same values.
            If fromDate <> Date.MinValue Then sql &= " AND c.visit_date >= @p1"
            If toDate <> Date.MinValue Then sql &= " AND c.visit_date <= @p2"
            ' Any category other than exactly "OBSTETRICS" adds no filter, so "" is only one of
            ' the values that keep every record.
            If category = "OBSTETRICS" Then sql &= " AND a.anc_obstetrics = 'Y'"
            ' Ties on visit_date fall back to opn_key, highest first, so records of one day come
            ' out in a fixed order.
            Return Query(sql & " ORDER BY c.visit_date DESC, a.opn_key DESC", ptNo, fromDate, toDate)
        End Function

        ''' <summary>
        ''' The patient's previous pregnancies as the grid binds them: stored rows are Saved "T" and
        ''' Removed "F". They belong to the patient, so rows of every consultation are listed.
        ''' </summary>
        Public Function LoadPrevPregnancyDetails(ByVal opnKey As Integer, ByVal ptNo As String, ByVal doctorCode As String, ByVal fromDate As Date, ByVal toDate As Date) As DataTable
            ' There is no date or doctor filter: every row of the patient is returned, ordered by
            ' serial. The constant 'T' and 'F' columns give the grid its saved and removed flags.
            ' The returned opn_key lets SavePrevPregnancies keep each row's own consultation.
            Return Query("SELECT pp_slno, pp_year, pp_gender, pp_gestage, pp_birthwt, pp_deltype, pp_birthplace, pp_duration, ppc_currstatus, pp_comments, 'T' AS saved, 'F' AS removed, opn_key FROM prev_pregnancy WHERE pt_no = @p0 ORDER BY pp_slno", ptNo)
        End Function

        ''' <summary>
        ''' Stores the antenatal record of the consultation; a consultation not stored yet (OpnKey 0)
        ''' is stored first and its key put into op. A second save of the same consultation updates
        ''' its record. Flags are stored as "Y"/"N". False, with the error logged, when it could not be stored.
        ''' </summary>
        Public Function SaveAntenatalNotes(ByVal op As OpConsultDto, ByVal dto As AntenatalDTO) As Boolean
            Try
                ' The new key is written into op before the notes are stored. If the notes insert
                ' then fails, op already holds the key, so a retry with the same op updates that
                ' consultation instead of adding another.
                If op.OpnKey = 0 Then
                    ' RETURNING opn_key makes the insert yield the new key, which CInt converts.
                    ' An unentered VisitDate is passed as Nothing.
                    op.OpnKey = CInt(Execute("INSERT INTO op_consultation (visit_slno, pt_no, doctor_code, user_code, visit_date) VALUES (@p0, @p1, @p2, @p3, @p4) RETURNING opn_key", op.VisitSlNo, op.PatientNo, op.DoctorCode, op.UserCode, DateOrNull(op.VisitDate)))
                End If
                ' The insertion order matters: opn_key must stay the first key, because the update
                ' list below skips the first column. For ann_startopnkey, a StartOpnKey of 0 with
                ' a new key of 57 stores 57, while a StartOpnKey of 12 stores 12.
                Dim record As New Dictionary(Of String, Object) From {
                    {"opn_key", op.OpnKey}, {"ann_startopnkey", If(dto.StartOpnKey > 0, dto.StartOpnKey, op.OpnKey)}, {"anc_obstetrics", dto.ANC_OBSTETRICS},
                    {"gravida", dto.Gravida}, {"para", dto.Para}, {"tot_live_birth", dto.TotallivBirth}, {"tot_abortion", dto.TotalAbortions}, {"tot_ectopic", dto.TotalEctopic},
                    {"tot_stillbirth", dto.TotalStillbirths}, {"tot_neonatal_death", dto.TotalNeonatalDeath}, {"tot_pregnancy", dto.TotalPregnancy},
                    {"heavy_birth_weight", dto.HeavyBirthWt}, {"low_birth_weight", dto.LowBirthWt}, {"ann_menarch", dto.Menarcheyear}, {"ann_marital", dto.MaritalYear},
                    {"lmp_cycle", dto.PrevCycles}, {"anc_medicalhist", dto.MedicalHistory}, {"lmp", DateOrNull(dto.LMP)}, {"edd", DateOrNull(dto.EDD)},
                    {"us", DateOrNull(dto.UltraSound)}, {"edd_revised", DateOrNull(dto.RevisedEDD)}, {"lmp_confident", YN(dto.LMPconfident)},
                    {"anc_aanemia", dto.Aanemia}, {"anc_uti", dto.UTI}, {"anc_torchinfec", dto.TorchInfections}, {"anc_others", dto.HistoryOthers},
                    {"micturition", dto.Micturition}, {"bowels", dto.Bowels}, {"dymeno", dto.Dymenorr}, {"flow", dto.Flow}, {"imb", dto.IMB}, {"pcb", dto.PCB}, {"pmb", dto.PMB},
                    {"anc_menstrualhist", AsTyped(dto.ANC_MENSTRUALHIST)}, {"anc_maritalhist", AsTyped(dto.ANC_MARITALHIST)}, {"anc_inferttreatment", AsTyped(dto.ANC_INFERTTREATMENT)},
                    {"anc_pastsurgical", AsTyped(dto.ANC_PASTSURGICAL)}, {"anc_familyhist", AsTyped(dto.ANC_FAMILYHIST)}, {"anc_congenital", AsTyped(dto.ANC_CONGENITAL)},
                    {"anc_allergies", AsTyped(dto.ANC_ALLERGIES)}, {"bg_code", dto.BG_CODE}, {"and_phyexamdate", DateText(dto.PhyExamdate)},
                    {"pe_head", YN(dto.IsHeadNeck)}, {"pe_head_rem", dto.headNeckThyroid}, {"pe_ent", YN(dto.IsENT)}, {"pe_ent_rem", dto.ENT},
                    {"pe_teeth", YN(dto.IsTeeth)}, {"pe_teeth_rem", dto.Teeth}, {"pe_breast", YN(dto.IsBreast)}, {"pe_breast_rem", dto.BreastOrNipple},
                    {"pe_resp", YN(dto.IsRespiratory)}, {"pe_resp_rem", dto.Respiratory}, {"pe_abdomen", YN(dto.IsAbdomen)}, {"pe_abdomen_rem", dto.Abdomen},
                    {"pe_cytology", YN(dto.IsCytology)}, {"pe_cytology_rem", dto.Cytology}, {"pe_neuro", YN(dto.IsNueorological)}, {"pe_neuro_rem", dto.Nueorological},
                    {"pe_heart", YN(dto.IsHeartVascular)}, {"pe_heart_rem", dto.HeartVascular}, {"pe_pelvis", YN(dto.IsVulva)}, {"pe_pelvis_rem", dto.Vulva},
                    {"pe_vagina", YN(dto.Isvagina)}, {"pe_vagina_rem", dto.vagina}, {"pe_fornices", YN(dto.IsFornices)}, {"pe_fornices_rem", dto.Fornices},
                    {"pe_uterus", YN(dto.IsUterus)}, {"pe_uterus_rem", dto.Uterus}, {"pe_cervix", YN(dto.IsCervix)}, {"pe_cervix_rem", dto.Cervix},
                    {"pe_adnexa", YN(dto.IsAdnexa)}, {"pe_adnexa_rem", dto.Adnexa},
                    {"us_date", DateText(dto.UltraSounddate)}, {"us_gestage", dto.USgestAge}, {"us_ageduration", dto.USAgedurationDays}, {"us_gestagedays", dto.USGestAgedays},
                    {"us_amnofluid", dto.USAmnofluid}, {"us_presentation", dto.USPresentations}, {"anc_maturity", dto.USmaturity}, {"us_plasanta", dto.USPlacenta},
                    {"us_bpd", dto.USBPD}, {"us_fl", dto.USFL}, {"us_ac", dto.USAC}, {"us_efw", dto.USEFW}, {"us_crl", dto.USCRL}, {"us_pl", dto.USPL}, {"us_gs", dto.USGS},
                    {"us_ys", dto.USYS}, {"us_nt", dto.USNT}, {"us_hc", dto.USHC}, {"us_afi", dto.USAFI}, {"us_fh", dto.USFH}, {"anc_doppler", dto.USDOPPLER},
                    {"anc_ratio", dto.USRATIO}, {"anc_ectopic", dto.USECTOPIC}, {"us_comments", dto.USComments}, {"us_gender", dto.USGenderDesc},
                    {"da_assess", dto.DeliveryAssesss}, {"and_pelvicasesdate", DateText(dto.PelvicAssessdate)}, {"da_antenotes", dto.AntenatalNotes}, {"da_genetic", dto.GeneticCounselling},
                    {"dt_smoke", YN(dto.IsSmoking)}, {"dt_smokerem", dto.Smoking}, {"dt_alcohol", YN(dto.IsAlcohol)}, {"dt_alcoholrem", dto.Alcohol},
                    {"dt_drug", YN(dto.IsDrugUse)}, {"dt_drugrem", dto.DrugUse}, {"dt_workplan", YN(dto.IsWorkPlan)}, {"dt_workplanrem", dto.WorkPlan},
                    {"dt_exercise", YN(dto.IsExcercise)}, {"dt_exerciserem", dto.Excercise}, {"dt_coitus", YN(dto.IsCoitus)}, {"dt_coitusrem", dto.Coitus},
                    {"dt_rest", YN(dto.IsRest)}, {"dt_restrem", dto.Rest}, {"dt_travel", YN(dto.IsTravel)}, {"dt_travelrem", dto.Travel},
                    {"dt_premature", YN(dto.IsPremature)}, {"dt_prematurerem", dto.Premature}, {"dt_pregnancy", YN(dto.IsPregComplication)}, {"dt_pregnancyrem", dto.PregComplication},
                    {"dt_prenatal", YN(dto.IsPrenatalcourse)}, {"dt_prenatalrem", dto.Prenatalcourse}, {"dt_dental", YN(dto.IsDentalCare)}, {"dt_dentalrem", dto.DentalCare},
                    {"anc_rskjvd", YN(dto.IsRiskIVD)}, {"anc_rskjvdrem", dto.RiskIVD}, {"dt_breastfeed", YN(dto.IsBreastfeeding)}, {"dt_breastfeedrem", dto.Breastfeeding},
                    {"dt_nutrition", YN(dto.IsNutrition)}, {"dt_nutritionrem", dto.Nutrition}, {"dt_diet", YN(dto.IsDiet)}, {"dt_dietrem", dto.Diet},
                    {"dt_breastcare", YN(dto.IsBreastCare)}, {"dt_breastcarerem", dto.BreastCare}, {"dt_fmcounts", YN(dto.IsFMCounts)}, {"dt_fmcountsrem", dto.FMCounts},
                    {"dt_painrelief", YN(dto.IsPainrelief)}, {"dt_painreliefrem", dto.Painrelief}, {"dt_deliverytype", YN(dto.IsDeliveryType)}, {"dt_deliverytyperem", dto.DeliveryType},
                    {"dt_laboursupp", YN(dto.IslabourSupport)}, {"dt_laboursupprem", dto.labourSupport}, {"dt_earlydischarge", YN(dto.IsEarlyDischarge)}, {"dt_earlydischargerem", dto.EarlyDischarge},
                    {"dt_circum", YN(dto.IsCircumcision)}, {"dt_circumrem", dto.Circumcision}, {"dt_room", YN(dto.IsRoomIn)}, {"dt_roomrem", dto.RoomIn},
                    {"anc_dtother", YN(dto.IsDisccusionOthers)}, {"anc_dtothersrem", dto.DisccusionOthers}}
                ' Keys and Values of one unchanged dictionary enumerate in matching order, so
                ' column i is paired with @pi and the i-th value.
                Dim columns As List(Of String) = record.Keys.ToList()
                ' With columns opn_key, ann_startopnkey, anc_obstetrics and so on, this builds
                ' INSERT INTO antenatal_notes (opn_key, ann_startopnkey, …) VALUES (@p0, @p1, …)
                ' ON CONFLICT (opn_key) DO UPDATE SET ann_startopnkey = EXCLUDED.ann_startopnkey,
                ' …. A second save therefore replaces every column, nulls included. Only the
                ' column names fixed above are spliced into the text; every value goes in as a
                ' parameter.
                Execute("INSERT INTO antenatal_notes (" & String.Join(", ", columns) & ") VALUES (" & String.Join(", ", columns.Select(Function(c, i) "@p" & i)) &
                        ") ON CONFLICT (opn_key) DO UPDATE SET " & String.Join(", ", columns.Skip(1).Select(Function(c) c & " = EXCLUDED." & c)), record.Values.ToArray())
                Return True
            Catch ex As Exception
                ' A failure in either insert is logged with the patient number and visit serial,
                ' then reported as False instead of being thrown.
                Gen.AddToLogFile("Method : SaveAntenatalNotes , Exception: " & ex.Message, ex, op.PatientNo, op.VisitSlNo)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Stores the grid rows of dto.lstPrevPreg under the patient and their serial: a removed row
        ''' is deleted, any other inserted or updated. A row with OpnKey 0 takes the consultation of op.
        ''' </summary>
        Public Function SavePrevPregnancies(ByVal op As OpConsultDto, ByVal dto As AntenatalDTO) As Boolean
            ' Call this after SaveAntenatalNotes: for a new consultation, that call is what sets
            ' op.OpnKey, which rows with OpnKey 0 take below. An empty list stores nothing and
            ' still returns True.
            For Each row As PrevPregDTO In dto.lstPrevPreg
                If row.Removed Then
                    ' A row is matched by patient and serial alone, so deleting a removed row that
                    ' was never stored affects nothing.
                    Execute("DELETE FROM prev_pregnancy WHERE pt_no = @p0 AND pp_slno = @p1", op.PatientNo, row.Slno)
                Else
                    ' This upsert is keyed on (pt_no, pp_slno): an existing serial has every
                    ' column replaced, opn_key and doctor_code included. Rows loaded by
                    ' LoadPrevPregnancyDetails carry their stored opn_key, so saving them again
                    ' keeps the consultation that first stored them.
                    Execute("INSERT INTO prev_pregnancy (pt_no, pp_slno, pp_year, pp_gender, pp_gestage, pp_birthwt, pp_deltype, pp_birthplace, pp_duration, ppc_currstatus, pp_comments, opn_key, doctor_code) " &
                            "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12) ON CONFLICT (pt_no, pp_slno) DO UPDATE SET pp_year = EXCLUDED.pp_year, pp_gender = EXCLUDED.pp_gender, " &
                            "pp_gestage = EXCLUDED.pp_gestage, pp_birthwt = EXCLUDED.pp_birthwt, pp_deltype = EXCLUDED.pp_deltype, pp_birthplace = EXCLUDED.pp_birthplace, pp_duration = EXCLUDED.pp_duration, " &
                            "ppc_currstatus = EXCLUDED.ppc_currstatus, pp_comments = EXCLUDED.pp_comments, opn_key = EXCLUDED.opn_key, doctor_code = EXCLUDED.doctor_code",
                            op.PatientNo, row.Slno, row.Year, row.Gender, row.GestAge, row.birthwt, row.DelivaryType, row.BirthPlace, row.duration, row.CurrentStatus, row.Comments,
                            If(row.OpnKey = 0, op.OpnKey, row.OpnKey), row.Docode)
                End If
            Next
            ' No exception is caught here, so a failing statement reaches the caller as an
            ' exception rather than False; True means only that the loop finished.
            Return True
        End Function

        ''' <summary>The estimated due date: 280 days after the LMP; Nothing for an LMP of Nothing.</summary>
        Public Function GetEDD(ByVal lmp As Date) As Date
            ' Nothing for a Date is Date.MinValue, so an unentered LMP returns Date.MinValue,
            ' which DateOrNull later turns into Nothing.
            If lmp = Nothing Then Return Nothing
            ' 280 days is 40 weeks counted from the LMP.
            Return lmp.AddDays(280)
        End Function

        ''' <summary>
        ''' The page doubles the quotes of the seven history texts (ANC_…HIST and the like), as a quoted
        ''' SQL literal needs; here they go in as parameters, so they are stored as typed.
        ''' </summary>
        Private Shared Function AsTyped(ByVal text As String) As String
            ' Each doubled quote becomes a single one: the page's can''t is stored as can't.
            Return text.Replace("''", "'")
        End Function

        Private Shared Function YN(ByVal flag As Boolean) As String
            ' Every Boolean column written by SaveAntenatalNotes goes through here, so the table
            ' only ever receives "Y" or "N".
            Return If(flag, "Y", "N")
        End Function

        Private Shared Function DateOrNull(ByVal value As Date) As Object
            ' Date.MinValue marks an unentered date; returning Nothing keeps a year-1 date from
            ' being passed.
            Return If(value = Date.MinValue, Nothing, CObj(value))
        End Function

        ''' <summary>A date as the form shows it (dd/MM/yyyy), or Nothing when not entered.</summary>
        Private Function DateText(ByVal value As Date) As Object
            ' Used for the physical-examination, ultrasound and pelvic-assessment dates, which are
            ' stored as text. LMP, EDD, the ultrasound date and the revised EDD go through
            ' DateOrNull as Date values instead.
            Return If(value = Date.MinValue, Nothing, Gen.GetDateString(value, "dd/MM/yyyy"))
        End Function

    End Class

End Namespace
