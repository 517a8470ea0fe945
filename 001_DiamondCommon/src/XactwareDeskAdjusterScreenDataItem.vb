''' <summary>
''' Declares a public class whose body holds no members at all.
''' </summary>
Public Class XactwareDeskAdjusterScreenDataItem
End Class
