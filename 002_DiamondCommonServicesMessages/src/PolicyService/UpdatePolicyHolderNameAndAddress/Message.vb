' Defines the messages for updating the name and address held on one policy image. RequestData
' carries the policy id, the image number, an Objects.Name and an Objects.Address; both of these
' types are listed as known types on the class so the serializer accepts them. ResponseData
' returns only a Success flag. The serializer works on the private fields, and the empty
' serialization callbacks change nothing along the way.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.UpdatePolicyHolderNameAndAddress

#Region " Message Data "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' UpdatePolicyHolderNameAndAddress request data
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <DataContract(), KnownType(GetType(Objects.Name)), _
    KnownType(GetType(Objects.Address))>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Fields "

        ''' <summary>
        ''' With EmitDefaultValue False, an id of 0 is left out and reads back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        ''' <summary>
        ''' Same rule as PolicyId: 0 is omitted.
        ''' </summary>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
        ''' <summary>
        ''' Nothing is omitted, so the receiver gets Nothing for Name when the caller does not set
        ''' it.
        ''' </summary>
        <DataMember(Name:="Name", EmitDefaultValue:=False)>
        Private m_Name As Objects.Name
        ''' <summary>
        ''' Also omitted when Nothing. Name and Address are set independently, so either may arrive
        ''' without the other.
        ''' </summary>
        <DataMember(Name:="Address", EmitDefaultValue:=False)>
        Private m_Address As Objects.Address

#End Region

#Region " Properties "
        ''' <summary>
        ''' Property to hold PolicyId
        ''' </summary>
        Public Property PolicyId As Integer
            Get
                ' Plain pass-through; the field, not this property, is what the serializer reads.
                Return Me.m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                Me.m_PolicyId = Value
            End Set
        End Property

        ''' <summary>
        ''' Property to hold the PolicyImageNum
        ''' </summary>
        Public Property PolicyImageNum As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                Me.m_PolicyImageNum = Value
            End Set
        End Property

        ''' <summary>
        ''' Property to hold the Name
        ''' </summary>
        Public Property Name As Objects.Name
            Get
                Return Me.m_Name
            End Get
            Set(value As Objects.Name)
                ' Stores the caller's object reference, not a copy.
                Me.m_Name = value
            End Set
        End Property

        ''' <summary>
        ''' Property to hold the Address
        ''' </summary>
        Public Property Address As Objects.Address
            Get
                Return Me.m_Address
            End Get
            Set(value As Objects.Address)
                ' Same as Name: the reference is kept as is.
                Me.m_Address = value
            End Set
        End Property

#End Region

#Region "Data Serialiazation"
        ''' <summary>
        ''' Serialization event
        ''' </summary>
        ''' <param name="context"></param>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        ''' <summary>
        ''' Serialized event
        ''' </summary>
        ''' <param name="context"></param>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        ''' <summary>
        ''' Deserialization event
        ''' </summary>
        ''' <param name="context"></param>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region
    End Class


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' UpdatePolicyHolderNameAndAddress response data
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Fields "
        ''' <summary>
        ''' False is not written, so a receiver reads False whether the service reported failure or
        ''' sent no flag.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#End Region

#Region " Properties "
        ''' <summary>
        ''' Property to hold the success flag of the update
        ''' </summary>
        Public Property Success As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Success = Value
            End Set
        End Property

#End Region

    End Class

#End Region

#Region " Request / Response "

    ''' <summary>
    ''' UpdatePolicyHolderNameAndAddress request
    ''' </summary>
    <MessageContract(WrapperName:="UpdatePolicyHolderNameAndAddress.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' UpdatePolicyHolderNameAndAddress response
    ''' </summary>
    <MessageContract(WrapperName:="UpdatePolicyHolderNameAndAddress.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region


End Namespace
