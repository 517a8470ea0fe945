' Defines the SavePolicyEftInfo messages. The request carries an Eft object together with the
' RequireEft and IsECheck flags, and the response returns a success flag plus an EFT account id.
' The Eft getter creates an empty Eft on first read. The flags and the id are plain values that
' are dropped from the message whenever they hold their defaults.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.EFT

Namespace BillingService.SavePolicyEftInfo

#Region " Message classes "
    <KnownType(GetType(Eft))>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The field is named m_EFT but is serialized under the name Eft, because the DataMember
        ''' name fixes the wire name. Renaming the field would not change the message.
        ''' </summary>
        <DataMember(Name:="Eft", EmitDefaultValue:=False)>
        Private m_EFT As Eft

        ''' <summary>
        ''' Both flags are written only when True, so a receiver cannot tell False from an absent
        ''' element.
        ''' </summary>
        <DataMember(Name:="RequireEft", EmitDefaultValue:=False)>
        Private m_RequireEft As Boolean

        <DataMember(Name:="IsECheck", EmitDefaultValue:=False)>
        Private m_IsECheck As Boolean

        ''' <summary>
        ''' Gets or sets the EFT object to be saved or updated.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Eft As Eft
            Get
                ' Reading Eft stores a new empty Eft, which is then serialized even if nothing was
                ' set on it.
                If m_EFT Is Nothing Then m_EFT = New Eft
                Return m_EFT
            End Get
            Set(value As Eft)
                m_EFT = value
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets the RequireEft property.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property RequireEft As Boolean
            Get
                Return m_RequireEft
            End Get
            Set(value As Boolean)
                m_RequireEft = value
            End Set
        End Property
        ''' <summary>
        ''' Gets or sets the Is Check or Electronic Transfer property.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property IsECheck As Boolean
            Get
                Return m_IsECheck
            End Get
            Set(value As Boolean)
                m_IsECheck = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' An EftAccountId of 0 is not written, so a response with no id and a response with id 0
        ''' look the same to the receiver.
        ''' </summary>
        <DataMember(Name:="EftAccountId", EmitDefaultValue:=False)>
        Private m_EftAccountId As Integer

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property EftAccountId As Integer
            Get
                Return m_EftAccountId
            End Get
            Set(value As Integer)
                m_EftAccountId = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="SavePolicyEftInfo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SavePolicyEftInfo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region

End Namespace
