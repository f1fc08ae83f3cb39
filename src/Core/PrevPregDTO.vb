Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' One row of the previous pregnancies grid. OpnKey 0 means the row belongs to the consultation
    ''' being saved.
    ''' </summary>
    Public Class PrevPregDTO
        Public Slno, OpnKey As Integer
        Public Year, Gender, GestAge, DelivaryType, BirthPlace, duration, CurrentStatus, Comments, Docode As String
        Public birthwt As Double
        Public Removed As Boolean
    End Class

End Namespace
