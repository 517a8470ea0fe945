Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AttachmentService.DeleteWriteLetterTemplate

    #Region " Data "

    ''' <summary>
    ''' Has no members of its own, so only what ResponseDataBase defines is returned.
    ''' </summary>
    <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    #End Region

    <MessageContract(WrapperName:="DeleteWriteLetterTemplate.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
