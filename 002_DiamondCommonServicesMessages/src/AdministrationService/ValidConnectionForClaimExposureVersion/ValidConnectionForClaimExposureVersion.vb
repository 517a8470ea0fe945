' Defines the message that asks the service about one version ID and returns a Success flag. The
' request and response follow the same RequestBase and ResponseBase pairing as the other
' administration messages in this namespace.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Billing
Imports Diamond.Common.Objects.Messages

Namespace AdministrationService.ValidConnectionForClaimExposureVersion

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' The field is Protected rather than Private, so a derived class can set it without going
        ''' through the property. DataMember still applies, because the serializer reads fields of
        ''' any access level.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Protected m_VersionId As Integer
        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
        End Sub


    End Class


    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' An absent Success reads as False, the same as an explicit False from the service.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
        End Sub
    End Class

    <MessageContract(WrapperName:="ValidConnectionForClaimExposureVersion.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
        Sub New()
            MyBase.New()
        End Sub
    End Class

    <MessageContract(WrapperName:="ValidConnectionForClaimExposureVersion.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.new()
        End Sub
    End Class
End Namespace
