Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace ClaimsService.ProcessEndOfMonth

  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' With EmitDefaultValue:=False, a zero Year or Month is not sent and arrives as 0. Nothing
    ''' here checks the range.
    ''' </summary>
    <DataMember(Name:="Year", EmitDefaultValue:=False)>
    Private m_Year As Long

    <DataMember(Name:="Month", EmitDefaultValue:=False)>
    Private m_Month As Long

    Public Property Year As Long
      Get
        Return m_Year
      End Get
      Set(value As Long)
        m_Year = value
      End Set
    End Property

    Public Property Month As Long
      Get
        Return m_Month
      End Get
      Set(value As Long)
        m_Month = value
      End Set
    End Property
  End Class

  <DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' False is omitted from the wire and reads back as False, so a missing ReturnValue and a False
    ''' one cannot be told apart.
    ''' </summary>
    <DataMember(Name:="ReturnValue", EmitDefaultValue:=False)>
    Private m_ReturnValue As Boolean

    Public Property ReturnValue As Boolean
      Get
        Return m_ReturnValue
      End Get
      Set(value As Boolean)
        m_ReturnValue = value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' The Request Class for the Service.  It constains the Request and Response Data Object
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="ProcessEndOfMonth.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  ''' <summary>
  ''' The Response class for the <see cref="ProcessEndOfMonth.Request">ProcessEndOfMonth.Request</see>.  
  ''' This class has the ResponseData which has the details.
  ''' </summary>
  ''' <remarks></remarks>
  <MessageContract(WrapperName:="ProcessEndOfMonth.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
