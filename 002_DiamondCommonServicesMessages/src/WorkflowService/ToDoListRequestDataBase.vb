Imports Diamond.Common.Attributes.Validation.Method
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Enums
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace WorkflowService

  <DataContract()>
  Public Class ToDoListRequestDataBase
    Inherits RequestDataBase

#Region " Class Data "
    ''' <summary>
    ''' With EmitDefaultValue:=False, a UsersId of 0 is not written and arrives as 0.
    ''' </summary>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)> Protected m_UsersId As Integer
    ''' <summary>
    ''' Each text filter has its own match type, initialized to NoCompare when the object is
    ''' constructed.
    ''' </summary>
    <DataMember(Name:="AgencyCodeMatch", EmitDefaultValue:=False)> Protected m_AgencyCodeMatch As ToDoListMatchType = ToDoListMatchType.NoCompare
    <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)> Protected m_AgencyCode As String
    <DataMember(Name:="NamedInsuredMatch", EmitDefaultValue:=False)> Protected m_NamedInsuredMatch As ToDoListMatchType = ToDoListMatchType.NoCompare
    <DataMember(Name:="NamedInsured", EmitDefaultValue:=False)> Protected m_NamedInsured As String
    <DataMember(Name:="PolicyNumberMatch", EmitDefaultValue:=False)> Protected m_PolicyNumberMatch As ToDoListMatchType = ToDoListMatchType.NoCompare
    <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Protected m_PolicyNumber As String
    ''' <summary>
    ''' Both dates start at 1/1/1800, not the Date default, so an unset range is still written to
    ''' the message.
    ''' </summary>
    <DataMember(Name:="StartDate", EmitDefaultValue:=False)> Protected m_StartDate As Date = #1/1/1800#
    <DataMember(Name:="EndDate", EmitDefaultValue:=False)> Protected m_EndDate As Date = #1/1/1800#
#End Region

#Region " Public properties "
    Public Property UsersId As Integer
      Get
        Return m_UsersId
      End Get
      Set(ByVal value As Integer)
        m_UsersId = value
      End Set
    End Property

    Public Property AgencyCodeMatch As ToDoListMatchType
      Get
        Return m_AgencyCodeMatch
      End Get
      Set(ByVal value As ToDoListMatchType)
        m_AgencyCodeMatch = value
      End Set
    End Property

    Public Property AgencyCode As String
      Get
        Return m_AgencyCode
      End Get
      Set(ByVal value As String)
        m_AgencyCode = value
      End Set
    End Property

    Public Property NamedInsuredMatch As ToDoListMatchType
      Get
        Return m_NamedInsuredMatch
      End Get
      Set(ByVal value As ToDoListMatchType)
        m_NamedInsuredMatch = value
      End Set
    End Property

    Public Property NamedInsured As String
      Get
        Return m_NamedInsured
      End Get
      Set(ByVal value As String)
        m_NamedInsured = value
      End Set
    End Property

    Public Property PolicyNumberMatch As ToDoListMatchType
      Get
        Return m_PolicyNumberMatch
      End Get
      Set(ByVal value As ToDoListMatchType)
        m_PolicyNumberMatch = value
      End Set
    End Property

    Public Property PolicyNumber As String
      Get
        Return m_PolicyNumber
      End Get
      Set(ByVal value As String)
        m_PolicyNumber = value
      End Set
    End Property

    Public Property StartDate As Date
      Get
        Return m_StartDate
      End Get
      Set(ByVal value As Date)
        m_StartDate = value
      End Set
    End Property

    Public Property EndDate As Date
      Get
        Return m_EndDate
      End Get
      Set(ByVal value As Date)
        m_EndDate = value
      End Set
    End Property
#End Region

#Region " Message serialization handlers "
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      If (String.IsNullOrWhiteSpace(m_AgencyCode)) Then m_AgencyCode = Nothing
      If (String.IsNullOrWhiteSpace(m_NamedInsured)) Then m_NamedInsured = Nothing
      If (String.IsNullOrWhiteSpace(m_PolicyNumber)) Then m_PolicyNumber = Nothing
    End Sub

    ''' <summary>
    ''' Runs after the write and gives the sender back non-null strings. A value that was
    ''' whitespace-only is now "", not its original text.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      If (m_AgencyCode Is Nothing) Then m_AgencyCode = String.Empty
      If (m_NamedInsured Is Nothing) Then m_NamedInsured = String.Empty
      If (m_PolicyNumber Is Nothing) Then m_PolicyNumber = String.Empty
    End Sub

    ''' <summary>
    ''' A request received without one of these members ends with String.Empty for it, matching what
    ''' the sender's object holds after its own write.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      If (m_AgencyCode Is Nothing) Then m_AgencyCode = String.Empty
      If (m_NamedInsured Is Nothing) Then m_NamedInsured = String.Empty
      If (m_PolicyNumber Is Nothing) Then m_PolicyNumber = String.Empty
    End Sub
#End Region

  End Class

End Namespace
