Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' One outpatient consultation: a doctor's visit of a patient. OpnKey 0 means none is stored yet.
    ''' </summary>
    Public Class OpConsultDto
        Public OpnKey As Integer
        Public DoctorCode, VisitSlNo, PatientNo, UserCode As String
        Public VisitDate As Date
    End Class

End Namespace
