Public Class frm_part_create
    <Serializable()> Public Structure Contact
        Public S_NO As Integer
        Public Party_Code As String
        Public Party_Name As String
        Public Address As String
        Public City As String
        Public State As String
        Public Country As String
        Public telephone As String
        Public Mobile As String
        Public Credit_limit As Double
    End Structure
End Class
