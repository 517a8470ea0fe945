' Request and response messages for deleting a pending claim identified by a ClaimLnMasterId. The
' response carries only what its base type defines.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.DeletePendingClaim

    <DataContract()>
    Public Class RequestData
        Inherits Messages.RequestDataBase

        ''' <summary>
        ''' The id is left out of the message when it is 0, so a request with no id set reaches the
        ''' service as 0.
        ''' </summary>
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Private m_ClaimLnMasterId As Integer

        Public Property ClaimLnMasterId() As Integer
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimLnMasterId = Value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits Messages.ResponseDataBase

    End Class

    <MessageContract(WrapperName:="DeletePendingClaim.Request")>
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeletePendingClaim.Response")>
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
