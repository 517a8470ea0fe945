' Defines the messages for deleting batch waive records. The caller puts a waive record id and a
' delete-all flag in RequestData and wraps it in Request. The reply comes back as Response, which
' carries ResponseData with a single success flag. The two data classes are data contracts.
' Request and Response are WCF message contracts, and their generic bases hold the data objects.
Imports System.Runtime.Serialization

Namespace AccountingService.DeleteBatchWaiveRecords

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' With EmitDefaultValue:=False, an id of 0 is not written to the message. The receiver
        ''' then reads 0 as well, so it cannot tell an id of 0 from an id that was never set.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AccountingBatchWaiveId")> _
        Private m_AccountingBatchWaiveId As Integer

        ''' <summary>
        ''' False is a default value, so it is left out of the message and the receiver reads False.
        ''' Setting the flag to False and leaving it unset look the same on the service side.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="DeleteAll")> _
        Private m_DeleteAll As Boolean

        Public Sub New()

        End Sub

        Public Property AccountingBatchWaiveId() As Integer
            Get
                Return m_AccountingBatchWaiveId
            End Get
            Set(ByVal value As Integer)
                m_AccountingBatchWaiveId = value
            End Set
        End Property

        Public Property DeleteAll() As Boolean
            Get
                Return m_DeleteAll
            End Get
            Set(ByVal value As Boolean)
                m_DeleteAll = value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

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

    ''' <summary>
    ''' WrapperName fixes the XML element that wraps this message in the SOAP body. Renaming the
    ''' class does not change the wire shape, but changing this string does.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="DeleteBatchWaiveRecords.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)


        Public Sub New()
        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteBatchWaiveRecords.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


        Public Sub New()
        End Sub

    End Class

End Namespace
