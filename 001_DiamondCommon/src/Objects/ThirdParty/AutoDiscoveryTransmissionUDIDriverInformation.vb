' Holds one driver's details from an auto discovery transmission as a persisted, serializable
' record, keyed by policy id, policy image number, transmission id and a per-record number. Each
' field maps to a database column through DataField and to a contract member through DataMember,
' and each property setter passes its change to SetFieldValue inherited from InsTableObject. Three
' callbacks control how strings cross serialization: before writing, blank strings become Nothing
' so they are left out; after writing they are put back as String.Empty; after reading, absent
' ones also become String.Empty. Outside serialization, the handled string fields therefore hold
' empty text rather than Nothing.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
''' <summary>
''' DataTable lists four key columns: policy_id, policyimage_num, autodiscoverytransmission_id and
''' autodiscoverytransmissionudidriverinformation_num. Each one matches a DataField name on a field
''' below, so a row is identified by policy, policy image, transmission and this record's own number
''' within them.
''' </summary>
<Serializable()>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<DataLoader("Connection_Company", "AutoDiscoveryTransmissionUDIDriverInformation")>
<DataTable("Connection_Company", "AutoDiscoveryTransmissionUDIDriverInformation", "", New String() {"policy_id", "policyimage_num", "autodiscoverytransmission_id", "autodiscoverytransmissionudidriverinformation_num"})>
Public Class AutoDiscoveryTransmissionUDIDriverInformation
	Inherits InsTableObject

	' Fields
	<DataField("policy_id")>
	<DataMember(EmitDefaultValue:=False, Name:="PolicyId")> _
	Protected m_PolicyId As Integer

	''' <summary>
	''' As with PolicyId above, this is a plain Integer with EmitDefaultValue:=False. A value of 0
	''' is left out of the serialized output and reads back as 0 because that is the Integer
	''' default; the same holds for every Integer field in this class.
	''' </summary>
	<DataField("policyimage_num")>
	<DataMember(EmitDefaultValue:=False, Name:="PolicyImageNum")> _
	Protected m_PolicyImageNum As Integer

	''' <summary>
	''' Unlike the other key fields this one is an IdValue object, which can be Nothing. The
	''' property getter creates one on first read, so the member is omitted from serialized output
	''' only while nothing has read the property or assigned it.
	''' </summary>
	<DataField("autodiscoverytransmission_id")>
	<DataMember(EmitDefaultValue:=False, Name:="AutoDiscoveryTransmissionId")> _
	Protected m_AutoDiscoveryTransmissionId As IdValue

	''' <summary>
	''' Last of the four key columns; it tells apart several driver records under the same policy,
	''' image and transmission.
	''' </summary>
	<DataField("autodiscoverytransmissionudidriverinformation_num")>
	<DataMember(EmitDefaultValue:=False, Name:="AutoDiscoveryTransmissionUDIDriverInformationNum")> _
	Protected m_AutoDiscoveryTransmissionUDIDriverInformationNum As Integer

	<DataField("autodiscoveryimportedstatustype_id")>
	<DataMember(EmitDefaultValue:=False, Name:="AutoDiscoveryImportedStatusTypeId")> _
	Protected m_AutoDiscoveryImportedStatusTypeId As Integer

	''' <summary>
	''' Sequence is kept as a String, not a number, so it takes part in the blank-to-Nothing and
	''' Nothing-to-empty handling in the serialization callbacks below.
	''' </summary>
	<DataField("sequence")>
	<DataMember(EmitDefaultValue:=False, Name:="Sequence")> _
	Protected m_Sequence As String

	<DataField("source")>
	<DataMember(EmitDefaultValue:=False, Name:="Source")> _
	Protected m_Source As String

	<DataField("given_name")>
	<DataMember(EmitDefaultValue:=False, Name:="GivenName")> _
	Protected m_GivenName As String

	<DataField("middle_name")>
	<DataMember(EmitDefaultValue:=False, Name:="MiddleName")> _
	Protected m_MiddleName As String

	<DataField("surname")>
	<DataMember(EmitDefaultValue:=False, Name:="Surname")> _
	Protected m_Surname As String

	<DataField("suffix")>
	<DataMember(EmitDefaultValue:=False, Name:="Suffix")> _
	Protected m_Suffix As String

	''' <summary>
	''' The date of birth is stored as raw text. This class does no parsing or format check, so
	''' whatever string was loaded or assigned is persisted and serialized unchanged.
	''' </summary>
	<DataField("dob")>
	<DataMember(EmitDefaultValue:=False, Name:="DOB")> _
	Protected m_DOB As String

	<DataField("gender")>
	<DataMember(EmitDefaultValue:=False, Name:="Gender")> _
	Protected m_Gender As String

	<DataField("marital")>
	<DataMember(EmitDefaultValue:=False, Name:="Marital")> _
	Protected m_Marital As String

	<DataField("dlstate")>
	<DataMember(EmitDefaultValue:=False, Name:="DLState")> _
	Protected m_DLState As String

	<DataField("dlnumber")>
	<DataMember(EmitDefaultValue:=False, Name:="DLNumber")> _
	Protected m_DLNumber As String

	<DataField("associated_surname")>
	<DataMember(EmitDefaultValue:=False, Name:="AssociatedSurname")> _
	Protected m_AssociatedSurname As String

	<DataField("dltype")>
	<DataMember(EmitDefaultValue:=False, Name:="DLType")> _
	Protected m_DLType As String

	''' <summary>
	''' Like DOB, the licence issue and expiry dates and the verification date further down are
	''' plain strings with no date validation here.
	''' </summary>
	<DataField("dl_issue_date")>
	<DataMember(EmitDefaultValue:=False, Name:="DLIssueDate")> _
	Protected m_DLIssueDate As String

	<DataField("dl_expire_date")>
	<DataMember(EmitDefaultValue:=False, Name:="DLExpireDate")> _
	Protected m_DLExpireDate As String

	<DataField("member_code")>
	<DataMember(EmitDefaultValue:=False, Name:="MemberCode")> _
	Protected m_MemberCode As String

	<DataField("occupation")>
	<DataMember(EmitDefaultValue:=False, Name:="Occupation")> _
	Protected m_Occupation As String

	<DataField("soho_indicator")>
	<DataMember(EmitDefaultValue:=False, Name:="SohoIndicator")> _
	Protected m_SohoIndicator As String

	<DataField("match_type")>
	<DataMember(EmitDefaultValue:=False, Name:="MatchType")> _
	Protected m_MatchType As String

	<DataField("verification_date")>
	<DataMember(EmitDefaultValue:=False, Name:="VerificationDate")> _
	Protected m_VerificationDate As String

	<DataField("verification_range")>
	<DataMember(EmitDefaultValue:=False, Name:="VerificationRange")> _
	Protected m_VerificationRange As String

	<DataField("driver_assurance_score")>
	<DataMember(EmitDefaultValue:=False, Name:="DriverAssuranceScore")> _
	Protected m_DriverAssuranceScore As String

	<DataField("internal_driver_code")>
	<DataMember(EmitDefaultValue:=False, Name:="InternalDriverCode")> _
	Protected m_InternalDriverCode As String

	''' <summary>
	''' MaritalStatusId and DriverOccupationTypeId are integer columns held beside the text Marital
	''' and Occupation fields; nothing in this class keeps each pair in step, and each is set on its
	''' own.
	''' </summary>
	<DataField("maritalstatus_id")>
	<DataMember(EmitDefaultValue:=False, Name:="MaritalStatusId")> _
	Protected m_MaritalStatusId As Integer

	<DataField("driveroccupationtype_id")>
	<DataMember(EmitDefaultValue:=False, Name:="DriverOccupationTypeId")> _
	Protected m_DriverOccupationTypeId As Integer

	''' <summary>
	''' This field has a DataMember but no DataField attribute, unlike its neighbours. It travels in
	''' the serialized contract while carrying no column mapping of its own.
	''' </summary>
	<DataMember(EmitDefaultValue:=False, Name:="UserRelationshipTypeId")> _
	Protected m_UserRelationshipTypeId As Integer

	''' <summary>
	''' Remarks is a String but is not listed in any of the three serialization callbacks. A blank
	''' Remarks is written as it is, and a missing one stays Nothing after deserialization.
	''' </summary>
	<DataField("remarks")>
	<DataMember(EmitDefaultValue:=False, Name:="Remarks")> _
	Protected m_Remarks As String

	' Properties
	Public Property PolicyId() As Integer
		Get
			Return Me.m_PolicyId
		End Get
		Set(ByVal value As Integer)
			' The setter does not assign the field directly; it hands the backing field, the new
			' value and the property name to SetFieldValue. Every setter in this class follows
			' that pattern with True as the last argument, so a new property should do the same to
			' behave like the others.
			Me.SetFieldValue(Of Integer)(Me.m_PolicyId, value, "PolicyId", True)
		End Set
	End Property

	Public Property PolicyImageNum() As Integer
		Get
			Return Me.m_PolicyImageNum
		End Get
		Set(ByVal value As Integer)
			Me.SetFieldValue(Of Integer)(Me.m_PolicyImageNum, value, "PolicyImageNum", True)
		End Set
	End Property

	Public Property AutoDiscoveryTransmissionId() As IdValue
		Get
			' The getter never returns Nothing: on first read it creates an empty IdValue and
			' stores it in the field. Reading the property therefore changes what is serialized,
			' because the member is no longer Nothing and is emitted.
			If (Me.m_AutoDiscoveryTransmissionId Is Nothing) Then
				' The new IdValue is assigned directly instead of through SetFieldValue, so
				' whatever SetFieldValue does on a change is not done for this lazy creation.
				Me.m_AutoDiscoveryTransmissionId = New IdValue
			End If
			Return Me.m_AutoDiscoveryTransmissionId
		End Get
		Set(ByVal value As IdValue)
			' The setter has no Nothing check of its own; a Nothing passed here goes straight to
			' SetFieldValue, and the getter's defaulting applies only on the next read.
			Me.SetFieldValue(Of IdValue)(Me.m_AutoDiscoveryTransmissionId, value, "AutoDiscoveryTransmissionId", True)
		End Set
	End Property

	Public Property AutoDiscoveryTransmissionUDIDriverInformationNum() As Integer
		Get
			Return Me.m_AutoDiscoveryTransmissionUDIDriverInformationNum
		End Get
		Set(ByVal value As Integer)
			Me.SetFieldValue(Of Integer)(Me.m_AutoDiscoveryTransmissionUDIDriverInformationNum, value, "AutoDiscoveryTransmissionUDIDriverInformationNum", True)
		End Set
	End Property

	Public Property AutoDiscoveryImportedStatusTypeId() As Integer
		Get
			Return Me.m_AutoDiscoveryImportedStatusTypeId
		End Get
		Set(ByVal value As Integer)
			Me.SetFieldValue(Of Integer)(Me.m_AutoDiscoveryImportedStatusTypeId, value, "AutoDiscoveryImportedStatusTypeId", True)
		End Set
	End Property

	Public Property Sequence() As String
		Get
			Return Me.m_Sequence
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_Sequence, value, "Sequence", True)
		End Set
	End Property

	Public Property Source() As String
		Get
			Return Me.m_Source
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_Source, value, "Source", True)
		End Set
	End Property

	Public Property GivenName() As String
		Get
			Return Me.m_GivenName
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_GivenName, value, "GivenName", True)
		End Set
	End Property

	Public Property MiddleName() As String
		Get
			Return Me.m_MiddleName
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_MiddleName, value, "MiddleName", True)
		End Set
	End Property

	Public Property Surname() As String
		Get
			Return Me.m_Surname
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_Surname, value, "Surname", True)
		End Set
	End Property

	Public Property Suffix() As String
		Get
			Return Me.m_Suffix
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_Suffix, value, "Suffix", True)
		End Set
	End Property

	Public Property DOB() As String
		Get
			Return Me.m_DOB
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_DOB, value, "DOB", True)
		End Set
	End Property

	Public Property Gender() As String
		Get
			Return Me.m_Gender
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_Gender, value, "Gender", True)
		End Set
	End Property

	Public Property Marital() As String
		Get
			Return Me.m_Marital
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_Marital, value, "Marital", True)
		End Set
	End Property

	Public Property DLState() As String
		Get
			Return Me.m_DLState
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_DLState, value, "DLState", True)
		End Set
	End Property

	Public Property DLNumber() As String
		Get
			Return Me.m_DLNumber
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_DLNumber, value, "DLNumber", True)
		End Set
	End Property

	Public Property AssociatedSurname() As String
		Get
			Return Me.m_AssociatedSurname
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_AssociatedSurname, value, "AssociatedSurname", True)
		End Set
	End Property

	Public Property DLType() As String
		Get
			Return Me.m_DLType
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_DLType, value, "DLType", True)
		End Set
	End Property

	Public Property DLIssueDate() As String
		Get
			Return Me.m_DLIssueDate
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_DLIssueDate, value, "DLIssueDate", True)
		End Set
	End Property

	Public Property DLExpireDate() As String
		Get
			Return Me.m_DLExpireDate
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_DLExpireDate, value, "DLExpireDate", True)
		End Set
	End Property

	Public Property MemberCode() As String
		Get
			Return Me.m_MemberCode
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_MemberCode, value, "MemberCode", True)
		End Set
	End Property

	Public Property Occupation() As String
		Get
			Return Me.m_Occupation
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_Occupation, value, "Occupation", True)
		End Set
	End Property

	Public Property SohoIndicator() As String
		Get
			Return Me.m_SohoIndicator
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_SohoIndicator, value, "SohoIndicator", True)
		End Set
	End Property

	Public Property MatchType() As String
		Get
			Return Me.m_MatchType
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_MatchType, value, "MatchType", True)
		End Set
	End Property

	Public Property VerificationDate() As String
		Get
			Return Me.m_VerificationDate
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_VerificationDate, value, "VerificationDate", True)
		End Set
	End Property

	Public Property VerificationRange() As String
		Get
			Return Me.m_VerificationRange
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_VerificationRange, value, "VerificationRange", True)
		End Set
	End Property

	Public Property DriverAssuranceScore() As String
		Get
			Return Me.m_DriverAssuranceScore
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_DriverAssuranceScore, value, "DriverAssuranceScore", True)
		End Set
	End Property

	Public Property InternalDriverCode() As String
		Get
			Return Me.m_InternalDriverCode
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_InternalDriverCode, value, "InternalDriverCode", True)
		End Set
	End Property

	Public Property MaritalStatusId() As Integer
		Get
			Return Me.m_MaritalStatusId
		End Get
		Set(ByVal value As Integer)
			Me.SetFieldValue(Of Integer)(Me.m_MaritalStatusId, value, "MaritalStatusId", True)
		End Set
	End Property

	Public Property DriverOccupationTypeId() As Integer
		Get
			Return Me.m_DriverOccupationTypeId
		End Get
		Set(ByVal value As Integer)
			Me.SetFieldValue(Of Integer)(Me.m_DriverOccupationTypeId, value, "DriverOccupationTypeId", True)
		End Set
	End Property

	Public Property UserRelationshipTypeId() As Integer
		Get
			Return Me.m_UserRelationshipTypeId
		End Get
		Set(ByVal value As Integer)
			' UserRelationshipTypeId goes through SetFieldValue like the mapped properties, even
			' though its field has no DataField column.
			Me.SetFieldValue(Of Integer)(Me.m_UserRelationshipTypeId, value, "UserRelationshipTypeId", True)
		End Set
	End Property

	Public Property Remarks() As String
		Get
			Return Me.m_Remarks
		End Get
		Set(ByVal value As String)
			Me.SetFieldValue(Of String)(Me.m_Remarks, value, "Remarks", True)
		End Set
	End Property


	' Methods
	<OnSerializing()> _
	Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		' Runs just before serialization. Every string field except Remarks that is Nothing, empty
		' or whitespace-only is set to Nothing so EmitDefaultValue:=False leaves it out of the
		' output. Text with real content is not trimmed: " Smith " is written unchanged, while "
		' " becomes Nothing and is omitted.
		If String.IsNullOrWhiteSpace(Me.m_Sequence) Then
			Me.m_Sequence = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_Source) Then
			Me.m_Source = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_GivenName) Then
			Me.m_GivenName = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_MiddleName) Then
			Me.m_MiddleName = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_Surname) Then
			Me.m_Surname = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_Suffix) Then
			Me.m_Suffix = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_DOB) Then
			Me.m_DOB = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_Gender) Then
			Me.m_Gender = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_Marital) Then
			Me.m_Marital = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_DLState) Then
			Me.m_DLState = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_DLNumber) Then
			Me.m_DLNumber = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_AssociatedSurname) Then
			Me.m_AssociatedSurname = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_DLType) Then
			Me.m_DLType = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_DLIssueDate) Then
			Me.m_DLIssueDate = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_DLExpireDate) Then
			Me.m_DLExpireDate = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_MemberCode) Then
			Me.m_MemberCode = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_Occupation) Then
			Me.m_Occupation = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_SohoIndicator) Then
			Me.m_SohoIndicator = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_MatchType) Then
			Me.m_MatchType = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_VerificationDate) Then
			Me.m_VerificationDate = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_VerificationRange) Then
			Me.m_VerificationRange = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_DriverAssuranceScore) Then
			Me.m_DriverAssuranceScore = Nothing
		End If
		If String.IsNullOrWhiteSpace(Me.m_InternalDriverCode) Then
			Me.m_InternalDriverCode = Nothing
		End If
	End Sub

	<OnSerialized()> _
	Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		' Runs after serialization finishes and turns every Nothing left by OnSerializingMethod
		' back into String.Empty, so code reading the object afterwards does not meet Nothing. The
		' original whitespace is not restored: a GivenName of "  " becomes Nothing before writing
		' and "" here, so serializing changes the in-memory value.
		If (Me.m_Sequence Is Nothing) Then
			Me.m_Sequence = String.Empty
		End If
		If (Me.m_Source Is Nothing) Then
			Me.m_Source = String.Empty
		End If
		If (Me.m_GivenName Is Nothing) Then
			Me.m_GivenName = String.Empty
		End If
		If (Me.m_MiddleName Is Nothing) Then
			Me.m_MiddleName = String.Empty
		End If
		If (Me.m_Surname Is Nothing) Then
			Me.m_Surname = String.Empty
		End If
		If (Me.m_Suffix Is Nothing) Then
			Me.m_Suffix = String.Empty
		End If
		If (Me.m_DOB Is Nothing) Then
			Me.m_DOB = String.Empty
		End If
		If (Me.m_Gender Is Nothing) Then
			Me.m_Gender = String.Empty
		End If
		If (Me.m_Marital Is Nothing) Then
			Me.m_Marital = String.Empty
		End If
		If (Me.m_DLState Is Nothing) Then
			Me.m_DLState = String.Empty
		End If
		If (Me.m_DLNumber Is Nothing) Then
			Me.m_DLNumber = String.Empty
		End If
		If (Me.m_AssociatedSurname Is Nothing) Then
			Me.m_AssociatedSurname = String.Empty
		End If
		If (Me.m_DLType Is Nothing) Then
			Me.m_DLType = String.Empty
		End If
		If (Me.m_DLIssueDate Is Nothing) Then
			Me.m_DLIssueDate = String.Empty
		End If
		If (Me.m_DLExpireDate Is Nothing) Then
			Me.m_DLExpireDate = String.Empty
		End If
		If (Me.m_MemberCode Is Nothing) Then
			Me.m_MemberCode = String.Empty
		End If
		If (Me.m_Occupation Is Nothing) Then
			Me.m_Occupation = String.Empty
		End If
		If (Me.m_SohoIndicator Is Nothing) Then
			Me.m_SohoIndicator = String.Empty
		End If
		If (Me.m_MatchType Is Nothing) Then
			Me.m_MatchType = String.Empty
		End If
		If (Me.m_VerificationDate Is Nothing) Then
			Me.m_VerificationDate = String.Empty
		End If
		If (Me.m_VerificationRange Is Nothing) Then
			Me.m_VerificationRange = String.Empty
		End If
		If (Me.m_DriverAssuranceScore Is Nothing) Then
			Me.m_DriverAssuranceScore = String.Empty
		End If
		If (Me.m_InternalDriverCode Is Nothing) Then
			Me.m_InternalDriverCode = String.Empty
		End If
	End Sub

	<OnDeserialized()> _
	Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		' Runs after deserialization. Members absent from the input, including those skipped on
		' write because they were blank, leave their fields Nothing, and this turns each into
		' String.Empty, matching the state OnSerializedMethod leaves on the sending side. For
		' example, a payload with no Suffix element yields Suffix = "".
		If (Me.m_Sequence Is Nothing) Then
			Me.m_Sequence = String.Empty
		End If
		If (Me.m_Source Is Nothing) Then
			Me.m_Source = String.Empty
		End If
		If (Me.m_GivenName Is Nothing) Then
			Me.m_GivenName = String.Empty
		End If
		If (Me.m_MiddleName Is Nothing) Then
			Me.m_MiddleName = String.Empty
		End If
		If (Me.m_Surname Is Nothing) Then
			Me.m_Surname = String.Empty
		End If
		If (Me.m_Suffix Is Nothing) Then
			Me.m_Suffix = String.Empty
		End If
		If (Me.m_DOB Is Nothing) Then
			Me.m_DOB = String.Empty
		End If
		If (Me.m_Gender Is Nothing) Then
			Me.m_Gender = String.Empty
		End If
		If (Me.m_Marital Is Nothing) Then
			Me.m_Marital = String.Empty
		End If
		If (Me.m_DLState Is Nothing) Then
			Me.m_DLState = String.Empty
		End If
		If (Me.m_DLNumber Is Nothing) Then
			Me.m_DLNumber = String.Empty
		End If
		If (Me.m_AssociatedSurname Is Nothing) Then
			Me.m_AssociatedSurname = String.Empty
		End If
		If (Me.m_DLType Is Nothing) Then
			Me.m_DLType = String.Empty
		End If
		If (Me.m_DLIssueDate Is Nothing) Then
			Me.m_DLIssueDate = String.Empty
		End If
		If (Me.m_DLExpireDate Is Nothing) Then
			Me.m_DLExpireDate = String.Empty
		End If
		If (Me.m_MemberCode Is Nothing) Then
			Me.m_MemberCode = String.Empty
		End If
		If (Me.m_Occupation Is Nothing) Then
			Me.m_Occupation = String.Empty
		End If
		If (Me.m_SohoIndicator Is Nothing) Then
			Me.m_SohoIndicator = String.Empty
		End If
		If (Me.m_MatchType Is Nothing) Then
			Me.m_MatchType = String.Empty
		End If
		If (Me.m_VerificationDate Is Nothing) Then
			Me.m_VerificationDate = String.Empty
		End If
		If (Me.m_VerificationRange Is Nothing) Then
			Me.m_VerificationRange = String.Empty
		End If
		If (Me.m_DriverAssuranceScore Is Nothing) Then
			Me.m_DriverAssuranceScore = String.Empty
		End If
		' The same string fields appear in the same order in all three callbacks. A new string
		' field has to be added to each of them to get this handling; otherwise it behaves like
		' Remarks.
		If (Me.m_InternalDriverCode Is Nothing) Then
			Me.m_InternalDriverCode = String.Empty
		End If
	End Sub

End Class
End Namespace
