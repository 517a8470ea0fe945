' Defines the message for deleting the pairing of a lockbox address with a CompanyStateLobId
' entry, using both Long IDs as the key, and a response that reports the outcome. Its shape
' matches the DeleteLockboxAddress message, except that the second key is CompanyStateLobId rather
' than a bank account ID.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Messages

Namespace AdministrationService.DeleteLockboxAddressCompanyStateLobLnk
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="LockBoxAddressID", EmitDefaultValue:=False)> _
        Private m_LockBoxAddressID As Long

        Public Property LockBoxAddressID() As Long
            Get
                Return m_LockBoxAddressID
            End Get
            Set(ByVal Value As Long)
                m_LockBoxAddressID = Value
            End Set
        End Property

        ''' <summary>
        ''' Like LockBoxAddressID, this ID is omitted from the message when it is 0. For example,
        ''' the pair 7 and 0 serializes as a single LockBoxAddressID element.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Private m_CompanyStateLobId As Long

        Public Property CompanyStateLobId() As Long
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Long)
                m_CompanyStateLobId = Value
            End Set
        End Property


        Public Sub New()
            MyBase.new()
        End Sub
    End Class


    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' This contract reuses the wire name OperationSuccessfully. False is not emitted, and the
        ''' receiver reads an absent member as False.
        ''' </summary>
        <DataMember(Name:="OperationSuccessfully", EmitDefaultValue:=False)> _
        Private m_OperationSuccessfully As Boolean
        Public Property OperationSuccessfully() As Boolean
            Get
                Return m_OperationSuccessfully
            End Get
            Set(ByVal Value As Boolean)
                m_OperationSuccessfully = Value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteLockboxAddressCompanyStateLobLnk.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
        Sub New()
            MyBase.New()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteLockboxAddressCompanyStateLobLnk.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
        Public Sub New()
            MyBase.new()
        End Sub
    End Class
End Namespace
