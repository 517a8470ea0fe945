''' <summary>
''' Constants of the message contracts.
''' </summary>
Public NotInheritable Class InsConstants

    ''' <summary>
    ''' The data contract namespace of the common objects, for messages that name it.
    ''' </summary>
    Public Const Ralrolor As String = "http://www.ralrolor.com/common/objects/1.0"

End Class
