Imports Cylaza.Mediware.CAS.Domain.Database

Namespace Cylaza.Sysatro.CAS.Domain

    Public Class BloodBankBLL

        ''' <summary>The blood groups (BG_Code, BGC_Alias); a code given as filter selects that group alone.</summary>
        Public Function GetBloodGroups(ByVal filter As String) As DataTable
            Return Query("SELECT bg_code AS ""BG_Code"", bgc_alias AS ""BGC_Alias"" FROM blood_group WHERE @p0 = '' OR bg_code = @p0", If(filter, ""))
        End Function

    End Class

End Namespace
