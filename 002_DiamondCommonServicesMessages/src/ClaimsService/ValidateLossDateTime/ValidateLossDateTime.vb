' Defines the contracts for validating a loss date and time against a policy found by its policy
' number, not its id. The request also carries flags for whether a loss time was given and whether
' the policy is a shell policy, plus a DiamondValidation object. The response holds a Success
' flag. Serializer hooks clean up PolicyNumber: a blank value is sent as absent, and an absent
' value becomes an empty string after sending and on receipt. Every other field relies on
' EmitDefaultValue False alone.
Imports Diamond.Common.Services.Messages.MessageHeaders
Imports Diamond.Common.Services.Messages.MessageBases
Imports Diamond.Common.Services.Messages.DataContracts
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace ClaimsService.ValidateLossDateTime
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region " Public Properties "
#Region " Data Members "
    <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
    Private m_PolicyNumber As String

    <DataMember(Name:="LossDate", EmitDefaultValue:=False)>
    Private m_LossDate As Date

    <DataMember(Name:="LossTimeGiven", EmitDefaultValue:=False)>
    Private m_LossTimeGiven As Boolean

    ''' <summary>
    ''' A False IsShellPolicy is omitted and reads back as False, the same as a request that never
    ''' set it.
    ''' </summary>
    <DataMember(Name:="IsShellPolicy", EmitDefaultValue:=False)>
    Private m_IsShellPolicy As Boolean

    ''' <summary>
    ''' This property is not created on first read, unlike the one in ValidateExistingLossDateTime.
    ''' It returns Nothing until assigned, and a Nothing value is left out of the message.
    ''' </summary>
    <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
    Private m_DiamondValidation As DiamondValidation
#End Region

    Public Property PolicyNumber As String
        Get
            Return m_PolicyNumber
        End Get
        Set(value As String)
            m_PolicyNumber = value
        End Set
    End Property
    Public Property LossDate As Date
        Get
            Return m_LossDate
        End Get
        Set(value As Date)
            m_LossDate = value
        End Set
    End Property
    Public Property LossTimeGiven As Boolean
        Get
            Return m_LossTimeGiven
        End Get
        Set(value As Boolean)
            m_LossTimeGiven = value
        End Set
    End Property
    Public Property IsShellPolicy As Boolean
        Get
            Return m_IsShellPolicy
        End Get
        Set(value As Boolean)
            m_IsShellPolicy = value
        End Set
    End Property

    Public Property DiamondValidation As DiamondValidation
        Get
            Return m_DiamondValidation
        End Get
        Set(value As DiamondValidation)
            m_DiamondValidation = value
        End Set
    End Property
#End Region

#Region " SerializationHooks "

    ''' <summary>
    ''' Before writing, a Nothing, empty or whitespace PolicyNumber is set to Nothing so the element
    ''' is omitted.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then
            Me.m_PolicyNumber = Nothing
        End If
    End Sub

    ''' <summary>
    ''' After writing, a Nothing PolicyNumber is reset to an empty string. A whitespace value such
    ''' as "  " therefore ends up as "" on the sending side.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If Me.m_PolicyNumber Is Nothing Then
            Me.m_PolicyNumber = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' After reading, a missing PolicyNumber becomes an empty string, so service code can call
    ''' string members on it without a null check.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If Me.m_PolicyNumber Is Nothing Then
            Me.m_PolicyNumber = String.Empty
        End If
    End Sub

#End Region

End Class

<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

#Region " Public Properties "
#Region " Data Members "

    ''' <summary>
    ''' A False Success is omitted and reads back as False.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean

#End Region

    Public Property Success() As Boolean
        Get
            Return m_Success
        End Get
        Set(value As Boolean)
            m_Success = value
        End Set
    End Property
#End Region
End Class


<MessageContract(WrapperName:="ValidateLossDateTime.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

<MessageContract(WrapperName:="ValidateLossDateTime.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class
End Namespace
