Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>Diagnoses of a consultation. The antenatal page only creates it.</summary>
    Public Class DiagnosisBLL
    End Class

End Namespace
