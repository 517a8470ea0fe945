' Defines the request and response messages for finding a version id from a policy id, a
' transaction effective date and a transaction type. Request wraps RequestData and Response wraps
' ResponseData under wrapper names built from GetVersionIdByPolicyId. The reply returns a
' Successful flag, the version id, and expiration and cancel dates. Every member uses
' EmitDefaultValue False, so any value left at its default is absent from the payload and reads
' back as that default on the other side.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Types

Namespace PolicyService.GetVersionIdByPolicyId
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' A PolicyId of 0 is left out of the message, and the receiver then sees 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        ''' <summary>
        ''' An InsDateTime left at its default is not emitted, so the receiver cannot tell an unset
        ''' date from one that was explicitly set to that default.
        ''' </summary>
        <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)>
        Private m_TransactionEffectiveDate As InsDateTime
        ''' <summary>
        ''' The transaction type travels under the member name TransactionTypeId; a value at the
        ''' type's default is omitted.
        ''' </summary>
        <DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)>
        Private m_TransactionTypeId As TransType

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property TransactionEffectiveDate() As InsDateTime
            Get
                Return m_TransactionEffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                m_TransactionEffectiveDate = value
            End Set
        End Property

        Public Property TransactionTypeId() As TransType
            Get
                Return m_TransactionTypeId
            End Get
            Set(ByVal value As TransType)
                m_TransactionTypeId = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' False is not emitted and reads back as False, so an unset flag and a negative result
        ''' look the same.
        ''' </summary>
        <DataMember(Name:="Successful", EmitDefaultValue:=False)>
        Private m_Successful As Boolean
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer
        ''' <summary>
        ''' Both dates are omitted when they are at the InsDateTime default, so a reply with no
        ''' cancellation carries no CancelDate element.
        ''' </summary>
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        Private m_ExpirationDate As InsDateTime
        <DataMember(Name:="CancelDate", EmitDefaultValue:=False)>
        Private m_CancelDate As InsDateTime

        Public Property Successful() As Boolean
            Get
                Return m_Successful
            End Get
            Set(ByVal value As Boolean)
                m_Successful = value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property

        Public Property ExpirationDate() As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                m_ExpirationDate = value
            End Set
        End Property

        Public Property CancelDate() As InsDateTime
            Get
                Return m_CancelDate
            End Get
            Set(ByVal value As InsDateTime)
                m_CancelDate = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="GetVersionIdByPolicyId.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetVersionIdByPolicyId.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
