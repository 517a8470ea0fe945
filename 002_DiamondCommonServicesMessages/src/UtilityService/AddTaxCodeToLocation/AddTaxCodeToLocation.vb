' Defines the wire messages for the operation that adds tax codes to a location. The request
' carries a Location, a version id and two effective dates, and the response carries a Location, a
' TaxCode collection and an exact-match flag. RequestData and ResponseData hold the payload, and
' Request and Response wrap them through generic base classes and name the message wrapper
' elements. Any member set to its type's default is left out of the serialized message.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace UtilityService.AddTaxCodeToLocation

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Protected, so derived request types can reach the field directly; a Nothing location is
        ''' not written.
        ''' </summary>
        <DataMember(Name:="Location", EmitDefaultValue:=False)>
        Protected m_Location As Location

        ''' <summary>
        ''' With EmitDefaultValue False a version id of 0 is not written, and the receiver reads 0
        ''' anyway, so 0 and absent arrive the same way.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Protected m_VersionId As Integer

        <DataMember(Name:="GuaranteedRatePeriodEffectiveDate", EmitDefaultValue:=False)>
        Private m_GuaranteedRatePeriodEffectiveDate As InsDateTime

        <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)>
        Private m_TransactionEffectiveDate As InsDateTime

        Public Property Location() As Location
            Get
                Return m_Location
            End Get
            Set(ByVal value As Location)
                m_Location = value
            End Set
        End Property

        ''' <summary>
        ''' Set Version Id in request data.
        ''' </summary>
        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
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

    <DataContract(), KnownType(GetType(ParsedAddress))> Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Location", EmitDefaultValue:=False)>
        Protected m_Location As Location

        <DataMember(Name:="TaxCodes", EmitDefaultValue:=False)>
        Protected m_TaxCodes As InsCollection(Of TaxCode)

        <DataMember(Name:="ExactMatch", EmitDefaultValue:=False)>
        Private m_ExactMatch As Boolean

        Public Property Location() As Location
            Get
                Return m_Location
            End Get
            Set(ByVal value As Location)
                m_Location = value
            End Set
        End Property

        ''' <summary>
        ''' Read-only with lazy creation: the first read makes an empty collection, so callers add
        ''' to the returned instance rather than assign one. Reading it once on a fresh response
        ''' means an empty TaxCodes element is written instead of being omitted.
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
        ''' False is the default and is not written, so the receiver cannot tell an explicit False
        ''' from an omitted flag.
        ''' </summary>
        Public Property ExactMatch() As Boolean
            Get
                Return m_ExactMatch
            End Get
            Set(ByVal value As Boolean)
                m_ExactMatch = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer runs these hooks before writing, after writing and after reading; all
        ''' three bodies are empty, so they change nothing.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    ''' <summary>
    ''' Sets the wrapper element name of the request message; the payload type comes from the
    ''' RequestBase type argument.
    ''' </summary>
    <MessageContract(WrapperName:="AddTaxCodeToLocation.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="AddTaxCodeToLocation.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
