' Defines the request and response contracts for a verification call. The request sends only a
' policy number. The response returns a message, the effective and expiration dates, producer,
' product and plan codes, a first and last name with an address, and a collection of policy
' vehicles. Request and Response wrap these bodies as WCF message contracts named after the
' operation. Every member uses EmitDefaultValue False, so nulls, zeros and False values are left
' off the wire. RequestData's callbacks keep PolicyNumber non-null in memory while dropping a
' blank value from the message; ResponseData's callbacks are empty.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ThirdPartyService.NSDVerification
    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase
        ''' <summary>
        ''' The request's only input; it reaches the wire only when it holds non-whitespace text.
        ''' </summary>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String

        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                m_PolicyNumber = value
            End Set
        End Property

#Region " Serialization event overrides "
        ''' <summary>
        ''' Before writing, a null, empty or whitespace PolicyNumber is set to Nothing so the member
        ''' is omitted; any value with visible characters is sent unchanged, surrounding spaces
        ''' included.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
        End Sub

        ''' <summary>
        ''' After writing, Nothing goes back to String.Empty, so a whitespace-only value the caller
        ''' set comes back as "" rather than as it was.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub

        ''' <summary>
        ''' An omitted PolicyNumber deserializes as Nothing; replacing it with String.Empty hands
        ''' the receiver a non-null string, the same as the sender holds after OnSerializedMethod.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub

#End Region
    End Class

    ''' <summary>
    ''' Registers Policy.Image with the serializer as a type that may appear in this response's
    ''' object graph.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Policy.Image))>
    Public Class ResponseData : Inherits ResponseDataBase
        ''' <summary>
        ''' Null when the response carries no message, because EmitDefaultValue False omits it and
        ''' no callback here restores an empty string.
        ''' </summary>
        <DataMember(Name:="Message", EmitDefaultValue:=False)>
        Private m_Message As String
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String
        ''' <summary>
        ''' The date members are omitted when they equal InsDateTime's default value and read back
        ''' as that default.
        ''' </summary>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Private m_EffectiveDate As InsDateTime
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        Private m_ExpirationDate As InsDateTime
        ''' <summary>
        ''' Integer codes are omitted when 0, so a receiver sees 0 both for a code of 0 and for a
        ''' code that was never set.
        ''' </summary>
        <DataMember(Name:="ProducerCode", EmitDefaultValue:=False)>
        Private m_ProducerCode As Integer
        <DataMember(Name:="Product", EmitDefaultValue:=False)>
        Private m_Product As Integer
        ''' <summary>
        ''' Plancode is text while Product and ProducerCode are integers; none of them is normalized
        ''' by the callbacks below.
        ''' </summary>
        <DataMember(Name:="Plancode", EmitDefaultValue:=False)>
        Private m_Plancode As String
        ''' <summary>
        ''' Name and address strings are not normalized: a missing or null value reads back as
        ''' Nothing, unlike PolicyNumber in the request.
        ''' </summary>
        <DataMember(Name:="FirstName", EmitDefaultValue:=False)>
        Private m_FirstName As String
        <DataMember(Name:="LastName", EmitDefaultValue:=False)>
        Private m_LastName As String
        <DataMember(Name:="Address", EmitDefaultValue:=False)>
        Private m_Address As String
        <DataMember(Name:="City", EmitDefaultValue:=False)>
        Private m_City As String
        <DataMember(Name:="State", EmitDefaultValue:=False)>
        Private m_State As String
        <DataMember(Name:="Zip", EmitDefaultValue:=False)>
        Private m_Zip As String
        ''' <summary>
        ''' Nothing when omitted; no code here creates an empty collection, so callers must check
        ''' for Nothing before iterating.
        ''' </summary>
        <DataMember(Name:="Vehicles", EmitDefaultValue:=False)>
        Private m_Vehicles As InsCollection(Of Objects.Policy.Vehicle)

        Public Property Message As String
            Get
                Return m_Message
            End Get
            Set(value As String)
                m_Message = value
            End Set
        End Property

        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                m_PolicyNumber = value
            End Set
        End Property

        Public Property EffectiveDate As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(value As InsDateTime)
                m_EffectiveDate = value
            End Set
        End Property

        Public Property ExpirationDate As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(value As InsDateTime)
                m_ExpirationDate = value
            End Set
        End Property

        Public Property ProducerCode As Integer
            Get
                Return m_ProducerCode
            End Get
            Set(value As Integer)
                m_ProducerCode = value
            End Set
        End Property

        Public Property Product As Integer
            Get
                Return m_Product
            End Get
            Set(value As Integer)
                m_Product = value
            End Set
        End Property

        Public Property Plancode As String
            Get
                Return m_Plancode
            End Get
            Set(value As String)
                m_Plancode = value
            End Set
        End Property

        Public Property FirstName As String
            Get
                Return m_FirstName
            End Get
            Set(value As String)
                m_FirstName = value
            End Set
        End Property

        Public Property LastName As String
            Get
                Return m_LastName
            End Get
            Set(value As String)
                m_LastName = value
            End Set
        End Property

        Public Property Address As String
            Get
                Return m_Address
            End Get
            Set(value As String)
                m_Address = value
            End Set
        End Property

        Public Property City As String
            Get
                Return m_City
            End Get
            Set(value As String)
                m_City = value
            End Set
        End Property

        Public Property State As String
            Get
                Return m_State
            End Get
            Set(value As String)
                m_State = value
            End Set
        End Property

        Public Property Zip As String
            Get
                Return m_Zip
            End Get
            Set(value As String)
                m_Zip = value
            End Set
        End Property

        Public Property Vehicles As InsCollection(Of Objects.Policy.Vehicle)
            Get
                Return m_Vehicles
            End Get
            Set(value As InsCollection(Of Objects.Policy.Vehicle))
                m_Vehicles = value
            End Set
        End Property

#Region " Serialization event overrides "
        ''' <summary>
        ''' The response callbacks are empty, so every member reads back exactly as sent, with nulls
        ''' left as Nothing.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region
    End Class

    ''' <summary>
    ''' Wrapper names mark the enclosing body element of each message and must match on both ends.
    ''' </summary>
    <MessageContract(WrapperName:="NSDVerification.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="NSDVerification.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
