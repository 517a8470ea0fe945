' Defines the messages for saving lockbox data: the request carries one LockBox object and the
' response returns an OperationSuccessful flag plus a LockBox, with LockBox registered as a known
' type on both data classes. Request and Response wrap them in message contracts with fixed
' wrapper names.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Accounting
Imports System.ServiceModel

Namespace AccountingService.SaveLockboxData
<DataContract()> _
<KnownType(GetType(LockBox))> _
                Public Class RequestData
        Inherits RequestDataBase

    ''' <summary>
    ''' The wire name is Lockbox while the type is LockBox; a Nothing value is not emitted.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="Lockbox")> Private m_Lockbox As LockBox
    Public Property Lockbox() As LockBox
        Get
            Return m_Lockbox
        End Get
        Set(ByVal value As LockBox)
            m_Lockbox = value
        End Set
    End Property

End Class

<DataContract()> _
<KnownType(GetType(LockBox))> _
Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(EmitDefaultValue:=False, Name:="OperationSuccessful")> Private m_OperationSuccessful As Boolean
    Public Property OperationSuccessful() As Boolean
        Get
            Return m_OperationSuccessful
        End Get
        Set(ByVal value As Boolean)
            m_OperationSuccessful = value
        End Set
    End Property

    ''' <summary>
    ''' A separate field from the request's Lockbox; it stays Nothing, and off the wire, until
    ''' assigned.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="Lockbox")> Private m_Lockbox As LockBox
    Public Property Lockbox() As LockBox
        Get
            Return m_Lockbox
        End Get
        Set(ByVal value As LockBox)
            m_Lockbox = value
        End Set
    End Property

End Class

<MessageContract(WrapperName:="SaveLockboxData.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="SaveLockboxData.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
