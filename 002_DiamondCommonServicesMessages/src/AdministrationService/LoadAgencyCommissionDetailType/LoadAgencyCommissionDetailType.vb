' Defines the query that loads agency commission detail types for one CompanyStateLobId and
' returns them as an InsCollection of AgencyCommissionDetailType. These classes declare no
' constructors, so each one uses the implicit parameterless constructor, which calls its base
' constructor.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Messages
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAgencyCommissionDetailType

    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' An ID of 0 is not emitted, so the service receives 0 when the caller leaves the ID
        ''' unset.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Private m_CompanyStateLobId As Integer

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyStateLobId = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType registers AgencyCommissionDetailType with the serializer for this contract. That
    ''' type is the element type of the returned collection.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(AgencyCommissionDetailType))>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' This collection is not created lazily. If the service sends Nothing, the member is left
        ''' out and the caller's property returns Nothing, so the caller must check for Nothing
        ''' before iterating.
        ''' </summary>
        <DataMember(Name:="AgencyCommissionsDetailType", EmitDefaultValue:=False)>
        Private m_AgencyCommissionsDetailType As InsCollection(Of AgencyCommissionDetailType)

        Public Property AgencyCommissionsDetailType() As InsCollection(Of AgencyCommissionDetailType)
            Get
                Return m_AgencyCommissionsDetailType
            End Get
            Set(ByVal Value As InsCollection(Of AgencyCommissionDetailType))
                m_AgencyCommissionsDetailType = Value
            End Set
        End Property


#Region "Serialization Callbacks"
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
#End Region

    End Class


    <MessageContract(WrapperName:="LoadAgencyCommissionDetailType.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAgencyCommissionDetailType.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
