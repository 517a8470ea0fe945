' Carries the request and response for looking up the starting image of a renewal version over a
' WCF message contract. The caller fills RequestData with a policy id and a renewal version. The
' service returns ResponseData naming the policy, renewal version, image number and transaction
' type. Request and Response wrap these through the generic base classes under the wrapper names
' given. Every value is a private field tagged as a data member, so the serializer reads and
' writes the fields directly and the public properties only pass values through.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects

Namespace PolicyService.GetStartingImageForRenewalVersion

#Region " Message Data "

#Region " RequestData "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' GetStartingImageForRenewalVersion request data
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Fields "

        ''' <summary>
        ''' The wire name comes from Name, so renaming this field or the PolicyID property leaves
        ''' the contract unchanged. EmitDefaultValue False leaves a value of 0 out of the message,
        ''' and the receiver reads it back as 0, so an id of 0 cannot be told apart from an unset
        ''' id.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        ''' <summary>
        ''' The same rule applies here: a RenewalVersion of 0 is omitted on send and reads back as
        ''' 0.
        ''' </summary>
        <DataMember(Name:="RenewalVersion", EmitDefaultValue:=False)>
        Private m_RenewalVersion As Integer

#End Region

#Region " Properties "

        Public Property PolicyID() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property

        Public Property RenewalVersion() As Integer
            Get
                Return Me.m_RenewalVersion
            End Get
            Set(ByVal value As Integer)
                Me.m_RenewalVersion = value
            End Set
        End Property

#End Region

#Region " Data Serialization "

        ''' <summary>
        ''' The serializer calls this before writing the fields. The body is empty, so no field is
        ''' changed, and the single StreamingContext parameter is the signature these callbacks
        ''' require.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        ''' <summary>
        ''' Runs after the fields are read back. It is empty, so values arrive exactly as sent, or
        ''' as their defaults when they were omitted.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region

    End Class

#End Region

#Region " ResponseData "

    ''' <summary>
    ''' GetStartingImageForRenewalVersion response data
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Fields "

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="RenewalVersion", EmitDefaultValue:=False)>
        Private m_RenewalVersion As Integer

        ''' <summary>
        ''' Like the other integer members, 0 is omitted, so a response with no image number reads
        ''' back as 0 rather than failing.
        ''' </summary>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        <DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)>
        Private m_TransactionTypeId As Integer

#End Region

#Region " Properties "

        ''' <summary>
        ''' Policy ID for the starting image
        ''' </summary>
        Public Property PolicyID() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property

        ''' <summary>
        ''' Renewal Version for the starting image
        ''' </summary>
        Public Property RenewalVersion() As Integer
            Get
                Return Me.m_RenewalVersion
            End Get
            Set(ByVal value As Integer)
                Me.m_RenewalVersion = value
            End Set
        End Property

        ''' <summary>
        ''' Policy image number for the starting image
        ''' </summary>
        Public Property PolicyImageNum() As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                Me.m_PolicyImageNum = value
            End Set
        End Property

        ''' <summary>
        ''' Transaction type ID for the starting image
        ''' </summary>
        Public Property TransactionTypeId() As Integer
            Get
                Return Me.m_TransactionTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_TransactionTypeId = value
            End Set
        End Property

#End Region

    End Class

#End Region

#End Region

#Region " Request / Response "

    ''' <summary>
    ''' GetStartingImageForRenewalVersion request
    ''' </summary>
    <MessageContract(WrapperName:="GetStartingImageForRenewalVersion.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' GetStartingImageForRenewalVersion response
    ''' </summary>
    <MessageContract(WrapperName:="GetStartingImageForRenewalVersion.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

End Namespace
