Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.AddTransactionReasonViewableByUserCategory
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The serializer uses Name for the wire element, so renaming the field is harmless but
        ''' renaming Name is not. A Nothing value is not sent.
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
    ''' KnownType allows EndorsementChange instances where a base type is declared. Removing it
    ''' makes such payloads fail on the receiving side.
    ''' </summary>
    <DataContract(), KnownType(GetType(Diamond.Common.Objects.Transactions.EndorsementChange))> Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' EmitDefaultValue False leaves out a False value. A missing element is read back as
        ''' False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

        ''' <summary>
        ''' </summary>
        ''' <value>True if the reason was added. False if the process experienced a partial success</value>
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
    ''' Both ends must use this exact wrapper name for the request to be recognised.
    ''' </summary>
    <MessageContract(WrapperName:="AddTransactionReasonViewableByUserCategory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="AddTransactionReasonViewableByUserCategory.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
