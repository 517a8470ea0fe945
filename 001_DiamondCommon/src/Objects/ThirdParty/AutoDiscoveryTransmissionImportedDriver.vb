Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports System.Data
Imports System.Web.Services
Imports System.ServiceModel

Namespace Objects.ThirdParty
''' <summary>
''' One driver read from an auto discovery transmission. The user's review choices are kept in the
''' User* fields. Rows live in table AutoDiscoveryTransmissionImportedDriver on Connection_Company,
''' keyed by autodiscoverytransmissionimporteddriver_id. Text fields are never Nothing while the
''' object is in use. They are set to Nothing only for the span of a write, so blank text is left
''' out.
''' </summary>
<Serializable()> _
<Diamond.Common.Attributes.DataLoader("Connection_Company", "AutoDiscoveryTransmissionImportedDriver")> _
<Diamond.Common.Attributes.DataTable("Connection_Company", "AutoDiscoveryTransmissionImportedDriver", "autodiscoverytransmissionimporteddriver_id", New String() {"autodiscoverytransmissionimporteddriver_id"})> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class AutoDiscoveryTransmissionImportedDriver
    Inherits InsTableObject

    'Constructors
    Public Sub New()
        ' Every string starts as String.Empty, not Nothing. The OnSerialized and OnDeserialized
        ' hooks restore this same rule, so code using the properties can call string methods
        ' without a null check.
        m_FirstName = String.Empty
        ' The three name parts are separate fields with no combined value kept for them. Nothing
        ' in this class derives UserDisplayName from them, so changing one name part leaves
        ' UserDisplayName as it was.
        m_MiddleName = String.Empty
        m_LastName = String.Empty
        m_DLN = String.Empty
        m_StateIdentificationNumber = String.Empty
        m_CardType = String.Empty
        m_UserReasonExclude = String.Empty
        m_UserEmployerZip = String.Empty
        m_UserComment = String.Empty
        ' This field is set up like the others even though its DataField, like UserDisplayName's,
        ' passes an extra True. All eleven text fields start as String.Empty. BirthDate, the
        ' IdValue fields and the Int32 fields keep their defaults here.
        m_AutoDiscoveryImportedStatusTypeDescription = String.Empty
        m_UserDisplayName = String.Empty
     End Sub

    'Internal Variables
    <DataField("autodiscoverytransmissionimporteddriver_id")>
    <DataMember(Name:="AutoDiscoveryTransmissionImportedDriverId", EmitDefaultValue:=False)> _
    Protected m_AutoDiscoveryTransmissionImportedDriverId As IdValue

    ''' <summary>
    ''' Ties the driver to its parent transmission.
    ''' </summary>
    <DataField("autodiscoverytransmission_id")>
    <DataMember(Name:="AutoDiscoveryTransmissionId", EmitDefaultValue:=False)> _
    Protected m_AutoDiscoveryTransmissionId As IdValue

    ''' <summary>
    ''' For the Int32 fields, EmitDefaultValue False leaves a zero out of the serialized data. The
    ''' reader still ends with 0, the Int32 default, so a zero comes back as zero.
    ''' </summary>
    <DataField("autodiscoveryrejectreasontype_id")>
    <DataMember(Name:="AutoDiscoveryRejectReasonTypeId", EmitDefaultValue:=False)> _
    Protected m_AutoDiscoveryRejectReasonTypeId As Int32
    
    ''' <summary>
    ''' This is a plain Int32, so a status that was never set and a status id of 0 both read as 0.
    ''' The matching text sits in m_AutoDiscoveryImportedStatusTypeDescription, and nothing in this
    ''' class looks that text up from this id.
    ''' </summary>
    <DataField("autodiscoveryimportedstatustype_id")>
    <DataMember(Name:="AutoDiscoveryImportedStatusTypeId", EmitDefaultValue:=False)> _
    Protected m_AutoDiscoveryImportedStatusTypeId As Int32
    
    ''' <summary>
    ''' The number is stored as received. Nothing in this class checks it against the other drivers
    ''' of the same transmission, so two drivers with the same number are not rejected here. A
    ''' number of 0 is left out of the written data and still reads as 0 on the other side.
    ''' </summary>
    <DataField("imported_driver_num")>
    <DataMember(Name:="ImportedDriverNum", EmitDefaultValue:=False)> _
    Protected m_ImportedDriverNum As Int32
    
    ''' <summary>
    ''' The serialization hooks handle FirstName, MiddleName and LastName one by one. A middle name
    ''' of "" is left out of the written data, while "J" is kept.
    ''' </summary>
    <DataField("first_name")>
    <DataMember(Name:="FirstName", EmitDefaultValue:=False)> _
    Protected m_FirstName As String
    
    <DataField("middle_name")>
    <DataMember(Name:="MiddleName", EmitDefaultValue:=False)> _
    Protected m_MiddleName As String
    
    <DataField("last_name")>
    <DataMember(Name:="LastName", EmitDefaultValue:=False)> _
    Protected m_LastName As String
    
    ''' <summary>
    ''' BirthDate is the only field the hooks touch that is not a string. The hooks switch it
    ''' between its empty state and its IsNothing state through InsDateTime's own members, and this
    ''' class never assigns Nothing to the field.
    ''' </summary>
    <DataField("birth_date")>
    <DataMember(Name:="BirthDate", EmitDefaultValue:=False)> _
    Protected m_BirthDate As InsDateTime
    
    ''' <summary>
    ''' The value is kept as text, so a license number such as "00123" keeps its leading zeros. Only
    ''' a value that is empty or all whitespace is dropped on write.
    ''' </summary>
    <DataField("dln")>
    <DataMember(Name:="DLN", EmitDefaultValue:=False)> _
    Protected m_DLN As String
    
    ''' <summary>
    ''' StateIdentificationNumber and CardType are independent of DLN. No rule in this class
    ''' requires one of them to be filled when another is blank.
    ''' </summary>
    <DataField("state_identification_number")>
    <DataMember(Name:="StateIdentificationNumber", EmitDefaultValue:=False)> _
    Protected m_StateIdentificationNumber As String
    
    <DataField("card_type")>
    <DataMember(Name:="CardType", EmitDefaultValue:=False)> _
    Protected m_CardType As String
    
    ''' <summary>
    ''' This is the first of the user's review choices held as Int32 ids. A 0 is both the Int32
    ''' default and what a missing member reads back as, so a 0 here cannot be told apart from a
    ''' choice that was never made.
    ''' </summary>
    <DataField("user_dlstate_id")>
    <DataMember(Name:="UserDLStateId", EmitDefaultValue:=False)> _
    Protected m_UserDLStateId As Int32
    
    <DataField("user_licensestatus_id")>
    <DataMember(Name:="UserLicenseStatusId", EmitDefaultValue:=False)> _
    Protected m_UserLicenseStatusId As Int32
    
    <DataField("user_sex_id")>
    <DataMember(Name:="UserSexId", EmitDefaultValue:=False)> _
    Protected m_UserSexId As Int32
    
    <DataField("user_maritalstatus_id")>
    <DataMember(Name:="UserMaritalStatusId", EmitDefaultValue:=False)> _
    Protected m_UserMaritalStatusId As Int32
    
    <DataField("user_relationshiptype_id")>
    <DataMember(Name:="UserRelationshipTypeId", EmitDefaultValue:=False)> _
    Protected m_UserRelationshipTypeId As Int32
    
    ''' <summary>
    ''' The exclusion is spread over three fields: this type id, the free text in
    ''' m_UserReasonExclude and the reason id below. Each is stored on its own, and nothing in this
    ''' class keeps them consistent.
    ''' </summary>
    <DataField("user_driverexcludetype_id")>
    <DataMember(Name:="UserDriverExcludeTypeId", EmitDefaultValue:=False)> _
    Protected m_UserDriverExcludeTypeId As Int32
    
    <DataField("user_reason_exclude")>
    <DataMember(Name:="UserReasonExclude", EmitDefaultValue:=False)> _
    Protected m_UserReasonExclude As String
    
    <DataField("user_driverexcludereason_id")>
    <DataMember(Name:="UserDriverExcludeReasonId", EmitDefaultValue:=False)> _
    Protected m_UserDriverExcludeReasonId As Int32
    
    <DataField("user_driveroccupationtype_id")>
    <DataMember(Name:="UserDriverOccupationTypeId", EmitDefaultValue:=False)> _
    Protected m_UserDriverOccupationTypeId As Int32
    
    <DataField("user_employment_occupationtype_id")>
    <DataMember(Name:="UserEmploymentOccupationTypeId", EmitDefaultValue:=False)> _
    Protected m_UserEmploymentOccupationTypeId As Int32
    
    <DataField("user_numberinhouseholdtype_id")>
    <DataMember(Name:="UserNumberInHouseholdTypeId", EmitDefaultValue:=False)> _
    Protected m_UserNumberInHouseholdTypeId As Int32
    
    ''' <summary>
    ''' This is text, not a number, so "02134" keeps its leading zero. A whitespace-only value is
    ''' dropped on write and reads back as "".
    ''' </summary>
    <DataField("user_employer_zip")>
    <DataMember(Name:="UserEmployerZip", EmitDefaultValue:=False)> _
    Protected m_UserEmployerZip As String

    ''' <summary>
    ''' This field is Private, unlike the others, so derived classes reach it only through UsersId.
    ''' DataMember still serializes it.
    ''' </summary>
    <DataField("users_id")>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
    Private m_UsersId As Int32

    ''' <summary>
    ''' This is free text entered by the user. As with the other strings, a comment made only of
    ''' spaces or line breaks is not written, and after the write it reads "" on this object.
    ''' </summary>
    <DataField("user_comment")>
    <DataMember(Name:="UserComment", EmitDefaultValue:=False)> _
    Protected m_UserComment As String
    
    ''' <summary>
    ''' This field and m_UserDisplayName are the only ones here that pass a second argument, True,
    ''' to DataField. For serialization they are treated like the other text fields and appear in
    ''' all three hooks.
    ''' </summary>
    <DataField("autodiscoveryimportedstatustype_dscr", True)>
    <DataMember(Name:="AutoDiscoveryImportedStatusTypeDescription", EmitDefaultValue:=False)> _
    Protected m_AutoDiscoveryImportedStatusTypeDescription As String

    <DataField("user_display_name", True)>
    <DataMember(Name:="UserDisplayName", EmitDefaultValue:=False)> _
    Protected m_UserDisplayName As String

    'Properties

    Public Property AutoDiscoveryTransmissionImportedDriverId() As IdValue
        Get
            ' The first read creates an empty IdValue instead of returning Nothing. It assigns the
            ' field directly rather than through SetFieldValue.
            If m_AutoDiscoveryTransmissionImportedDriverId Is Nothing Then
                m_AutoDiscoveryTransmissionImportedDriverId = New IdValue()
            End If
            Return m_AutoDiscoveryTransmissionImportedDriverId
        End Get
        Set(value As IdValue)
            SetFieldValue(m_AutoDiscoveryTransmissionImportedDriverId, value, "AutoDiscoveryTransmissionImportedDriverId", True)
        End Set
    End Property
    ''' <summary>
    ''' This getter creates the id lazily, like the one above. That matters for a deserialized
    ''' object whose data lacked this member: the field is Nothing then, and the first read replaces
    ''' it with an empty IdValue.
    ''' </summary>
    Public Property AutoDiscoveryTransmissionId() As IdValue
        Get
            If m_AutoDiscoveryTransmissionId Is Nothing Then
                m_AutoDiscoveryTransmissionId = New IdValue()
            End If
            Return m_AutoDiscoveryTransmissionId
        End Get
        Set(value As IdValue)
            SetFieldValue(m_AutoDiscoveryTransmissionId, value, "AutoDiscoveryTransmissionId", True)
        End Set
    End Property
    ''' <summary>
    ''' Every setter follows one pattern: it passes the field, the new value, the property name as a
    ''' string literal and True to SetFieldValue. The compiler does not check the string, so
    ''' renaming a property without changing its literal leaves the two out of step.
    ''' </summary>
    Public Property AutoDiscoveryRejectReasonTypeId() As Int32
        Get
            Return m_AutoDiscoveryRejectReasonTypeId
        End Get
        Set(value As Int32)
            SetFieldValue(m_AutoDiscoveryRejectReasonTypeId, value, "AutoDiscoveryRejectReasonTypeId", True)
        End Set
    End Property
    Public Property AutoDiscoveryImportedStatusTypeId() As Int32
        Get
            Return m_AutoDiscoveryImportedStatusTypeId
        End Get
        Set(value As Int32)
            SetFieldValue(m_AutoDiscoveryImportedStatusTypeId, value, "AutoDiscoveryImportedStatusTypeId", True)
        End Set
    End Property
    Public Property ImportedDriverNum() As Int32
        Get
            Return m_ImportedDriverNum
        End Get
        Set(value As Int32)
            SetFieldValue(m_ImportedDriverNum, value, "ImportedDriverNum", True)
        End Set
    End Property
    Public Property FirstName() As String
        Get
            Return m_FirstName
        End Get
        Set(value As String)
            SetFieldValue(m_FirstName, value, "FirstName", True)
        End Set
    End Property
    Public Property MiddleName() As String
        Get
            Return m_MiddleName
        End Get
        Set(value As String)
            SetFieldValue(m_MiddleName, value, "MiddleName", True)
        End Set
    End Property
    Public Property LastName() As String
        Get
            Return m_LastName
        End Get
        Set(value As String)
            SetFieldValue(m_LastName, value, "LastName", True)
        End Set
    End Property
    ''' <summary>
    ''' BirthDate returns the field itself, with no lazy creation, unlike the two IdValue properties
    ''' above.
    ''' </summary>
    Public Property BirthDate() As InsDateTime
        Get
            Return m_BirthDate
        End Get
        Set(value As InsDateTime)
            SetFieldValue(m_BirthDate, value, "BirthDate", True)
        End Set
    End Property
    Public Property DLN() As String
        Get
            Return m_DLN
        End Get
        Set(value As String)
            SetFieldValue(m_DLN, value, "DLN", True)
        End Set
    End Property
    Public Property StateIdentificationNumber() As String
        Get
            Return m_StateIdentificationNumber
        End Get
        Set(value As String)
            SetFieldValue(m_StateIdentificationNumber, value, "StateIdentificationNumber", True)
        End Set
    End Property
    Public Property CardType() As String
        Get
            Return m_CardType
        End Get
        Set(value As String)
            SetFieldValue(m_CardType, value, "CardType", True)
        End Set
    End Property
    Public Property UserDLStateId() As Int32
        Get
            Return m_UserDLStateId
        End Get
        Set(value As Int32)
            SetFieldValue(m_UserDLStateId, value, "UserDLStateId", True)
        End Set
    End Property
    Public Property UserLicenseStatusId() As Int32
        Get
            Return m_UserLicenseStatusId
        End Get
        Set(value As Int32)
            SetFieldValue(m_UserLicenseStatusId, value, "UserLicenseStatusId", True)
        End Set
    End Property
    Public Property UserSexId() As Int32
        Get
            Return m_UserSexId
        End Get
        Set(value As Int32)
            SetFieldValue(m_UserSexId, value, "UserSexId", True)
        End Set
    End Property
    Public Property UserMaritalStatusId() As Int32
        Get
            Return m_UserMaritalStatusId
        End Get
        Set(value As Int32)
            SetFieldValue(m_UserMaritalStatusId, value, "UserMaritalStatusId", True)
        End Set
    End Property
    Public Property UserRelationshipTypeId() As Int32
        Get
            Return m_UserRelationshipTypeId
        End Get
        Set(value As Int32)
            SetFieldValue(m_UserRelationshipTypeId, value, "UserRelationshipTypeId", True)
        End Set
    End Property
    Public Property UserDriverExcludeTypeId() As Int32
        Get
            Return m_UserDriverExcludeTypeId
        End Get
        Set(value As Int32)
            SetFieldValue(m_UserDriverExcludeTypeId, value, "UserDriverExcludeTypeId", True)
        End Set
    End Property
    Public Property UserReasonExclude() As String
        Get
            Return m_UserReasonExclude
        End Get
        Set(value As String)
            SetFieldValue(m_UserReasonExclude, value, "UserReasonExclude", True)
        End Set
    End Property
    Public Property UserDriverExcludeReasonId() As Int32
        Get
            Return m_UserDriverExcludeReasonId
        End Get
        Set(value As Int32)
            SetFieldValue(m_UserDriverExcludeReasonId, value, "UserDriverExcludeReasonId", True)
        End Set
    End Property
    Public Property UserDriverOccupationTypeId() As Int32
        Get
            Return m_UserDriverOccupationTypeId
        End Get
        Set(value As Int32)
            SetFieldValue(m_UserDriverOccupationTypeId, value, "UserDriverOccupationTypeId", True)
        End Set
    End Property
    Public Property UserEmploymentOccupationTypeId() As Int32
        Get
            Return m_UserEmploymentOccupationTypeId
        End Get
        Set(value As Int32)
            SetFieldValue(m_UserEmploymentOccupationTypeId, value, "UserEmploymentOccupationTypeId", True)
        End Set
    End Property
    Public Property UserNumberInHouseholdTypeId() As Int32
        Get
            Return m_UserNumberInHouseholdTypeId
        End Get
        Set(value As Int32)
            SetFieldValue(m_UserNumberInHouseholdTypeId, value, "UserNumberInHouseholdTypeId", True)
        End Set
    End Property
    Public Property UserEmployerZip() As String
        Get
            Return m_UserEmployerZip
        End Get
        Set(value As String)
            SetFieldValue(m_UserEmployerZip, value, "UserEmployerZip", True)
        End Set
    End Property

    ''' <summary>
    ''' The property is declared As Integer while the field is Int32. In Visual Basic these are the
    ''' same type, so no conversion happens in either direction.
    ''' </summary>
    Public Property UsersId() As Integer
        Get
            Return m_UsersId
        End Get
        Set(value As Integer)
            SetFieldValue(m_UsersId, value, "UsersId", True)
        End Set
    End Property

    Public Property UserComment() As String
        Get
            Return m_UserComment
        End Get
        Set(value As String)
            SetFieldValue(m_UserComment, value, "UserComment", True)
        End Set
    End Property
    ''' <summary>
    ''' This property can be set like the user fields, and the assigned value is serialized as is.
    ''' Nothing in this class keeps it in step with AutoDiscoveryImportedStatusTypeId.
    ''' </summary>
    Public Property AutoDiscoveryImportedStatusTypeDescription() As String
        Get
            Return m_AutoDiscoveryImportedStatusTypeDescription
        End Get
        Set(value As String)
            SetFieldValue(m_AutoDiscoveryImportedStatusTypeDescription, value, "AutoDiscoveryImportedStatusTypeDescription", True)
        End Set
    End Property
    Public Property UserDisplayName() As String
        Get
            Return m_UserDisplayName
        End Get
        Set(value As String)
            SetFieldValue(m_UserDisplayName, value, "UserDisplayName", True)
        End Set
    End Property

    ''' <summary>
    ''' Runs on the live object just before a write. Blank or whitespace-only text is set to Nothing
    ''' so that EmitDefaultValue False drops the member. Example: a LastName of "   " is not
    ''' written, and afterwards it reads as "" rather than "   ". A string field added to the class
    ''' needs a line here and in both hooks below. Otherwise it is sent as "", or it can come back
    ''' from a read as Nothing.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)

        ' IsNullOrWhiteSpace also matches Nothing, so a field that is already Nothing stays
        ' Nothing. Example: "Ann" is kept, while "", " " and a lone tab all become Nothing and are
        ' left out of the output.
        If String.IsNullOrWhiteSpace(m_FirstName) Then
            m_FirstName = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_MiddleName) Then
            m_MiddleName = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_LastName) Then
            m_LastName = Nothing
        End If

        ' A DLN of "D1234" is written unchanged. A blank one is dropped, so the receiving side
        ' sees no DLN member at all rather than an empty one.
        If String.IsNullOrWhiteSpace(m_DLN) Then
            m_DLN = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_StateIdentificationNumber) Then
            m_StateIdentificationNumber = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_CardType) Then
            m_CardType = Nothing
        End If
        ' Each check stands alone, so the order of these blocks does not matter. A text field
        ' missing from this list would be written as "" or "   " instead of being left out.
        If String.IsNullOrWhiteSpace(m_UserReasonExclude) Then
            m_UserReasonExclude = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_UserEmployerZip) Then
            m_UserEmployerZip = Nothing
        End If
        ' The two fields with the extra DataField argument are blanked here too, so a blank status
        ' description or display name is not sent.
        If String.IsNullOrWhiteSpace(m_AutoDiscoveryImportedStatusTypeDescription) Then
            m_AutoDiscoveryImportedStatusTypeDescription = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_UserDisplayName) Then
            m_UserDisplayName = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_UserComment) Then
            m_UserComment = Nothing
        End If

        ' The birth date gets the same treatment. An empty date is put in its IsNothing state for
        ' the write, and OnSerializedMethod turns it back to empty.
        If m_BirthDate.IsEmpty Then
            m_BirthDate.SetToNothing()
        End If

    End Sub
    ''' <summary>
    ''' Undoes the nulling from OnSerializingMethod so the object keeps its no-Nothing rule after
    ''' being written. This hook does not run if the write stops partway, and then the blanked
    ''' fields stay Nothing.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)

        ' Only Nothing is tested here, and at this point that means a field the previous hook
        ' blanked. A field that held "   " before the write now holds "", so its whitespace is
        ' lost on the source object as well.
        If m_FirstName Is Nothing Then
            m_FirstName = String.Empty
        End If

        If m_MiddleName Is Nothing Then
            m_MiddleName = String.Empty
        End If

        If m_LastName Is Nothing Then
            m_LastName = String.Empty
        End If

        If m_DLN Is Nothing Then
            m_DLN = String.Empty
        End If

        If m_StateIdentificationNumber Is Nothing Then
            m_StateIdentificationNumber = String.Empty
        End If

        If m_CardType Is Nothing Then
            m_CardType = String.Empty
        End If
        ' The user text fields get the same restore. After this runs, each of the eleven text
        ' fields is a string again, as after construction.
        If m_UserReasonExclude Is Nothing Then
            m_UserReasonExclude = String.Empty
        End If
        If m_UserEmployerZip Is Nothing Then
            m_UserEmployerZip = String.Empty
        End If
        If m_AutoDiscoveryImportedStatusTypeDescription Is Nothing Then
            m_AutoDiscoveryImportedStatusTypeDescription = String.Empty
        End If
        If m_UserDisplayName Is Nothing Then
            m_UserDisplayName = String.Empty
        End If
        If m_UserComment Is Nothing Then
            m_UserComment = String.Empty
        End If

        ' This reverses the SetToNothing done before the write, so a birth date that was empty
        ' before serialization is empty again afterwards.
        If m_BirthDate.IsNothing Then
            m_BirthDate.SetToEmpty()
        End If

    End Sub
    ''' <summary>
    ''' The serializer does not run the constructor, and members left out of the data stay Nothing.
    ''' This restores String.Empty for each of them and an empty birth date, matching a newly
    ''' constructed object.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)

        ' Only Nothing is replaced here. Whitespace text that arrives in the data, such as "  ",
        ' is kept as received, whereas the write side would have dropped it.
        If m_FirstName Is Nothing Then
            m_FirstName = String.Empty
        End If

        If m_MiddleName Is Nothing Then
            m_MiddleName = String.Empty
        End If

        If m_LastName Is Nothing Then
            m_LastName = String.Empty
        End If

        If m_DLN Is Nothing Then
            m_DLN = String.Empty
        End If

        If m_StateIdentificationNumber Is Nothing Then
            m_StateIdentificationNumber = String.Empty
        End If

        If m_CardType Is Nothing Then
            m_CardType = String.Empty
        End If
        ' The user text fields follow the same rule. For example, a stream that omits UserComment
        ' leaves m_UserComment as "" after this line.
        If m_UserReasonExclude Is Nothing Then
            m_UserReasonExclude = String.Empty
        End If
        If m_UserEmployerZip Is Nothing Then
            m_UserEmployerZip = String.Empty
        End If
        If m_AutoDiscoveryImportedStatusTypeDescription Is Nothing Then
            m_AutoDiscoveryImportedStatusTypeDescription = String.Empty
        End If
        If m_UserDisplayName Is Nothing Then
            m_UserDisplayName = String.Empty
        End If
        If m_UserComment Is Nothing Then
            m_UserComment = String.Empty
        End If

        ' A birth date received in its IsNothing state is set back to empty, the same state
        ' OnSerializedMethod restores on the sending object.
        If m_BirthDate.IsNothing Then
            m_BirthDate.SetToEmpty()
        End If

    End Sub

End Class
End Namespace
