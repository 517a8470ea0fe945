' Defines the messages for a tax code lookup that starts from a whole Address rather than separate
' parts, together with a risk-added date and two effective dates. The response returns a TaxCode
' collection plus an exact-match flag. Unlike the extended lookup, the request has no
' serialization callbacks, so its fields are sent or omitted exactly as set.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace UtilityService.TaxCodeLookupWithParse

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Address", EmitDefaultValue:=False)>
        Private m_Address As Address

        ''' <summary>
        ''' Each date member is left out of the message while it holds its type's default value.
        ''' </summary>
        <DataMember(Name:="RiskAddedDate", EmitDefaultValue:=False)>
        Private m_RiskAddedDate As InsDateTime

        <DataMember(Name:="GuaranteedRatePeriodEffectiveDate", EmitDefaultValue:=False)>
        Private m_GuaranteedRatePeriodEffectiveDate As InsDateTime

        <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)>
        Private m_TransactionEffectiveDate As InsDateTime

        Public Property Address() As Address
            Get
                Return m_Address
            End Get
            Set(ByVal value As Address)
                m_Address = value
            End Set
        End Property
        Public Property RiskAddedDate() As InsDateTime
            Get
                Return m_RiskAddedDate
            End Get
            Set(ByVal Value As InsDateTime)
                m_RiskAddedDate = Value
            End Set
        End Property

        Public Property GuaranteedRatePeriodEffectiveDate() As InsDateTime
            Get
                Return m_GuaranteedRatePeriodEffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                m_GuaranteedRatePeriodEffectiveDate = value
            End Set
        End Property
        Public Property TransactionEffectiveDate() As InsDateTime
            Get
                Return m_TransactionEffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                m_TransactionEffectiveDate = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Registers TaxCode as a known type so the serializer accepts TaxCode instances where a base
    ''' type is declared.
    ''' </summary>
    <DataContract(), KnownType(GetType(TaxCode))> Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="TaxCodes", EmitDefaultValue:=False)>
        Protected m_TaxCodes As InsCollection(Of TaxCode)

        <DataMember(Name:="ExactMatch", EmitDefaultValue:=False)>
        Private m_ExactMatch As Boolean

        ''' <summary>
        ''' The first read creates an empty collection, and with no setter this is the only way to
        ''' fill it. Once created, the collection is written even when empty.
        ''' </summary>
        Public ReadOnly Property TaxCodes() As InsCollection(Of TaxCode)
            Get
                If m_TaxCodes Is Nothing Then
                    m_TaxCodes = New InsCollection(Of TaxCode)
                End If
                Return m_TaxCodes
            End Get
        End Property

        ''' <summary>
        ''' A False value is not written, so the receiver reads False whether it was sent or not.
        ''' </summary>
        Public Property ExactMatch() As Boolean
            Get
                Return m_ExactMatch
            End Get
            Set(ByVal value As Boolean)
                m_ExactMatch = value
            End Set
        End Property

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    ''' <summary>
    ''' The wrapper name ties this request to the TaxCodeLookupWithParse message on the wire.
    ''' </summary>
    <MessageContract(WrapperName:="TaxCodeLookupWithParse.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="TaxCodeLookupWithParse.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
