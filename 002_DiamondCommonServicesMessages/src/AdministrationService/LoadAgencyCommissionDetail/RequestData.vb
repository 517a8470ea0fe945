' Carries an agency commission id to the service and a collection of AgencyCommissionDetail back,
' as WCF data and message contracts. Request and Response wrap the data classes in named messages
' through the generic base classes. A 0 id and a Nothing collection are not written.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAgencyCommissionDetail
    <DataContract()> _
Public Class RequestData

        Inherits RequestDataBase

#Region "Data Members"


        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Private m_CompanyStateLobId As Integer

        ''' <summary>
        ''' The wire name and the property keep the spelling AgencyCommisionId; a sender must use it
        ''' exactly, or the service receives no element and the value stays 0.
        ''' </summary>
        <DataMember(Name:="AgencyCommisionId", EmitDefaultValue:=False)> _
        Private m_AgencyCommisionId As Integer

#End Region

#Region "Constructors"

#End Region

#Region "Properties"

        Public Property AgencyCommisionId() As Integer
            Get
                Return m_AgencyCommisionId
            End Get
            Set(ByVal value As Integer)
                m_AgencyCommisionId = value
            End Set
        End Property

#End Region

    End Class

    <DataContract(), _
     KnownType(GetType(AgencyCommissionDetail))> _
    Public Class ResponseData

        Inherits ResponseDataBase

#Region "Data Members"

        ''' <summary>
        ''' A Nothing collection is omitted. An empty one is still written, since only Nothing is
        ''' the default.
        ''' </summary>
        <DataMember(Name:="AgencyCommissionsDetail", EmitDefaultValue:=False)> _
        Private m_AgencyCommissionsDetail As InsCollection(Of AgencyCommissionDetail)

#End Region

#Region "Constructors"

#End Region

#Region "Properties"

        ''' <summary>
        ''' Returns Nothing until a value is set or deserialized; nothing creates the collection
        ''' lazily.
        ''' </summary>
        Public Property AgencyCommissionsDetail() As InsCollection(Of AgencyCommissionDetail)
            Get
                Return m_AgencyCommissionsDetail
            End Get
            Set(ByVal value As InsCollection(Of AgencyCommissionDetail))
                m_AgencyCommissionsDetail = value
            End Set
        End Property

#End Region

#Region " Data contract serialization hooks for serialization compatibility "

        ''' <summary>
        ''' These three hooks run, in order, before writing, after writing, and after reading the
        ''' object.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region
    End Class

    ''' <summary>
    ''' The wrapper name must match on both ends.
    ''' </summary>
    <MessageContract(WrapperName:="LoadAgencyCommissionDetail.Request")> _
    Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAgencyCommissionDetail.Response")> _
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
