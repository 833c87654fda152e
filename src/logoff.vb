''' <summary>
''' Declares a public class whose body defines no members.
''' </summary>
Public Class logoff

End Class
