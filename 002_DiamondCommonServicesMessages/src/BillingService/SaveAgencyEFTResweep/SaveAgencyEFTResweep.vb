' Message types for saving an agency EFT resweep: the request carries the AgencyId, a summed
' amount, a manual amount, a reason and the EftRecord items involved, and the response reports a
' Success flag. Request and Response wrap these as SaveAgencyEFTResweep.Request and
' SaveAgencyEFTResweep.Response. RequestData's serialization callbacks send a blank Reason as
' absent on the wire and leave String.Empty in its place after each write or read.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Billing

Namespace BillingService.SaveAgencyEFTResweep
    <DataContract()> 
    <KnownType(GetType(EftRecord))>
    Public Class RequestData : Inherits RequestDataBase

#Region "Fields"

        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Int32

        ''' <summary>
        ''' SummedAmount and ManualAmount are separate members. A zero in either is the Decimal
        ''' default, so it is omitted and reads back as 0.
        ''' </summary>
        <DataMember(Name:="SummedAmount", EmitDefaultValue:=False)> _
        Private m_SummedAmount As Decimal

        <DataMember(Name:="ManualAmount", EmitDefaultValue:=False)> _
        Private m_ManualAmount As Decimal

        <DataMember(Name:="Reason", EmitDefaultValue:=False)> _
        Private m_Reason As String

        <DataMember(Name:="EFTRecords", EmitDefaultValue:=False)> _
        Private m_EFTRecords As InsCollection(Of EftRecord)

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

        Public Property SummedAmount() As Decimal
            Get
                Return m_SummedAmount
            End Get
            Set(ByVal value As Decimal)
                m_SummedAmount = value
            End Set
        End Property

        Public Property ManualAmount() As Decimal
            Get
                Return m_ManualAmount
            End Get
            Set(ByVal value As Decimal)
                m_ManualAmount = value
            End Set
        End Property

        Public Property Reason() As String
            Get
                Return m_Reason
            End Get
            Set(ByVal value As String)
                m_Reason = value
            End Set
        End Property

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
        ''' Requests built in code start with an empty, non-null EFTRecords. The serializer skips
        ''' this constructor on read, so a received request whose payload lacked the element has
        ''' Nothing here.
        ''' </summary>
        Sub New()
            m_EFTRecords = New InsCollection(Of EftRecord)
        End Sub

#Region "Serialization"

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A Reason of Nothing, "" or whitespace such as " " is set to Nothing, so that
            ' EmitDefaultValue:=False leaves it out of the payload.
            If String.IsNullOrWhiteSpace(Me.Reason) Then
                'serialize null for m_Reason field
                Me.Reason = Nothing
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' After the write, a blanked Reason becomes String.Empty; any whitespace text it held
            ' before serializing is not restored.
            If (Me.Reason Is Nothing) Then
                'restore null m_Reason field for this instance
                Me.Reason = String.Empty
            End If
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Blank reasons are sent as absent, so after this runs a received Reason is never
            ' Nothing: it is either the text that was sent or String.Empty.
            If (Me.Reason Is Nothing) Then
                'If the request was serialized by an earlier version of this object, then
                'the m_Reason field will be set to null.  To protect consumers of
                'this object, default m_Reason to String.Empty
                Me.Reason = String.Empty
            End If
        End Sub

#End Region

    End Class

    <DataContract()> 
    <KnownType(GetType(EftRecord))>
    Public Class ResponseData : Inherits ResponseDataBase

#Region "Fields"

        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

#End Region

#Region "Properties"

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="SaveAgencyEFTResweep.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveAgencyEFTResweep.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
