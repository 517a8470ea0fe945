' Defines the messages for processing a general ledger file. The request carries no members beyond
' its base class, and the response returns only a Success flag.
Imports System.ServiceModel


Namespace ProcessService.ProcessGeneralLedgerFile

  <System.Runtime.Serialization.DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
    End Sub
  End Class

  <System.Runtime.Serialization.DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' Only True is written to the message; a False result is omitted and read back as False.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="Success", EmitDefaultValue:=False)>
    Private m_Success As Boolean

    Public Sub New()
    End Sub

    Public Property Success As Boolean
      Get
        Return Me.m_Success
      End Get
      Set(value As Boolean)
        Me.m_Success = value
      End Set
    End Property

  End Class

  ' Request/Response for processing general ledger file
  <MessageContract(WrapperName:="ProcessGeneralLedgerFile.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="ProcessGeneralLedgerFile.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
