' Defines messages that send an external deposit number with a new deposit date and return a
' success flag.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.UpdateExternalDepositDate

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' A number of 0 is omitted and reads back as 0, so 0 and not sent look alike to the receiver.
    ''' </summary>
    <DataMember(Name:="ExternalDepositNumber", EmitDefaultValue:=False)>
    Private m_ExternalDepositNumber As Integer

    ''' <summary>
    ''' The date is omitted when it holds its default value, and nothing in this class checks it
    ''' against any other date.
    ''' </summary>
    <DataMember(Name:="ExternalDepositDate", EmitDefaultValue:=False)>
    Private m_ExternalDepositDate As InsDateTime

    Public Property ExternalDepositNumber As Integer
      Get
        Return (Me.m_ExternalDepositNumber)
      End Get
      Set(value As Integer)
        Me.m_ExternalDepositNumber = Value
      End Set
    End Property

    Public Property ExternalDepositDate As InsDateTime
      Get
        Return (Me.m_ExternalDepositDate)
      End Get
      Set(value As InsDateTime)
        Me.m_ExternalDepositDate = Value
      End Set
    End Property

  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' A Success of False is omitted and is read as False on the other side.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean


    Public Property Success As Boolean
      Get
        Return (Me.m_Success)
      End Get
      Set(value As Boolean)
        Me.m_Success = Value
      End Set
    End Property

  End Class

  <MessageContract(WrapperName:="UpdateExternalDepositDate.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="UpdateExternalDepositDate.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
