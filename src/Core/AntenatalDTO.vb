Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' The antenatal record of one consultation as the form fills it. A date left at Date.MinValue
    ''' was not entered.
    ''' </summary>
    Public Class AntenatalDTO
        ' History
        Public Gravida, Para, Menarcheyear, PrevCycles, MedicalHistory, MaritalYear, Aanemia, UTI, TorchInfections, HistoryOthers, Micturition, Bowels, Flow, Dymenorr, PMB, IMB, PCB, BG_CODE As String
        ''' <summary>
        ''' SaveAntenatalNotes passes the first seven of these through AsTyped to undo the page's
        ''' doubled quotes. ANC_OBSTETRICS is stored as given, and LoadAntenatalNotes' "OBSTETRICS"
        ''' category keeps the records where it is "Y".
        ''' </summary>
        Public ANC_MENSTRUALHIST, ANC_MARITALHIST, ANC_INFERTTREATMENT, ANC_PASTSURGICAL, ANC_FAMILYHIST, ANC_CONGENITAL, ANC_ALLERGIES, ANC_OBSTETRICS As String
        ''' <summary>
        ''' A StartOpnKey of 0 or less makes SaveAntenatalNotes store the record's own consultation
        ''' key as ann_startopnkey.
        ''' </summary>
        Public TotallivBirth, TotalStillbirths, TotalEctopic, TotalAbortions, TotalNeonatalDeath, TotalPregnancy, StartOpnKey As Integer
        Public HeavyBirthWt, LowBirthWt As Decimal
        ''' <summary>
        ''' LMP, EDD, UltraSound and RevisedEDD are stored as dates. PhyExamdate, UltraSounddate and
        ''' PelvicAssessdate are stored as dd/MM/yyyy text. Date.MinValue becomes Nothing in both
        ''' cases.
        ''' </summary>
        Public LMP, EDD, UltraSound, RevisedEDD, PhyExamdate, UltraSounddate, PelvicAssessdate As Date
        Public LMPconfident As Boolean
        ' Examination: each finding is a tick and its remark
        Public IsHeadNeck, IsENT, IsTeeth, IsBreast, IsRespiratory, IsAbdomen, IsCytology, IsNueorological, IsHeartVascular, IsVulva, Isvagina, IsFornices, IsUterus, IsCervix, IsAdnexa As Boolean
        Public headNeckThyroid, ENT, Teeth, BreastOrNipple, Respiratory, Abdomen, Cytology, Nueorological, HeartVascular, Vulva, vagina, Fornices, Uterus, Cervix, Adnexa As String
        ' Ultrasound and delivery assessment
        Public USgestAge, USAgedurationDays, USGestAgedays, USAmnofluid, USPresentations, USmaturity, USPlacenta, USBPD, USFL, USAC, USEFW, USCRL, USPL, USGS, USYS, USNT, USHC, USAFI, USFH, USDOPPLER, USRATIO, USECTOPIC, USComments, USGenderDesc As String
        Public DeliveryAssesss, AntenatalNotes, GeneticCounselling As String
        ' Discussion topics: each is a tick and its remark
        Public IsSmoking, IsAlcohol, IsDrugUse, IsWorkPlan, IsExcercise, IsCoitus, IsRest, IsTravel, IsPremature, IsPregComplication, IsPrenatalcourse, IsDentalCare, IsRiskIVD, IsBreastfeeding, IsNutrition, IsDiet, IsBreastCare, IsFMCounts, IsPainrelief, IsDeliveryType, IslabourSupport, IsEarlyDischarge, IsCircumcision, IsRoomIn, IsDisccusionOthers As Boolean
        Public Smoking, Alcohol, DrugUse, WorkPlan, Excercise, Coitus, Rest, Travel, Premature, PregComplication, Prenatalcourse, DentalCare, RiskIVD, Breastfeeding, Nutrition, Diet, BreastCare, FMCounts, Painrelief, DeliveryType, labourSupport, EarlyDischarge, Circumcision, RoomIn, DisccusionOthers As String
        ''' <summary>
        ''' The list starts empty. Only SavePrevPregnancies reads it; SaveAntenatalNotes ignores it.
        ''' </summary>
        Public lstPrevPreg As New List(Of PrevPregDTO)
    End Class

End Namespace
