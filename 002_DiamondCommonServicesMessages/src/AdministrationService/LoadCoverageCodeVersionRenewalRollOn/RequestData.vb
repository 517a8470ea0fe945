' Carries agency, coverage code version and company state lob ids to the service, and returns a
' collection of AgencyRenewalRollOnView, as WCF data and message contracts. Request and Response
' wrap the data classes in named messages through the generic base classes. Ids of 0 are not sent,
' and the response collection is created on first read.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadCoverageCodeVersionRenewalRollOn

    <DataContract()> _
Public Class RequestData
        Inherits RequestDataBase

#Region "Data Members"


        ''' <summary>
        ''' An id of 0 is not written; on receipt, a missing element leaves the field at 0.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
          Private m_AgencyId As Integer

        ''' <summary>
        ''' CoverageCodeVersionId follows the same rule, so 0 cannot be told apart from an id that
        ''' was never set.
        ''' </summary>
        <DataMember(Name:="CoverageCodeVersionId", EmitDefaultValue:=False)> _
            Private m_CoverageCodeVersionId As Integer

        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
            Private m_CompanyStateLobId As Integer

#End Region

#Region "Constructors"

#End Region

#Region "Properties"
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                m_AgencyId = value
            End Set
        End Property

        Public Property CoverageCodeVersionId() As Integer
            Get
                Return m_CoverageCodeVersionId
            End Get
            Set(ByVal value As Integer)
                m_CoverageCodeVersionId = value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                m_CompanyStateLobId = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' KnownType registers AgencyRenewalRollOnView for the collection items.
    ''' </summary>
    <DataContract(), KnownType(GetType(AgencyRenewalRollOnView))> _
    Public Class ResponseData

        Inherits ResponseDataBase

#Region "Data Members"

        ''' <summary>
        ''' The wire name AgencyRenewalRollOn differs from the field name, so the field can be
        ''' renamed without changing the contract.
        ''' </summary>
        <DataMember(Name:="AgencyRenewalRollOn", EmitDefaultValue:=False)> _
        Private m_AgencyRenewalRollOnCollection As InsCollection(Of AgencyRenewalRollOnView)

#End Region

#Region "Constructors"
#End Region


#Region "Properties"
        ''' <summary>
        ''' Read-only, so callers fill the collection with Add. The getter replaces Nothing with an
        ''' empty collection, including after a message that omitted the member. Reading it before
        ''' sending makes an empty collection that is then written.
        ''' </summary>
        Public ReadOnly Property AgencyRenewalRollOn() As InsCollection(Of AgencyRenewalRollOnView)
            Get
                If m_AgencyRenewalRollOnCollection Is Nothing Then
                    m_AgencyRenewalRollOnCollection = New InsCollection(Of AgencyRenewalRollOnView)
                End If
                Return m_AgencyRenewalRollOnCollection
            End Get
        End Property

#End Region

#Region " Data contract serialization hooks for serialization compatibility "

        ''' <summary>
        ''' Runs before the object is written; changes made here affect the payload.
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
    ''' The wrapper name must match on client and service.
    ''' </summary>
    <MessageContract(WrapperName:="LoadCoverageCodeVersionRenewalRollOn.Request")> _
    Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadCoverageCodeVersionRenewalRollOn.Response")> _
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
