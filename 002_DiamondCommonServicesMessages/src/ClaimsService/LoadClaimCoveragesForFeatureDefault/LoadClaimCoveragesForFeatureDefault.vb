' Messages for loading claim coverages for feature default setup. The request passes a
' CompanyStateLOBID, and the response returns a collection of VersionSetup objects.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace ClaimsService.LoadClaimCoveragesForFeatureDefault

    <DataContract()>
    Public Class RequestData
        Inherits Messages.RequestDataBase

        ''' <summary>
        ''' The id is omitted when it is 0, so the service receives 0 for an unset id.
        ''' </summary>
        <DataMember(Name:="CompanyStateLOBID", EmitDefaultValue:=False)>
        Private m_CompanyStateLOBID As Integer

        Public Property CompanyStateLOBID() As Integer
            Get
                Return m_CompanyStateLOBID
            End Get
            Set(ByVal Value As Integer)
                m_CompanyStateLOBID = Value
            End Set
        End Property

    End Class

    <DataContract(), KnownType(GetType(VersionSetup))>
    Public Class ResponseData
        Inherits Messages.ResponseDataBase

        ''' <summary>
        ''' On the wire this member is named LocalClaimCoverages, not LoadClaimCoverages like the
        ''' field and property, so clients must read it under that element name. The field starts as
        ''' an empty collection, which is still written.
        ''' </summary>
        <DataMember(Name:="LocalClaimCoverages", EmitDefaultValue:=False)>
        Private m_LoadClaimCoverages As InsCollection(Of VersionSetup) = New InsCollection(Of VersionSetup)()
        Public Property LoadClaimCoverages() As InsCollection(Of VersionSetup)
            Get
                Return m_LoadClaimCoverages
            End Get
            Set(ByVal Value As InsCollection(Of VersionSetup))
                m_LoadClaimCoverages = Value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadClaimCoveragesForFeatureDefault.Request")>
    Public Class Request
        Inherits Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadClaimCoveragesForFeatureDefault.Response")>
    Public Class Response
        Inherits Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
