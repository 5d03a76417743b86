''' <summary>
''' Declares a public class with no members, so instances hold no state or behavior.
''' </summary>
Public Class Field_Size

End Class
