Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' Header of a uniform request from HR/HOD, as the Uniform Request page hands it to LaundryBLL.
    ''' </summary>
    Public Class LLuniformRequestHRHODhdrDto
        Public Property SerialNo As Integer
        Public Property ReferenceNo As Integer
        Public Property ReferenceDate As Date
        ''' <summary>Remarks with each quote doubled, as the page writes them.</summary>
        Public Property Remarks As String
        Public Property UserCode As String
        ''' <summary>"HR" or "HOD".</summary>
        Public Property WhetherHRorHOD As String
        ''' <summary>Employee code of the requesting HR or HOD.</summary>
        Public Property UsercodeHRorHOD As String
        Public Property UnfrmRqstList As List(Of LLuniformRequestHRHODdtlDto)
    End Class

End Namespace
