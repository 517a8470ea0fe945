' Defines the messages for processing a single batch endorsement record. The request sends a
' BatchEndorsementsPolicies record together with a QuickLookup result, and the response returns a
' BatchEndorsementsPolicies record. All three are plain field-backed members with no lazy creation
' or serialization callbacks.
Imports Diamond.Common.Objects.Policy
Imports System.ServiceModel
Imports Diamond.Common.Objects.Processes

Namespace ProcessService.BatchEndorsementsProcessEndorsement

  <System.Runtime.Serialization.DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' A record left as Nothing is omitted from the message and arrives as Nothing, since no getter
    ''' or callback substitutes a default.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="Record", EmitDefaultValue:=False)>
    Private m_Record As BatchEndorsementsPolicies
    ''' <summary>
    ''' A lookup result left as Nothing is likewise sent as no element and read back as Nothing.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="LookupResult", EmitDefaultValue:=False)>
    Private m_LookupResult As QuickLookup

    Public Sub New()
    End Sub

    Public Property Record() As BatchEndorsementsPolicies
      Get
        Return Me.m_Record
      End Get
      Set(value As BatchEndorsementsPolicies)
        Me.m_Record = value
      End Set
    End Property

    Public Property LookupResult() As QuickLookup
      Get
        Return Me.m_LookupResult
      End Get
      Set(value As QuickLookup)
        Me.m_LookupResult = value
      End Set
    End Property

  End Class

  <System.Runtime.Serialization.DataContract()>
  Public Class ResponseData
    Inherits ResponseDataBase
    ''' <summary>
    ''' The constructor leaves this field as Nothing, so a reader of the response must allow for
    ''' Nothing when the record was not set.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="Record", EmitDefaultValue:=False)>
    Private m_Record As BatchEndorsementsPolicies
    Public Sub New()
    End Sub
    Public Property Record() As BatchEndorsementsPolicies
      Get
        Return Me.m_Record
      End Get
      Set(value As BatchEndorsementsPolicies)
        Me.m_Record = value
      End Set
    End Property
  End Class

  <MessageContract(WrapperName:="BatchEndorsementsProcessEndorsement.Request")>
  Public Class Request
    Inherits RequestBase(Of RequestData)
  End Class

  <MessageContract(WrapperName:="BatchEndorsementsProcessEndorsement.Response")>
  Public Class Response
    Inherits ResponseBase(Of ResponseData)
  End Class

End Namespace
