' Carries a delete-lockbox-batch call. RequestData names the lockbox batch by its integer id, and
' Request wraps it as a WCF message contract. The reply is Response, holding ResponseData with a
' single OperationSuccessful flag.
Imports System.Runtime.Serialization

Namespace AccountingService.DeleteLockboxBatch

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Name fixes the element name on the wire. Renaming the field or the property leaves the
        ''' contract intact, while changing Name breaks callers built against it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AccountingLockboxId")> _
        Private m_AccountingLockboxId As Integer

        Public Sub New()

        End Sub

        Public Property AccountingLockboxId() As Integer
            Get
                Return m_AccountingLockboxId
            End Get
            Set(value As Integer)
                m_AccountingLockboxId = value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Only True is written. A response without this element deserializes with the field at its
        ''' default, False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="OperationSuccessful")> _
        Private m_OperationSuccessful As Boolean

        Public Sub New()

        End Sub

        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteLockboxBatch.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)


        Public Sub New()
        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteLockboxBatch.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


        Public Sub New()
        End Sub

    End Class
End Namespace
