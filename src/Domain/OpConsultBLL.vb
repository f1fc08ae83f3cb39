Imports Cylaza.Mediware.CAS.Core

Namespace Cylaza.Mediware.CAS.Domain

    Public Class OpConsultBLL

        ''' <summary>
        ''' The stored consultation of the visit, patient and doctor; with none, a DTO whose OpnKey
        ''' is 0. The flag is passed on by the callers ("N") and selects nothing here.
        ''' </summary>
        Public Function GetOpConsultation(ByVal visitNo As String, ByVal ptNo As String, ByVal doCode As String, ByVal flag As String) As OpConsultDto
            Dim dto As New OpConsultDto
            Dim table As DataTable = Query("SELECT opn_key, doctor_code, visit_slno, pt_no, user_code, visit_date FROM op_consultation WHERE visit_slno = @p0 AND pt_no = @p1 AND doctor_code = @p2 ORDER BY opn_key DESC LIMIT 1", visitNo, ptNo, doCode)
            If table.Rows.Count > 0 Then
                Dim row As DataRow = table.Rows(0)
                dto.OpnKey = CInt(row("opn_key"))
                dto.DoctorCode = row("doctor_code").ToString()
                dto.VisitSlNo = row("visit_slno").ToString()
                dto.PatientNo = row("pt_no").ToString()
                dto.UserCode = row("user_code").ToString()
                If Not IsDBNull(row("visit_date")) Then dto.VisitDate = CDate(row("visit_date"))
            End If
            Return dto
        End Function

    End Class

End Namespace
