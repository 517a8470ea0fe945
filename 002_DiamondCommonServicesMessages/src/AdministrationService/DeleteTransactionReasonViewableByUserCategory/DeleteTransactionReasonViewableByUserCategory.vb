Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.DeleteTransactionReasonViewableByUserCategory
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Name fixes the wire name, so the field can be renamed freely, but changing Name breaks
        ''' existing callers. With EmitDefaultValue False, a Nothing value is left out of the
        ''' message.
        ''' </summary>
        <DataMember(Name:="ViewableReason", EmitDefaultValue:=False)> Private m_ViewableReason As Diamond.Common.Objects.Transactions.TransactionReasonViewableByUserCategory

        ''' <summary>
        ''' </summary>
        ''' <value>Transaction reason and the user category to view it</value>
        ''' <returns>Transaction reason and the user category to view it</returns>
        ''' <remarks></remarks>
        Public Property ViewableReason() As Diamond.Common.Objects.Transactions.TransactionReasonViewableByUserCategory
            Get
                Return m_ViewableReason
            End Get
            Set(value As Diamond.Common.Objects.Transactions.TransactionReasonViewableByUserCategory)
                m_ViewableReason = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' KnownType lets the serializer accept EndorsementChange instances sent where a base type is
    ''' declared. Without it, such responses fail to deserialize.
    ''' </summary>
    <DataContract(), KnownType(GetType(Diamond.Common.Objects.Transactions.EndorsementChange))> Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written, and the receiver reads the missing element as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        ''' <summary>
        ''' </summary>
        ''' <value>True if the reason was deleted. False if the process experienced a partial success</value>
        ''' <returns>Result of the operation</returns>
        ''' <remarks></remarks>
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Client and service must use the same wrapper string, or the message is not matched.
    ''' </summary>
    <MessageContract(WrapperName:="DeleteTransactionReasonViewableByUserCategory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeleteTransactionReasonViewableByUserCategory.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
