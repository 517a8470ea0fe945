' Declares the message pair whose request carries two values, AgencyId and CompanyStateLobId, and
' whose response returns an InsCollection of AgencyCommissionDetail in Commissions. The data
' classes ride inside the Request and Response message contracts. Only the private DataMember
' fields are serialized, so the properties are plain accessors over them.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Namespace AdministrationService.LoadCommissions

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        '============================================================================
        ' Properties
        '============================================================================
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Long
        ''' <summary>
        ''' Both IDs use EmitDefaultValue False. With AgencyId 15 and CompanyStateLobId 0, only
        ''' AgencyId is written, and the receiver keeps 0 for the other, exactly as if it had been
        ''' sent.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> Private m_CompanyStateLobId As Long

#Region "Auto Property"
        Public Property AgencyId() As Long
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Long)
                m_AgencyId = value
            End Set
        End Property
        ''' <summary>
        ''' The DataMember wire name is CompanyStateLobId, so renaming this property or its field
        ''' leaves the contract unchanged. Members without an explicit Order are serialized in name
        ''' order, not in source order.
        ''' </summary>
        Public Property CompanyStateLobId() As Long
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Long)
                m_CompanyStateLobId = value
            End Set
        End Property
#End Region

        '============================================================================
        ' Constructors
        '============================================================================
        Public Sub New()
            MyBase.New()
        End Sub

    End Class
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Policy.Agency.AgencyCommissionDetail))> Public Class ResponseData
        Inherits ResponseDataBase
        '============================================================================
        ' Member Variables
        '============================================================================
        <DataMember(Name:="Commissions", EmitDefaultValue:=False)> Private m_Commissions As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommissionDetail)
        '############################################################################
        ' Properties
        '############################################################################
#Region "Auto-implemented Property"
        ''' <summary>
        ''' Holds the same element type as the LoadCommissionDetail response, but under the wire
        ''' name Commissions. It starts as Nothing because no initializer assigns the field.
        ''' </summary>
        Public Property Commissions() As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommissionDetail)
            Get
                Return m_Commissions
            End Get
            Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommissionDetail))
                m_Commissions = value
            End Set
        End Property
#End Region

        '============================================================================
        ' Member Functions
        '============================================================================
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
        ''' <summary>
        ''' The serializer calls this once a received message has been read into the fields. Like
        ''' the other callbacks, it takes a single StreamingContext.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

    End Class
    <MessageContract(WrapperName:="LoadCommissions.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Response pairs this namespace's ResponseData with ResponseBase, and the wrapper name keeps
    ''' it distinct from the other commission messages.
    ''' </summary>
    <MessageContract(WrapperName:="LoadCommissions.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
