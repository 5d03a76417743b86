''' <summary>
''' Declares a serializable record holding S_NO, Party_Code, DD_NO and Amount.
''' </summary>
Public Class Frm_Income_form
    <Serializable()> Public Structure Contact
        Public S_NO As Integer
        Public Party_Code As String
        Public DD_NO As String
        Public Amount As Double
    End Structure
End Class
