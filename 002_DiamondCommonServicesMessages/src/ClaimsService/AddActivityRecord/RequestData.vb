' Request body for adding a claim activity record. It identifies the claim, claimant and feature
' by number, and carries who reported the activity, a ClaimsActivityCode, a description and
' optional transfer-to, transfer-from and personnel-type ids. Most properties are plain
' field-backed pass-throughs, but the three transfer-related setters go through the base
' SetFieldValue instead of assigning directly. Three serialization callbacks handle the two string
' members: blank values are dropped from the wire, and after each write or read the strings are
' String.Empty rather than Nothing.
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Attributes

Namespace ClaimsService.AddActivityRecord

 <DataContract(Name:="RequestData", [Namespace]:=InsConstants.Ralrolor)> _
 Public Class RequestData
  Inherits RequestDataBase

#Region "Private Members"

  ''' <summary>
  ''' Every member here has EmitDefaultValue False, so zero ids, zero-valued enums and Nothing
  ''' strings are omitted from the message, and a missing member deserializes to that same default.
  ''' </summary>
  <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)> _
  Private m_SaveAttempt As SaveAttempt

  <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
  Private m_ClaimControlId As Integer

  <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
  Private m_ClaimantNum As Integer

  <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)> _
  Private m_FeatureNum As Integer

  <DataMember(Name:="ReportedBy", EmitDefaultValue:=False)> _
  Private m_ReportedBy As String

  <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
  Private m_VersionId As Integer

  <DataMember(Name:="ClaimsActivityCode", EmitDefaultValue:=False)> _
  Private m_ClaimsActivityCode As ClaimsActivityCode

  <DataMember(Name:="ActivityDescription", EmitDefaultValue:=False)> _
  Private m_ActivityDescription As String

  ''' <summary>
  ''' Unlike the fields above, these three are Protected, so derived classes can set them directly
  ''' without going through the SetFieldValue path of the public setters. Each also carries a
  ''' DataField attribute with a separate snake_case name next to its DataMember name.
  ''' </summary>
  <DataField("transfer_to_users_id")> _
  <DataMember(Name:="transferToUsersId", EmitDefaultValue:=False)> _
  Protected m_transferToUsersId As Integer

  <DataField("transfer_from_users_id")> _
  <DataMember(Name:="transferFromUsersId", EmitDefaultValue:=False)> _
  Protected m_transferFromUsersId As Integer

  <DataField("claimpersonneltype_id")> _
  <DataMember(Name:="ClaimPersonnelTypeId", EmitDefaultValue:=False)> _
  Protected m_ClaimPersonnelTypeId As Integer

#End Region

#Region "Public Properties"

  Public Property SaveAttempt() As SaveAttempt
    Get
      Return Me.m_SaveAttempt
    End Get
    Set(ByVal value As SaveAttempt)
      Me.m_SaveAttempt = value
    End Set
  End Property

  Public Property ClaimControlId() As Integer
    Get
      Return Me.m_ClaimControlId
    End Get
    Set(ByVal value As Integer)
      Me.m_ClaimControlId = value
    End Set
  End Property

  Public Property ClaimantNum() As Integer
    Get
      Return Me.m_ClaimantNum
    End Get
    Set(ByVal value As Integer)
      Me.m_ClaimantNum = value
    End Set
  End Property

  Public Property FeatureNum() As Integer
    Get
      Return Me.m_FeatureNum
    End Get
    Set(ByVal value As Integer)
      Me.m_FeatureNum = value
    End Set
  End Property

  Public Property ReportedBy() As String
    Get
      Return Me.m_ReportedBy
    End Get
    Set(ByVal value As String)
      Me.m_ReportedBy = value
    End Set
  End Property

  Public Property VersionId() As Integer
    Get
      Return Me.m_VersionId
    End Get
    Set(ByVal value As Integer)
      Me.m_VersionId = value
    End Set
  End Property

  Public Property ClaimsActivityCode() As ClaimsActivityCode
    Get
      Return Me.m_ClaimsActivityCode
    End Get
    Set(ByVal value As ClaimsActivityCode)
      Me.m_ClaimsActivityCode = value
    End Set
  End Property

  Public Property ActivityDescription() As String
    Get
      Return Me.m_ActivityDescription
    End Get
    Set(ByVal value As String)
      Me.m_ActivityDescription = value
    End Set
  End Property

  Public Property TransferToUsersId As Integer
    Get
      Return Me.m_transferToUsersId
    End Get
    Set(ByVal value As Integer)
      ' Hands the field, the new value, the property name and True to the base SetFieldValue
      ' rather than assigning directly. The TransferFromUsersId and ClaimPersonnelTypeId setters
      ' do the same, so the name string must be kept in step if a property is renamed.
      Me.SetFieldValue(Of Integer)(Me.m_transferToUsersId, value, "TransferToUsersId", True)
    End Set
  End Property

  Public Property TransferFromUsersId As Integer
    Get
      Return Me.m_transferFromUsersId
    End Get
    Set(ByVal value As Integer)
      Me.SetFieldValue(Of Integer)(Me.m_transferFromUsersId, value, "TransferFromUsersId", True)
    End Set
  End Property

  Public Property ClaimPersonnelTypeId As Integer
    Get
      Return Me.m_ClaimPersonnelTypeId
    End Get
    Set(ByVal value As Integer)
      Me.SetFieldValue(Of Integer)(Me.m_ClaimPersonnelTypeId, value, "ClaimPersonnelTypeId", True)
    End Set
  End Property

#End Region

#Region " Serialization "

  ''' <summary>
  ''' Runs before writing. It turns empty or whitespace-only strings into Nothing so that
  ''' EmitDefaultValue False leaves them out; for example, a ReportedBy of three spaces is not sent
  ''' at all.
  ''' </summary>
  <OnSerializing()> _
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    If String.IsNullOrWhiteSpace(Me.m_ReportedBy) Then Me.m_ReportedBy = Nothing
    If String.IsNullOrWhiteSpace(Me.m_ActivityDescription) Then Me.m_ActivityDescription = Nothing

  End Sub

  ''' <summary>
  ''' Runs after writing. It puts String.Empty back where the pre-serialize step set Nothing, so the
  ''' sender's object is not left holding Nothing. A whitespace-only value such as three spaces
  ''' therefore ends up as String.Empty, not its original text.
  ''' </summary>
  <OnSerialized()> _
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    If Me.m_ReportedBy Is Nothing Then Me.m_ReportedBy = String.Empty
    If Me.m_ActivityDescription Is Nothing Then Me.m_ActivityDescription = String.Empty
  End Sub

  ''' <summary>
  ''' Runs after reading. A string member absent from the message arrives as Nothing and is replaced
  ''' with String.Empty, so receivers can use ReportedBy and ActivityDescription without a null
  ''' check.
  ''' </summary>
  <OnDeserialized()> _
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    If Me.m_ReportedBy Is Nothing Then Me.m_ReportedBy = String.Empty
    If Me.m_ActivityDescription Is Nothing Then Me.m_ActivityDescription = String.Empty
  End Sub

#End Region

 End Class

End Namespace
