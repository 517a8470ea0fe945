' Message types for loading an agency's EFT payment records: the request sends an AgencyId, a
' Status flag, and a StartDate and EndDate given as InsDateTime values. The response returns a
' collection of EftRecord items. Request and Response wrap these as
' LoadAgencyEFTPaymentRecords.Request and LoadAgencyEFTPaymentRecords.Response.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Namespace BillingService.LoadAgencyEFTPaymentRecords
    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase

#Region "Fields"

        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Int32

        ''' <summary>
        ''' False is not written, so a request with Status False carries no Status element, and the
        ''' receiver reads the default False.
        ''' </summary>
        <DataMember(Name:="Status", EmitDefaultValue:=False)> _
        Private m_Status As Boolean

        <DataMember(Name:="StartDate", EmitDefaultValue:=False)> _
        Private m_StartDate As InsDateTime

        ''' <summary>
        ''' The wire name comes from Name:="EndDate", not from the field name, so renaming
        ''' m_EndDatee does not change the contract.
        ''' </summary>
        <DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
        Private m_EndDatee As InsDateTime




#End Region

#Region "Properties"

        Public Property AgencyId() As Int32
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Int32)
                m_AgencyId = value
            End Set
        End Property

        Public Property Status() As Boolean
            Get
                Return m_Status
            End Get
            Set(ByVal value As Boolean)
                m_Status = value
            End Set
        End Property

        Public Property StartDate() As InsDateTime
            Get
                Return m_StartDate
            End Get
            Set(ByVal value As InsDateTime)
                m_StartDate = value
            End Set
        End Property

        Public Property EndDate() As InsDateTime
            Get
                Return m_EndDatee
            End Get
            Set(ByVal value As InsDateTime)
                m_EndDatee = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()> 
    <KnownType(GetType(EftRecord))>
    Public Class ResponseData : Inherits ResponseDataBase

#Region "Fields"

        <DataMember(Name:="EFTRecords", EmitDefaultValue:=False)> _
        Private m_EFTRecords As InsCollection(Of EftRecord)

#End Region

#Region "Properties"

        Public Property EFTRecords() As InsCollection(Of EftRecord)
            Get
                Return m_EFTRecords
            End Get
            Set(ByVal value As InsCollection(Of EftRecord))
                m_EFTRecords = value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Gives responses built in code an empty collection. The data contract serializer does not
        ''' call this constructor when it rebuilds a received response, so EFTRecords there is
        ''' Nothing if the payload had no such element.
        ''' </summary>
        Sub New()
            m_EFTRecords = New InsCollection(Of EftRecord)
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadAgencyEFTPaymentRecords.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAgencyEFTPaymentRecords.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
