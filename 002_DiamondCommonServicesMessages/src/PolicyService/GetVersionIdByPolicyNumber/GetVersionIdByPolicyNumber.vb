' Defines the request and response messages for finding a version id from a policy number, a
' transaction effective date and a transaction type. The response adds a NumberOfPoliciesFound
' count beside the Successful flag, the version id and the expiration and cancel dates. Request
' and Response bind these data classes to wrapper names built from GetVersionIdByPolicyNumber.
' Callbacks on the request turn a blank policy number into an omitted element and leave the field
' as String.Empty once serialization or deserialization completes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Types

Namespace PolicyService.GetVersionIdByPolicyNumber
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' This member depends on the callbacks below, because EmitDefaultValue False skips only
        ''' Nothing and not an empty string.
        ''' </summary>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String
        ''' <summary>
        ''' An InsDateTime at its default and a TransType at its default are both left out of the
        ''' payload, and each reads back as that default.
        ''' </summary>
        <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)>
        Private m_TransactionEffectiveDate As InsDateTime
        <DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)>
        Private m_TransactionTypeId As TransType

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                m_PolicyNumber = value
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

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Empty or whitespace numbers become Nothing just before writing; for example, " "
            ' produces no PolicyNumber element.
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' After writing, a Nothing field is set back to String.Empty, so the caller's request
            ' object still holds a string; the original whitespace is gone.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' If the PolicyNumber element was missing, the deserialized field is Nothing, and this
            ' converts it to String.Empty.
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
        End Sub

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name:="Successful", EmitDefaultValue:=False)>
        Private m_Successful As Boolean
        ''' <summary>
        ''' A count of 0 is not emitted and reads back as 0, so "none found" and "count never set"
        ''' arrive the same way.
        ''' </summary>
        <DataMember(Name:="NumberOfPoliciesFound", EmitDefaultValue:=False)>
        Private m_NumberOfPoliciesFound As Integer
        ''' <summary>
        ''' VersionId 0 and default InsDateTime values are omitted, so the receiver must treat those
        ''' defaults as "not supplied".
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer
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

        Public Property NumberOfPoliciesFound() As Integer
            Get
                Return m_NumberOfPoliciesFound
            End Get
            Set(ByVal value As Integer)
                m_NumberOfPoliciesFound = value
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

    <MessageContract(WrapperName:="GetVersionIdByPolicyNumber.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetVersionIdByPolicyNumber.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
