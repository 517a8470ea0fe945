' Defines the address verification request: RequestData carries an Address, a system-generated
' flag, a renewal flag and two version ids, and Request binds it to RequestBase under its own
' wrapper name.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ThirdPartyService.PitneyBowesVerifyAddress

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Address", EmitDefaultValue:=False)>
        Private m_Address As Objects.Address

        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
        Private m_SystemGenerated As Boolean

        ''' <summary>
        ''' Like the other flags here, False is never written; the receiver gets False either way.
        ''' </summary>
        <DataMember(Name:="IsRenewalTransaction", EmitDefaultValue:=False)>
        Private m_IsRenewalTransaction As Boolean

        ''' <summary>
        ''' A zero id is omitted from the message and reads back as zero, so 0 cannot be told apart
        ''' from not set.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        <DataMember(Name:="RatingVersionId", EmitDefaultValue:=False)>
        Private m_RatingVersionId As Integer


        Public Property Address As Objects.Address
            Get
                ' Creates an empty Address on first read, so callers can set its fields directly;
                ' once created, that address is serialized even if nothing was filled in.
                If m_Address Is Nothing Then
                    m_Address = New Objects.Address()
                End If
                Return m_Address
            End Get
            Set(ByVal value As Objects.Address)
                m_Address = value
            End Set
        End Property

        ''' <summary>
        ''' Returns or sets the a boolean value if the response is automated or not.
        ''' </summary>
        ''' <value>True if workflow initiated the request; False otherwise</value>
        Public Property SystemGenerated As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(ByVal value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property

        ''' <summary>
        ''' If this is set to true, then allow the dynamic updatable address
        ''' </summary>
        Public Property IsRenewalTransaction As Boolean
            Get
                Return m_IsRenewalTransaction
            End Get
            Set(ByVal value As Boolean)
                m_IsRenewalTransaction = value
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property

        Public Property RatingVersionId As Integer
            Get
                Return m_RatingVersionId
            End Get
            Set(ByVal value As Integer)
                m_RatingVersionId = value
            End Set
        End Property

    End Class


    <MessageContract(WrapperName:="PitneyBowesVerifyAddress.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

End Namespace
