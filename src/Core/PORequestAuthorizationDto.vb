Namespace Cylaza.Mediware.CAS.Core

    ''' <summary>
    ''' One indent line to be recorded as authorised for a purchase-order request.
    ''' </summary>
    Public Class PORequestAuthorizationDto
        Public Property INC_SLNO As Integer
        Public Property ITN_SLNO As Integer
        Public Property IT_CODE As String
        Public Property DA_CODE_LV2 As String
    End Class

End Namespace
