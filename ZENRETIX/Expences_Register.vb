''' <summary>
''' Declares a serializable record holding a serial number, claim person, department and total
''' amount.
''' </summary>
Public Class Expences_Register
    <Serializable()> Public Structure Contacts
        Public S_No As Integer
        Public Claim_Person As String
        Public Department As String
        Public Tot_amount As Double
    End Structure
End Class
