' Defines messages that request the payments between a start date and an end date for one company
' and return them as a DataTable.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace BillingService.LoadPaymentsByDate

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' Date is System.DateTime, whose default is 1/1/0001 00:00:00. A date left unset holds that
    ''' value, is omitted from the message, and the receiver also sees 1/1/0001.
    ''' </summary>
    <DataMember(Name:="StartDate", EmitDefaultValue:=False)>
    Private m_StartDate As Date

    <DataMember(Name:="EndDate", EmitDefaultValue:=False)>
    Private m_EndDate As Date

    <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
    Private m_CompanyId As Integer

    Public Property StartDate As Date
      Get
        Return (Me.m_StartDate)
      End Get
      Set(value As Date)
        Me.m_StartDate = Value
      End Set
    End Property

    Public Property EndDate As Date
      Get
        Return (Me.m_EndDate)
      End Get
      Set(value As Date)
        Me.m_EndDate = Value
      End Set
    End Property

    Public Property CompanyId As Integer
      Get
        Return (Me.m_CompanyId)
      End Get
      Set(value As Integer)
        Me.m_CompanyId = Value
      End Set
    End Property

  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' This contract does not fix the table's columns. The DataTable carries whatever schema and
    ''' rows the sender gave it, and Nothing is omitted.
    ''' </summary>
    <DataMember(Name:="Data", EmitDefaultValue:=False)>
    Private m_Data As DataTable

    Public Property Data As DataTable
      Get
        Return (Me.m_Data)
      End Get
      Set(value As DataTable)
        Me.m_Data = Value
      End Set
    End Property

  End Class

  <MessageContract(WrapperName:="LoadPaymentsByDate.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="LoadPaymentsByDate.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
