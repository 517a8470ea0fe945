' Holds one report entry as a flat set of fields for DataContract serialization: report identity
' and display text, claim and policy keys, mail settings, a folder and report server details. Each
' field has a DataField name and a DataMember name, with EmitDefaultValue set to False, so zero
' numbers, False, the default Date and Nothing strings are left out of the serialized data. The
' properties read and write their fields directly, with no checks. Three serialization callbacks
' work as a group. Before writing, blank strings become Nothing so they are omitted; after writing
' and after reading, Nothing strings become String.Empty, so code sees empty text rather than
' Nothing once a pass has run.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects
   ''' <summary>
   ''' The DataContract serializer reads only fields marked DataMember and does not run a
   ''' constructor, so any member missing from incoming data keeps its type default.
   ''' </summary>
   <Serializable()>
   <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
   Public Class ReportListItem
      Inherits InsObject

      ''' <summary>
      ''' The DataMember names, not the m_ field names, are the element names in the serialized
      ''' data, so renaming one stops readers that expect the old name from finding the value.
      ''' </summary>
      <DataField("report_id"), DataMember(Name:="ReportId", EmitDefaultValue:=False)>
      Private m_ReportId As Integer

      <DataField("report_name"), DataMember(Name:="ReportName", EmitDefaultValue:=False)>
      Private m_ReportName As String

      <DataField("reportlevel_dscr"), DataMember(Name:="ReportLevelDscr", EmitDefaultValue:=False)>
      Private m_ReportLevelDscr As String

      <DataField("report_display_name"), DataMember(Name:="ReportDisplayName", EmitDefaultValue:=False)>
      Private m_ReportDisplayName As String

      ''' <summary>
      ''' The claim and policy keys below are Integer with EmitDefaultValue False, so a key left at
      ''' 0 is not written and is read back as 0; after a round trip, 0 and absent cannot be told
      ''' apart.
      ''' </summary>
      <DataField("claimcontrol_id"), DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
      Private m_ClaimControlId As Integer

      <DataField("claimant_num"), DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
      Private m_ClaimantNum As Integer

      <DataField("claimfeature_num"), DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
      Private m_ClaimFeatureNum As Integer

      <DataField("claimtransaction_num"), DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)>
      Private m_ClaimTransactionNum As Integer

      <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
      Private m_PolicyId As Integer

      <DataField("policyimage_num"), DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
      Private m_PolicyImageNum As Integer

      ''' <summary>
      ''' A Date left at its default, Date.MinValue, is not written and is read back as the same
      ''' default, so the round trip keeps it even though no callback handles this field.
      ''' </summary>
      <DataField("systemdate"), DataMember(Name:="SystemDate", EmitDefaultValue:=False)>
      Private m_SystemDate As Date

      <DataField("reportlevel_id"), DataMember(Name:="ReportLevelId", EmitDefaultValue:=False)>
      Private m_ReportLevelId As Integer

      <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)>
      Private m_UsersId As Integer

      <DataField("lob_id"), DataMember(Name:="LobId", EmitDefaultValue:=False)>
      Private m_LobId As Integer

      <DataField("claimforms_id"), DataMember(Name:="ClaimFormsId", EmitDefaultValue:=False)>
      Private m_ClaimFormsId As Integer

      <DataField("claimcontrolproperty_num"), DataMember(Name:="ClaimControlPropertyNum", EmitDefaultValue:=False)>
      Private m_ClaimControlPropertyNum As Integer

      <DataField("claimcontrolvehicle_num"), DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
      Private m_ClaimControlVehicleNum As Integer

      <DataField("claimcontrolaircraft_num"), DataMember(Name:="ClaimControlAircraftNum", EmitDefaultValue:=False)>
      Private m_ClaimControlAircraftNum As Integer

      <DataField("claimcontrolairport_num"), DataMember(Name:="ClaimControlAirportNum", EmitDefaultValue:=False)>
      Private m_ClaimControlAirportNum As Integer

      <DataField("claimappraisal_num"), DataMember(Name:="ClaimAppraisalNum", EmitDefaultValue:=False)>
      Private m_ClaimAppraisalNum As Integer

      ''' <summary>
      ''' The mail strings from here through m_Folder are in the callback group, so a value of
      ''' spaces only does not survive serialization and comes back as String.Empty.
      ''' </summary>
      <DataField("email_address"), DataMember(Name:="EmailAddress", EmitDefaultValue:=False)>
      Private m_EmailAddress As String

      <DataField("cc"), DataMember(Name:="CC", EmitDefaultValue:=False)>
      Private m_CC As String

      <DataField("reply_to"), DataMember(Name:="ReplyTo", EmitDefaultValue:=False)>
      Private m_ReplyTo As String

      <DataField("email_subject"), DataMember(Name:="EmailSubject", EmitDefaultValue:=False)>
      Private m_EmailSubject As String

      <DataField("mail_server"), DataMember(Name:="MailServer", EmitDefaultValue:=False)>
      Private m_MailServer As String

      <DataField("email_message"), DataMember(Name:="EmailMessage", EmitDefaultValue:=False)>
      Private m_EmailMessage As String

      ''' <summary>
      ''' The DataField name report_folder and the DataMember name Folder differ, so search for both
      ''' when tracing this value.
      ''' </summary>
      <DataField("report_folder"), DataMember(Name:="Folder", EmitDefaultValue:=False)>
      Private m_Folder As String

      <DataField("detail_report_id"), DataMember(Name:="DetailReportId", EmitDefaultValue:=False)>
      Private m_DetailReportId As Integer

      <DataField("reportservertype_id"), DataMember(Name:="ReportServerTypeId", EmitDefaultValue:=False)>
      Private m_ReportServerTypeId As Integer

      <DataField("reportservertype_dscr", True), DataMember(Name:="ReportServerTypeDescription", EmitDefaultValue:=False)>
      Private m_ReportServerTypeDescription As String

      ''' <summary>
      ''' UseSSL, LoginName and Password are Protected rather than Private, so derived classes can
      ''' write them directly. LoginName and Password are in none of the serialization callbacks, so
      ''' a blank or Nothing value in them is sent and kept exactly as it is.
      ''' </summary>
      <DataField("use_ssl", True), DataMember(Name:="UseSSL", EmitDefaultValue:=False)>
      Protected m_UseSSL As Boolean

      <DataField("login_name", True), DataMember(Name:="LoginName", EmitDefaultValue:=False)>
      Protected m_LoginName As String

      <DataField("password", True), DataMember(Name:="Password", EmitDefaultValue:=False)>
      Protected m_Password As String

      ''' <summary>
      ''' Every property here passes straight through to its field, with no trimming, validation or
      ''' null guard. A setter given Nothing leaves Nothing readable until a serialization callback
      ''' replaces it with String.Empty.
      ''' </summary>
      Public Property ReportId As Integer
         Get
            Return m_ReportId
         End Get
         Set(value As Integer)
            m_ReportId = value
         End Set
      End Property

      Public Property ReportName As String
         Get
            Return m_ReportName
         End Get
         Set(value As String)
            m_ReportName = value
         End Set
      End Property

      Public Property ReportLevelDscr As String
         Get
            Return m_ReportLevelDscr
         End Get
         Set(value As String)
            m_ReportLevelDscr = value
         End Set
      End Property

      Public Property ReportDisplayName As String
         Get
            Return m_ReportDisplayName
         End Get
         Set(value As String)
            m_ReportDisplayName = value
         End Set
      End Property

      Public Property ClaimControlId As Integer
         Get
            Return m_ClaimControlId
         End Get
         Set(value As Integer)
            m_ClaimControlId = value
         End Set
      End Property

      Public Property ClaimantNum As Integer
         Get
            Return m_ClaimantNum
         End Get
         Set(value As Integer)
            m_ClaimantNum = value
         End Set
      End Property

      Public Property ClaimFeatureNum As Integer
         Get
            Return m_ClaimFeatureNum
         End Get
         Set(value As Integer)
            m_ClaimFeatureNum = value
         End Set
      End Property

      Public Property ClaimTransactionNum As Integer
         Get
            Return m_ClaimTransactionNum
         End Get
         Set(value As Integer)
            m_ClaimTransactionNum = value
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

      Public Property SystemDate As Date
         Get
            Return m_SystemDate
         End Get
         Set(value As Date)
            m_SystemDate = value
         End Set
      End Property

      Public Property ReportLevelId As Integer
         Get
            Return m_ReportLevelId
         End Get
         Set(value As Integer)
            m_ReportLevelId = value
         End Set
      End Property

      Public Property UsersId As Integer
         Get
            Return m_UsersId
         End Get
         Set(value As Integer)
            m_UsersId = value
         End Set
      End Property

      Public Property LobId As Integer
         Get
            Return m_LobId
         End Get
         Set(value As Integer)
            m_LobId = value
         End Set
      End Property

      Public Property ClaimFormsId As Integer
         Get
            Return m_ClaimFormsId
         End Get
         Set(value As Integer)
            m_ClaimFormsId = value
         End Set
      End Property

      Public Property ClaimControlPropertyNum As Integer
         Get
            Return m_ClaimControlPropertyNum
         End Get
         Set(value As Integer)
            m_ClaimControlPropertyNum = value
         End Set
      End Property

      Public Property ClaimControlVehicleNum As Integer
         Get
            Return m_ClaimControlVehicleNum
         End Get
         Set(value As Integer)
            m_ClaimControlVehicleNum = value
         End Set
      End Property

      Public Property ClaimControlAircraftNum As Integer
         Get
            Return m_ClaimControlAircraftNum
         End Get
         Set(value As Integer)
            m_ClaimControlAircraftNum = value
         End Set
      End Property

      Public Property ClaimControlAirportNum As Integer
         Get
            Return m_ClaimControlAirportNum
         End Get
         Set(value As Integer)
            m_ClaimControlAirportNum = value
         End Set
      End Property

      Public Property ClaimAppraisalNum As Integer
         Get
            Return m_ClaimAppraisalNum
         End Get
         Set(value As Integer)
            m_ClaimAppraisalNum = value
         End Set
      End Property

      Public Property EmailAddress As String
         Get
            Return m_EmailAddress
         End Get
         Set(value As String)
            m_EmailAddress = value
         End Set
      End Property

      Public Property CC As String
         Get
            Return m_CC
         End Get
         Set(value As String)
            m_CC = value
         End Set
      End Property

      Public Property ReplyTo As String
         Get
            Return m_ReplyTo
         End Get
         Set(value As String)
            m_ReplyTo = value
         End Set
      End Property

      Public Property EmailSubject As String
         Get
            Return m_EmailSubject
         End Get
         Set(value As String)
            m_EmailSubject = value
         End Set
      End Property

      Public Property MailServer As String
         Get
            Return m_MailServer
         End Get
         Set(value As String)
            m_MailServer = value
         End Set
      End Property

      Public Property EmailMessage As String
         Get
            Return m_EmailMessage
         End Get
         Set(value As String)
            m_EmailMessage = value
         End Set
      End Property

      Public Property Folder As String
         Get
            Return m_Folder
         End Get
         Set(value As String)
            m_Folder = value
         End Set
      End Property

      Public Property DetailReportId As Integer
         Get
            Return m_DetailReportId
         End Get
         Set(value As Integer)
            m_DetailReportId = value
         End Set
      End Property

      Public Property ReportServerTypeId As Integer
         Get
            Return m_ReportServerTypeId
         End Get
         Set(value As Integer)
            m_ReportServerTypeId = value
         End Set
      End Property

      Public Property ReportServerTypeDescription As String
         Get
            Return m_ReportServerTypeDescription
         End Get
         Set(value As String)
            m_ReportServerTypeDescription = value
         End Set
      End Property

      ''' <summary>
      ''' False is the Boolean default, so it is not written and is read back as False; the value
      ''' survives the round trip unchanged.
      ''' </summary>
      Public Property UseSSL As Boolean
         Get
            Return m_UseSSL
         End Get
         Set(value As Boolean)
            m_UseSSL = value
         End Set
      End Property

      Public Property LoginName As String
         Get
            Return m_LoginName
         End Get
         Set(value As String)
            m_LoginName = value
         End Set
      End Property

      Public Property Password As String
         Get
            Return m_Password
         End Get
         Set(value As String)
            m_Password = value
         End Set
      End Property

      ''' <summary>
      ''' Runs before the serializer reads the fields. Each of the eleven strings that is blank is
      ''' set to Nothing, so EmitDefaultValue False leaves it out. For example, ReportName "   "
      ''' becomes Nothing, is not written, and the receiver gets String.Empty from
      ''' OnDeserializedMethod. A new string field must be added here and to both methods below, or
      ''' blank text will be written as is.
      ''' </summary>
      <OnSerializing>
      Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
         ' IsNullOrWhiteSpace treats Nothing, an empty string, and text made only of spaces or
         ' tabs the same way, so all of them are omitted.
         If String.IsNullOrWhiteSpace(m_ReportName) Then
            m_ReportName = Nothing
         End If

         If String.IsNullOrWhiteSpace(m_ReportLevelDscr) Then
            m_ReportLevelDscr = Nothing
         End If

         If String.IsNullOrWhiteSpace(m_ReportDisplayName) Then
            m_ReportDisplayName = Nothing
         End If

         If String.IsNullOrWhiteSpace(m_EmailAddress) Then
            m_EmailAddress = Nothing
         End If

         If String.IsNullOrWhiteSpace(m_CC) Then
            m_CC = Nothing
         End If

         If String.IsNullOrWhiteSpace(m_ReplyTo) Then
            m_ReplyTo = Nothing
         End If

         If String.IsNullOrWhiteSpace(m_EmailSubject) Then
            m_EmailSubject = Nothing
         End If

         If String.IsNullOrWhiteSpace(m_MailServer) Then
            m_MailServer = Nothing
         End If

         If String.IsNullOrWhiteSpace(m_EmailMessage) Then
            m_EmailMessage = Nothing
         End If

         If String.IsNullOrWhiteSpace(m_Folder) Then
            m_Folder = Nothing
         End If

         If String.IsNullOrWhiteSpace(m_ReportServerTypeDescription) Then
            m_ReportServerTypeDescription = Nothing
         End If
      End Sub

      ''' <summary>
      ''' Runs after writing and puts String.Empty into the fields the previous method cleared, so
      ''' the sending object does not keep Nothing. It does not restore the original text: a field
      ''' that held spaces before serializing holds String.Empty afterward, so serializing changes
      ''' the sender's own values.
      ''' </summary>
      <OnSerialized>
      Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
         ' A Nothing test is enough here because the previous method has already turned every
         ' blank value of these fields into Nothing.
         If m_ReportName Is Nothing Then
            m_ReportName = String.Empty
         End If

         If m_ReportLevelDscr Is Nothing Then
            m_ReportLevelDscr = String.Empty
         End If

         If m_ReportDisplayName Is Nothing Then
            m_ReportDisplayName = String.Empty
         End If

         If m_EmailAddress Is Nothing Then
            m_EmailAddress = String.Empty
         End If

         If m_CC Is Nothing Then
            m_CC = String.Empty
         End If

         If m_ReplyTo Is Nothing Then
            m_ReplyTo = String.Empty
         End If

         If m_EmailSubject Is Nothing Then
            m_EmailSubject = String.Empty
         End If

         If m_MailServer Is Nothing Then
            m_MailServer = String.Empty
         End If

         If m_EmailMessage Is Nothing Then
            m_EmailMessage = String.Empty
         End If

         If m_Folder Is Nothing Then
            m_Folder = String.Empty
         End If

         If m_ReportServerTypeDescription Is Nothing Then
            m_ReportServerTypeDescription = String.Empty
         End If
      End Sub

      ''' <summary>
      ''' Members absent from the incoming data are never assigned, so these strings arrive as
      ''' Nothing. This pass turns them into String.Empty, so readers on the receiving side see the
      ''' same empty text the sender sees after OnSerializedMethod.
      ''' </summary>
      <OnDeserialized>
      Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
         If m_ReportName Is Nothing Then
            m_ReportName = String.Empty
         End If

         If m_ReportLevelDscr Is Nothing Then
            m_ReportLevelDscr = String.Empty
         End If

         If m_ReportDisplayName Is Nothing Then
            m_ReportDisplayName = String.Empty
         End If

         If m_EmailAddress Is Nothing Then
            m_EmailAddress = String.Empty
         End If

         If m_CC Is Nothing Then
            m_CC = String.Empty
         End If

         If m_ReplyTo Is Nothing Then
            m_ReplyTo = String.Empty
         End If

         If m_EmailSubject Is Nothing Then
            m_EmailSubject = String.Empty
         End If

         If m_MailServer Is Nothing Then
            m_MailServer = String.Empty
         End If

         If m_EmailMessage Is Nothing Then
            m_EmailMessage = String.Empty
         End If

         If m_Folder Is Nothing Then
            m_Folder = String.Empty
         End If

         If m_ReportServerTypeDescription Is Nothing Then
            m_ReportServerTypeDescription = String.Empty
         End If
      End Sub
   End Class
End Namespace
