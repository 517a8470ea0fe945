' Defines the contracts for validating a loss date and time against an existing policy image,
' identified by policy id and image number. The request also carries a DiamondValidation object
' and a flag for whether a loss time was given. The response returns only a Success flag. There
' are no serializer hooks, so every field set to its default is simply left out of the message by
' EmitDefaultValue False.
Imports Diamond.Common.Services.Messages.MessageHeaders
Imports Diamond.Common.Services.Messages.MessageBases
Imports Diamond.Common.Services.Messages.DataContracts
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.ValidateExistingLossDateTime
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region " Public Properties "
#Region " Data Members "
    ''' <summary>
    ''' The serializer writes this field directly. If no code has read or assigned the property, the
    ''' field is still Nothing and no DiamondValidation is sent.
    ''' </summary>
    <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
    Private m_DiamondValidation As DiamondValidation

    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
    Private m_PolicyId As Integer

    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
    Private m_PolicyImageNum As Integer

    ''' <summary>
    ''' A LossDate left at the default Date value is omitted, and the service reads that same
    ''' default back.
    ''' </summary>
    <DataMember(Name:="LossDate", EmitDefaultValue:=False)>
    Private m_LossDate As Date

    <DataMember(Name:="LossTimeGiven", EmitDefaultValue:=False)>
    Private m_LossTimeGiven As Boolean
#End Region

    ''' <summary>
    ''' The first read creates and keeps an empty DiamondValidation, so callers can use it without a
    ''' null check. Assigning Nothing makes the next read create a new one.
    ''' </summary>
    Public Property DiamondValidation As DiamondValidation
        Get
            If m_DiamondValidation Is Nothing Then
                m_DiamondValidation = New DiamondValidation()
            End If

            Return m_DiamondValidation
        End Get
        Set(value As DiamondValidation)
            m_DiamondValidation = value
        End Set
    End Property
    Public Property PolicyId As Integer
        Get
            Return m_PolicyId
        End Get
        Set(value As Integer)
            m_PolicyId = value
        End Set
    End Property
    Public Property PolicyImageNum As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(value As Integer)
            m_PolicyImageNum = value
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
    Public Property LossTimeGiven() As Boolean
        Get
            Return m_LossTimeGiven
        End Get
        Set(ByVal value As Boolean)
            m_LossTimeGiven = value
        End Set
    End Property
#End Region
End Class

<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

#Region " Public Properties "
#Region " Data Members "

    ''' <summary>
    ''' A False Success is omitted and reads back as False on the caller's side.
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


<MessageContract(WrapperName:="ValidateExistingLossDateTime.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="ValidateExistingLossDateTime.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class

End Namespace
