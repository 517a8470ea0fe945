' Defines the messages for saving a bank account's lockbox address link. The request carries the
' Address, an Edit flag and the bank account's Long identifier. The response returns SaveSuccess.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace AdministrationService.SaveBankAccountLockboxAddressLnk

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Holds an empty Address after construction, but deserialization skips initializers, so an
        ''' omitted element leaves this field Nothing on the receiver.
        ''' </summary>
        <DataMember(Name:="Address", EmitDefaultValue:=False)> _
        Private m_Address As Address = New Address()

        ''' <summary>
        ''' False is not written, so the receiver sees an absent flag and an explicit False the same
        ''' way.
        ''' </summary>
        <DataMember(Name:="Edit", EmitDefaultValue:=False)> _
        Private m_Edit As Boolean

        ''' <summary>
        ''' This identifier is a Long, unlike the Integer identifiers used elsewhere; 0 is omitted
        ''' and reads back as 0.
        ''' </summary>
        <DataMember(Name:="BankAccountID", EmitDefaultValue:=False)> _
        Private m_BankAccountID As Long

        Public Property Address() As Address
            Get
                Return m_Address
            End Get
            Set(ByVal Value As Address)
                m_Address = Value
            End Set
        End Property
        Public Property Edit() As Boolean
            Get
                Return m_Edit
            End Get
            Set(ByVal Value As Boolean)
                m_Edit = Value
            End Set
        End Property
        Public Property BankAccountID() As Long
            Get
                Return m_BankAccountID
            End Get
            Set(ByVal Value As Long)
                m_BankAccountID = Value
            End Set
        End Property


    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted and deserializes to False.
        ''' </summary>
        <DataMember(Name:="SaveSuccess", EmitDefaultValue:=False)> _
        Private m_SaveSuccess As Boolean

        Public Property SaveSuccess() As Boolean
            Get
                Return m_SaveSuccess
            End Get
            Set(ByVal Value As Boolean)
                m_SaveSuccess = Value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="SaveBankAccountLockboxAddressLnk.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveBankAccountLockboxAddressLnk.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
