Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' One item row of a uniform request from HR/HOD.
    ''' </summary>
    Public Class LLuniformRequestHRHODdtlDto
        Public Property SerialNoFRMhdr As Integer
        Public Property ListOrderSerial As Integer
        Public Property DepartmentCode As String
        Public Property EmployeeCode As String
        Public Property ItemCode As String
        Public Property Qty As Integer
        Public Property EditMode As Boolean
        ''' <summary>True for a saved row that the user deleted: Save removes it.</summary>
        Public Property RemoveMode As Boolean
    End Class

End Namespace
