' Sends a policy image to the service and returns a policy image in the response. Both travel as
' DataContract members inside the Request and Response message contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.GetClientPolicyInfo

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> _
        Private m_PolicyImage As Objects.Policy.Image
        Public Property PolicyImage As Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal Value As Objects.Policy.Image)
                m_PolicyImage = Value
            End Set
        End Property
    End Class

    <DataContract(), KnownType(GetType(Objects.Policy.Image))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The New initializer runs only when code constructs ResponseData. The
        ''' DataContractSerializer skips it, so a response without the PolicyImage element arrives
        ''' with Nothing here rather than an empty image.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_Image As New Objects.Policy.Image
        Public Property PolicyImage As Objects.Policy.Image
            Get
                Return m_Image
            End Get
            Set(ByVal Value As Objects.Policy.Image)
                m_Image = Value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="GetClientPolicyInfo.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GetClientPolicyInfo.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
