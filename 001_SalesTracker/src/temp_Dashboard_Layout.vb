''' <summary>
''' Declares a public class with no members, so it holds no state or behavior.
''' </summary>
Public Class temp_Dashboard_Layout

End Class
