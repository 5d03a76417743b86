''' <summary>
''' Fills in the shade-specific parts of Name_Creation. These are its title and label, the file
''' Shade_Creation.BIN, and how a Contact holding a serial number and shade name is built and read.
''' Entries pass through the overrides as Object and are cast back to Contact, so an entry of any
''' other type fails the cast.
''' </summary>
Public Class Frm_Shade_Creation
    Inherits Name_Creation
    <Serializable()> Public Structure Contact
        Public S_NO As Integer
        Public Shade_Name As String
    End Structure

    Public Sub New()
        MyBase.New("Shade Creation", "Shade")
    End Sub

    Protected Overrides ReadOnly Property File_Name() As String
        Get
            Return "Shade_Creation.BIN"
        End Get
    End Property

    Protected Overrides Function New_Contact(ByVal S_NO As Integer, ByVal Name As String) As Object
        Return New Contact With {.S_NO = S_NO, .Shade_Name = Name}
    End Function

    Protected Overrides Function Name_Of(ByVal Entry As Object) As String
        Return CType(Entry, Contact).Shade_Name
    End Function

    Protected Overrides Function S_NO_Of(ByVal Entry As Object) As Integer
        Return CType(Entry, Contact).S_NO
    End Function
End Class
