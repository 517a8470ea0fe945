' Messages for a vehicle symbol plan lookup: the request identifies a model ISO record, a version,
' lookup source, make/model lookup type, effective date, renewal version and an auxiliary lookup
' ID. The response returns VehicleSymbolPlanLookupResults. Four request members are always
' written, even when they hold their defaults.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Vin
Imports Diamond.Common.Enums.VehicleInfoLookupType
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.VehicleSymbolPlanLookup
Imports System.ServiceModel

Namespace VinService.VehicleSymbolPlanLookup
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' LookupSource, MakeModelLookupType, EffectiveDate and RenewalVer use EmitDefaultValue
        ''' True, so a zero enum or a RenewalVer of 0 is sent explicitly. The MidPoint initializer
        ''' sets the value only on new instances, not on deserialized ones.
        ''' </summary>
        <DataMember(Name:="LookupSource", EmitDefaultValue:=True)> Private m_LookupSource As VehicleInfoLookupType = VehicleInfoLookupType.MidPoint
        ''' <summary>
        ''' ModelISOId, VersionId and AuxLookupId are left out when 0 and read back as 0, so absent
        ''' and explicit 0 are the same to the receiver.
        ''' </summary>
        <DataMember(Name:="ModelISOId", EmitDefaultValue:=False)> Private m_ModelISOId As Integer
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Private m_VersionId As Integer
        <DataMember(Name:="MakeModelLookupType", EmitDefaultValue:=True)> Private m_MakeModelLookupType As MakeModelLookupType
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=True)> Private m_EffectiveDate As DateTime
        <DataMember(Name:="RenewalVer", EmitDefaultValue:=True)> Private m_RenewalVer As Integer
        <DataMember(Name:="AuxLookupId", EmitDefaultValue:=False)> Private m_AuxLookupId As Integer

        Public Property LookupSource() As VehicleInfoLookupType
            Get
                Return m_LookupSource
            End Get
            Set
                m_LookupSource = Value
            End Set
        End Property

        Public Property ModelISOId() As Integer
            Get
                Return m_ModelISOId
            End Get
            Set
                m_ModelISOId = Value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set
                m_VersionId = Value
            End Set
        End Property

        Public Property MakeModelLookupType() As MakeModelLookupType
            Get
                Return m_MakeModelLookupType
            End Get
            Set
                m_MakeModelLookupType = Value
            End Set
        End Property

        ''' <summary>
        ''' DateTime is a value type, so an unset EffectiveDate is DateTime.MinValue, and since the
        ''' member is always emitted, it is sent as that value rather than left out.
        ''' </summary>
        Public Property EffectiveDate() As DateTime
            Get
                Return m_EffectiveDate
            End Get
            Set
                m_EffectiveDate = Value
            End Set
        End Property

        Public Property RenewalVer() As Integer
            Get
                Return m_RenewalVer
            End Get
            Set
                m_RenewalVer = Value
            End Set
        End Property

        Public Property AuxLookupId As Integer
            Get
                Return m_AuxLookupId
            End Get
            Set(value As Integer)
                m_AuxLookupId = value
            End Set
        End Property
    End Class

    <DataContract()>
    <KnownType(GetType(VehicleSymbolPlanLookupResults))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="VehicleSymbolPlanLookupResults", EmitDefaultValue:=False)> Private m_VehicleSymbolPlanLookupResults As InsCollection(Of VehicleSymbolPlanLookupResults)

        ''' <summary>
        ''' Creates the collection on first read, so callers never read Nothing; a response that
        ''' arrives without results yields an empty collection.
        ''' </summary>
        Public Property VehicleSymbolPlanLookupResults() As InsCollection(Of VehicleSymbolPlanLookupResults)
            Get
                If m_VehicleSymbolPlanLookupResults Is Nothing Then
                    m_VehicleSymbolPlanLookupResults = New InsCollection(Of VehicleSymbolPlanLookupResults)
                End If
                Return m_VehicleSymbolPlanLookupResults
            End Get
            Set
                m_VehicleSymbolPlanLookupResults = Value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
    End Class

    ''' <summary>
    ''' The wrapper names fix the body element names on the wire for this operation's request and
    ''' response.
    ''' </summary>
    <MessageContract(WrapperName:="VehicleSymbolPlanLookup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="VehicleSymbolPlanLookup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
