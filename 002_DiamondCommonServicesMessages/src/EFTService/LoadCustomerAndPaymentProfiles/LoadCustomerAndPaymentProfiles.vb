' Carries the lookup of a client's stored customer profile and its payment profiles. The request
' names a client and policy. The response returns the customer profile identifier, the default
' payment profile identifier and a list of DataItem entries, each holding a payment profile
' identifier and a masked account number. Request and Response bind these bodies to the message
' bases under their wrapper names.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace EFTService.LoadCustomerAndPaymentProfiles
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' Members without an Order are written after any base members, in alphabetical order of their
    ''' Name, so ClientId comes before PolicyId on the wire. A value of 0 is not written.
    ''' </summary>
    <DataMember(Name:="ClientId", EmitDefaultValue:=False)>
    Private m_ClientId As Integer

    Public Property ClientId As Integer
        Get
            Return Me.m_ClientId
        End Get
        Set(value As Integer)
            Me.m_ClientId = value
        End Set
    End Property

    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Private m_PolicyId As Integer

    Public Property PolicyId As Integer
        Get
            Return Me.m_PolicyId
        End Get
        Set(value As Integer)
            Me.m_PolicyId = value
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

<DataContract()>
<KnownType(GetType(DataItem))>
Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(Name:="CustomerProfileId", EmitDefaultValue:=False)>
    Private m_CustomerProfileId As String

    Public Property CustomerProfileId As String
        Get
            Return Me.m_CustomerProfileId
        End Get
        Set(value As String)
            Me.m_CustomerProfileId = value
        End Set
    End Property

    <DataMember(Name:="DefaultPaymentProfileId", EmitDefaultValue:=False)>
    Private m_DefaultPaymentProfileId As String

    Public Property DefaultPaymentProfileId As String
        Get
            Return Me.m_DefaultPaymentProfileId
        End Get
        Set(value As String)
            Me.m_DefaultPaymentProfileId = value
        End Set

    End Property

    ''' <summary>
    ''' The serializer sets this field directly and skips constructors when reading, so the field
    ''' stays Nothing if the response had no DataItems element. A Nothing field is also left out
    ''' when writing.
    ''' </summary>
    <DataMember(Name:="DataItems", EmitDefaultValue:=False)>
    Private m_DataItems As InsCollection(Of DataItem)

    Public ReadOnly Property DataItems As InsCollection(Of DataItem)
        Get
            ' Callers always get a collection: after a response with no items, DataItems returns
            ' an empty collection. On the sending side, the first read makes the field
            ' non-Nothing, so an empty collection is then written as an element.
            If m_DataItems Is Nothing Then
                m_DataItems = New InsCollection(Of DataItem)()
            End If
            Return m_DataItems
        End Get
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

<System.ServiceModel.MessageContract(WrapperName:="LoadCustomerAndPaymentProfiles.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<System.ServiceModel.MessageContract(WrapperName:="LoadCustomerAndPaymentProfiles.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class

''' <summary>
''' For the data contract serializer the DataContract attribute governs, so only members marked
''' DataMember, here and in any base, are written. Serializable serves other formatters.
''' </summary>
<Serializable>
<DataContract()>
Public Class DataItem
    Inherits InsObject

    <DataMember(Name:="PaymentProfileId", EmitDefaultValue:=False)>
    Private m_PaymentProfileId As String

    Public Property PaymentProfileId As String
        Get
            Return Me.m_PaymentProfileId
        End Get
        Set(value As String)
            Me.m_PaymentProfileId = value
        End Set
    End Property


    <DataMember(Name:="MaskedAccountNumber", EmitDefaultValue:=False)>
    Private m_MaskedAccountNumber As String

    Public Property MaskedAccountNumber As String
        Get
            Return Me.m_MaskedAccountNumber
        End Get
        Set(value As String)
            Me.m_MaskedAccountNumber = value
        End Set
    End Property


End Class
End Namespace
