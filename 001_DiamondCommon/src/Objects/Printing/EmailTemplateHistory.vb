' Maps one EmailTemplateHistory row, keyed by its own emailtemplatehistory_id, holding the
' template id, the user id and a login name. Both id fields are IdValue objects that the property
' getters and setters create on demand, so the getters never return Nothing. The three serializer
' callbacks change nothing, so values are written and read as they stand.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Printing
#Region " InsTableObject "

  ''' <summary>
  ''' Unlike the other DataTable attributes in this folder, the third argument here names the id
  ''' column, which is also the single key column.
  ''' </summary>
  <Serializable()>
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  <DataTable("Connection_Company",
             "EmailTemplateHistory",
             "emailtemplatehistory_id",
             New String() {"emailtemplatehistory_id"})>
  Public Class EmailTemplateHistory
    Inherits InsTableObject

#Region " Class Implementation "

    <DataField("emailtemplatehistory_id")>
    <DataMember(Name:="EmailTemplateHistoryId", EmitDefaultValue:=False)>
    Protected m_EmailTemplateHistoryId As IdValue

    <DataField("emailtemplate_id")>
    <DataMember(Name:="EmailTemplateId", EmitDefaultValue:=False)>
    Protected m_EmailTemplateId As IdValue

    <DataField("users_id")>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
    Protected m_UsersId As Int32

    ''' <summary>
    ''' login_name carries the extra True argument to DataField and is exposed as UserName. With no
    ''' callback normalisation, an empty string is written as an empty element and only Nothing is
    ''' omitted.
    ''' </summary>
    <DataField("login_name", True)>
    <DataMember(Name:="UserName", EmitDefaultValue:=False)>
    Protected m_UserName As String

#End Region

#Region " Object Model "

    Public Property EmailTemplateHistoryId() As IdValue
      Get
        If m_EmailTemplateHistoryId Is Nothing Then m_EmailTemplateHistoryId = New IdValue
        Return m_EmailTemplateHistoryId
      End Get
      Set(value As IdValue)
        ' Creating the field before the call means SetFieldValue always starts from a non-Nothing
        ' current IdValue, even on the first assignment.
        If m_EmailTemplateHistoryId Is Nothing Then m_EmailTemplateHistoryId = New IdValue
        SetFieldValue(Of IdValue)(m_EmailTemplateHistoryId, value, "EmailTemplateHistoryId", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property EmailTemplateId() As IdValue
      Get
        If m_EmailTemplateId Is Nothing Then m_EmailTemplateId = New IdValue
        Return m_EmailTemplateId
      End Get
      Set(value As IdValue)
        If m_EmailTemplateId Is Nothing Then m_EmailTemplateId = New IdValue
        SetFieldValue(Of IdValue)(m_EmailTemplateId, value, "EmailTemplateId", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property UsersId() As Int32
      Get
        Return m_UsersId
      End Get
      Set(value As Int32)
        SetFieldValue(Of Int32)(m_UsersId, value, "UsersId", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property UserName() As String
      Get
        Return m_UserName
      End Get
      Set(value As String)
        SetFieldValue(Of String)(m_UserName, value, "UserName", propertySetsIsChanged:=True)
      End Set
    End Property

#Region " DataContractSerializer Events "

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
    End Sub

#End Region

#End Region

  End Class

#End Region
End Namespace
