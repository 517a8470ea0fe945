' Defines the messages for a tax code lookup built from separate address parts: the request
' carries a state id, street name, street number, zip code and three dates, and the response
' returns a TaxCode collection. The request's serialization callbacks keep its three string fields
' consistent. Blank values are dropped from the written message and then restored as String.Empty,
' and strings absent on arrival also become String.Empty. The response has empty callbacks and can
' hold Nothing for its list.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace UtilityService.TaxCodeLookupExtended

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A state id of 0 is not written and reads back as 0 on the other side.
        ''' </summary>
        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Private m_StateId As Integer

        <DataMember(Name:="StreetName", EmitDefaultValue:=False)>
        Private m_StreetName As String

        <DataMember(Name:="StreetNumber", EmitDefaultValue:=False)>
        Private m_StreetNumber As String

        <DataMember(Name:="ZipCode", EmitDefaultValue:=False)>
        Private m_ZipCode As String

        <DataMember(Name:="RiskAddedDate", EmitDefaultValue:=False)>
        Private m_RiskAddedDate As InsDateTime

        <DataMember(Name:="GuaranteedRatePeriodEffectiveDate", EmitDefaultValue:=False)>
        Private m_GuaranteedRatePeriodEffectiveDate As InsDateTime

        <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)>
        Private m_TransactionEffectiveDate As InsDateTime

        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                m_StateId = value
            End Set
        End Property

        Public Property StreetName() As String
            Get
                Return m_StreetName
            End Get
            Set(ByVal value As String)
                m_StreetName = value
            End Set
        End Property

        Public Property StreetNumber() As String
            Get
                Return m_StreetNumber
            End Get
            Set(ByVal value As String)
                m_StreetNumber = value
            End Set
        End Property

        Public Property ZipCode() As String
            Get
                Return m_ZipCode
            End Get
            Set(ByVal value As String)
                m_ZipCode = value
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

        ''' <summary>
        ''' Runs before writing: a street name, street number or zip code that is Nothing, empty or
        ''' only whitespace becomes Nothing, so EmitDefaultValue False drops it from the message.
        ''' Example: a ZipCode of three spaces becomes Nothing here and no ZipCode element is
        ''' written.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_StreetName) Then m_StreetName = Nothing
            If String.IsNullOrWhiteSpace(m_StreetNumber) Then m_StreetNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ZipCode) Then m_ZipCode = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back where OnSerializing cleared a field. The
        ''' sender's original whitespace is not restored: a ZipCode of three spaces reads as an
        ''' empty string afterward.
        ''' </summary>
        <OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_StreetName Is Nothing Then m_StreetName = String.Empty
            If m_StreetNumber Is Nothing Then m_StreetNumber = String.Empty
            If m_ZipCode Is Nothing Then m_ZipCode = String.Empty
        End Sub

        ''' <summary>
        ''' A field whose element was missing from the incoming message is still Nothing here;
        ''' replacing it with String.Empty lets callers use the string without a null check.
        ''' </summary>
        <OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_StreetName Is Nothing Then m_StreetName = String.Empty
            If m_StreetNumber Is Nothing Then m_StreetNumber = String.Empty
            If m_ZipCode Is Nothing Then m_ZipCode = String.Empty
        End Sub

    End Class

    <DataContract(), KnownType(GetType(TaxCode))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="TaxCodes", EmitDefaultValue:=False)>
        Private m_TaxCodes As InsCollection(Of TaxCode)

        ''' <summary>
        ''' Unlike the other result lists here, this collection has no lazy creation and has a plain
        ''' setter, so it is Nothing until assigned. Readers must check for Nothing, and an
        ''' unassigned list is left out of the message.
        ''' </summary>
        Public Property TaxCodes() As InsCollection(Of TaxCode)
            Get
                Return m_TaxCodes
            End Get
            Set(ByVal value As InsCollection(Of TaxCode))
                m_TaxCodes = value
            End Set
        End Property

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="TaxCodeLookupExtended.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="TaxCodeLookupExtended.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
