' Holds one imported-driver record linked to a transmission through TransUnionTransmissionId, as
' private fields exposed through properties and mapped by attributes onto column names and
' data-contract member names. Every setter passes the field, the new value and the property name
' to the inherited SetFieldValue, so writes are meant to go through the properties. Three
' serialization callbacks keep the string and date fields consistent around a data-contract write
' or read. Before a write, blank strings become Nothing and empty dates move to their nothing
' state so EmitDefaultValue=False can drop them. After the write, and after a read, they go back
' to String.Empty and the empty date state, so code reading the object sees empty strings rather
' than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    ''' <summary>
    ''' DataLoader and DataTable both take "Connection_Company" and the table name; DataTable also
    ''' takes the id column, both on its own and as the only entry of the string array. The
    ''' DataContract namespace qualifies every serialized member, so changing it breaks readers that
    ''' expect the current one.
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
    DataLoader("Connection_Company", "TransUnionTransmissionRVPImportedDriver"), _
    DataTable("Connection_Company", "TransUnionTransmissionRVPImportedDriver", "transuniontransmissionrvpimporteddriver_id", New String() {"transuniontransmissionrvpimporteddriver_id"})> _
    Public Class TransUnionTransmissionRVPImportedDriver
        Inherits InsPolicyObject
#Region " Class Member Declarations "

        ''' <summary>
        ''' Each field carries two names: the DataField column name and the DataMember name used
        ''' when serialized. EmitDefaultValue:=False leaves out any field at its type default (0,
        ''' False, Nothing), so a zero Age or an IsDuplicateDriver of False is not written and reads
        ''' back as that default.
        ''' </summary>
        <DataField("transuniontransmissionrvpimporteddriver_id"), DataMember(Name:="TransUnionTransmissionRVPImportedDriverId", EmitDefaultValue:=False)> _
        Protected m_TransUnionTransmissionRVPImportedDriverId As IdValue
        <DataField("transuniontransmission_id"), DataMember(Name:="TransUnionTransmissionId", EmitDefaultValue:=False)> _
        Protected m_TransUnionTransmissionId As IdValue
        <DataField("imported_driver_num"), DataMember(Name:="ImportedDriverNum", EmitDefaultValue:=False)> _
        Protected m_ImportedDriverNum As Integer
        <DataField("rvpimportedstatustype_id"), DataMember(Name:="RVPImportedStatusTypeId", EmitDefaultValue:=False)> _
        Protected m_RVPImportedStatusTypeId As Integer
        <DataField("instance_identifier"), DataMember(Name:="InstanceIdentifier", EmitDefaultValue:=False)> _
        Private m_InstanceIdentifier As String = String.Empty
        <DataField("first_name"), DataMember(Name:="FirstName", EmitDefaultValue:=False)> _
        Private m_FirstName As String = String.Empty
        <DataField("middle_name"), DataMember(Name:="MiddleName", EmitDefaultValue:=False)> _
        Private m_MiddleName As String = String.Empty
        <DataField("last_name"), DataMember(Name:="LastName", EmitDefaultValue:=False)> _
        Private m_LastName As String = String.Empty
        <DataField("suffix_name"), DataMember(Name:="SuffixName", EmitDefaultValue:=False)> _
        Private m_SuffixName As String = String.Empty
        <DataField("sex_id"), DataMember(Name:="SexId", EmitDefaultValue:=False)> _
        Private m_SexId As Integer
        <DataField("birth_date"), DataMember(Name:="BirthDate", EmitDefaultValue:=False)> _
        Protected m_BirthDate As InsDateTime
        <DataField("age"), DataMember(Name:="Age", EmitDefaultValue:=False)> _
        Private m_Age As Byte
        <DataField("dlstate_id"), DataMember(Name:="DLStateId", EmitDefaultValue:=False)> _
        Private m_DLStateId As Integer
        <DataField("dln"), DataMember(Name:="DLN", EmitDefaultValue:=False)> _
        Private m_DLN As String = String.Empty
        <DataField("license_issue_date"), DataMember(Name:="LicenseIssueDate", EmitDefaultValue:=False)> _
        Protected m_LicenseIssueDate As InsDateTime
        <DataField("license_expire_date"), DataMember(Name:="LicenseExpireDate", EmitDefaultValue:=False)> _
        Protected m_LicenseExpireDate As InsDateTime
        <DataField("license_type"), DataMember(Name:="LicenseType", EmitDefaultValue:=False)> _
        Private m_LicenseType As String = String.Empty
        <DataField("occupancy_order"), DataMember(Name:="OccupancyOrder", EmitDefaultValue:=False)> _
        Private m_OccupancyOrder As Byte
        <DataField("occupancy_status"), DataMember(Name:="OccupancyStatus", EmitDefaultValue:=False)> _
        Private m_OccupancyStatus As String = String.Empty
        <DataField("user_maritalstatus_id"), DataMember(Name:="UserMaritalStatusId", EmitDefaultValue:=False)> _
        Private m_UserMaritalStatusId As Integer
        <DataField("user_relationshiptype_id"), DataMember(Name:="UserRelationshipTypeId", EmitDefaultValue:=False)> _
        Private m_UserRelationshipTypeId As Integer
        <DataField("user_driverexcludetype_id"), DataMember(Name:="UserDriverExcludeTypeId", EmitDefaultValue:=False)> _
        Private m_UserDriverExcludeTypeId As Integer
        <DataField("user_driverexcludereason_id"), DataMember(Name:="UserDriverExcludeReasonId", EmitDefaultValue:=False)> _
        Private m_UserDriverExcludeReasonId As Integer
        <DataField("user_licensestatus_id"), DataMember(Name:="UserLicenseStatusId", EmitDefaultValue:=False)> _
        Private m_UserLicenseStatusId As Integer
        <DataField("is_manual_import"), DataMember(Name:="IsManualImport", EmitDefaultValue:=False)> _
        Private m_IsManualImport As Boolean
        <DataField("is_duplicate_driver"), DataMember(Name:="IsDuplicateDriver", EmitDefaultValue:=False)> _
        Private m_IsDuplicateDriver As Boolean
        <DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Private m_UsersId As Integer
        ' Secondary Fields
        <DataField("rvpimportedstatustype_dscr", True), DataMember(Name:="RVPImportedStatusTypeDescription", EmitDefaultValue:=False)> _
        Protected m_RVPImportedStatusTypeDescription As String = String.Empty
        ''' <summary>
        ''' Both secondary fields pass True as the second DataField argument, which sets them apart
        ''' from the columns above. The serialization callbacks do not touch them, so an empty
        ''' string here is written as an empty member rather than omitted, because EmitDefaultValue
        ''' only drops Nothing for strings.
        ''' </summary>
        <DataField("user_display_name", True), DataMember(Name:="UserDisplayName", EmitDefaultValue:=False)> _
        Protected m_UserDisplayName As String = String.Empty
#End Region

#Region "TransUnionTransmissionRVPImportedDriver Object Field Properties"
        Public Property TransUnionTransmissionRVPImportedDriverId() As IdValue
            Get
                ' Creates an IdValue on first read so callers never get Nothing; this assignment
                ' writes the field directly and does not go through SetFieldValue.
                If m_TransUnionTransmissionRVPImportedDriverId Is Nothing Then m_TransUnionTransmissionRVPImportedDriverId = New IdValue
                Return m_TransUnionTransmissionRVPImportedDriverId
            End Get
            Set(ByVal value As IdValue)
                ' The field and the property name go to the inherited SetFieldValue, which does
                ' the storing; every setter below has the same call shape, and a new property
                ' should follow it.
                SetFieldValue(Of IdValue)(m_TransUnionTransmissionRVPImportedDriverId, value, "TransUnionTransmissionRVPImportedDriverId")
            End Set
        End Property

        ''' <summary>
        ''' Reference to the parent transmission record; the getter uses the same
        ''' create-on-first-read approach as the id above.
        ''' </summary>
        Public Property TransUnionTransmissionId() As IdValue
            Get
                If m_TransUnionTransmissionId Is Nothing Then m_TransUnionTransmissionId = New IdValue
                Return m_TransUnionTransmissionId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_TransUnionTransmissionId, value, "TransUnionTransmissionId")
            End Set
        End Property

        Public Property ImportedDriverNum() As Integer
            Get
                Return Me.m_ImportedDriverNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_ImportedDriverNum, value, "ImportedDriverNum")
            End Set
        End Property

        Public Property RVPImportedStatusTypeId() As Integer
            Get
                Return Me.m_RVPImportedStatusTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_RVPImportedStatusTypeId, value, "RVPImportedStatusTypeId")
            End Set
        End Property

        Public Property InstanceIdentifier() As String
            Get
                Return Me.m_InstanceIdentifier
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_InstanceIdentifier, value, "InstanceIdentifier")
            End Set
        End Property

        Public Property FirstName() As String
            Get
                Return Me.m_FirstName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_FirstName, value, "FirstName")
            End Set
        End Property

        Public Property MiddleName() As String
            Get
                Return Me.m_MiddleName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_MiddleName, value, "MiddleName")
            End Set
        End Property

        Public Property LastName() As String
            Get
                Return Me.m_LastName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_LastName, value, "LastName")
            End Set
        End Property

        Public Property SuffixName() As String
            Get
                Return Me.m_SuffixName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_SuffixName, value, "SuffixName")
            End Set
        End Property

        Public Property SexId() As Integer
            Get
                Return Me.m_SexId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_SexId, value, "SexId")
            End Set
        End Property

        Public Property BirthDate() As InsDateTime
            Get
                ' Unlike the IdValue getters, the date getters return the field as stored, with no
                ' creation on first read.
                Return Me.m_BirthDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(Me.m_BirthDate, value, "BirthDate")
            End Set
        End Property

        Public Property Age() As Byte
            Get
                Return Me.m_Age
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(Of Byte)(Me.m_Age, value, "Age")
            End Set
        End Property

        Public Property DLStateId() As Integer
            Get
                Return Me.m_DLStateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_DLStateId, value, "DLStateId")
            End Set
        End Property

        Public Property DLN() As String
            Get
                Return Me.m_DLN
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_DLN, value, "DLN")
            End Set
        End Property

        Public Property LicenseIssueDate() As InsDateTime
            Get
                Return Me.m_LicenseIssueDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(Me.m_LicenseIssueDate, value, "LicenseIssueDate")
            End Set
        End Property

        Public Property LicenseExpireDate() As InsDateTime
            Get
                Return Me.m_LicenseExpireDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(Me.m_LicenseExpireDate, value, "LicenseExpireDate")
            End Set
        End Property

        Public Property LicenseType() As String
            Get
                Return Me.m_LicenseType
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_LicenseType, value, "LicenseType")
            End Set
        End Property

        Public Property OccupancyOrder() As Byte
            Get
                Return Me.m_OccupancyOrder
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(Of Byte)(Me.m_OccupancyOrder, value, "OccupancyOrder")
            End Set
        End Property

        Public Property OccupancyStatus() As String
            Get
                Return Me.m_OccupancyStatus
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(Me.m_OccupancyStatus, value, "OccupancyStatus")
            End Set
        End Property

        Public Property UserMaritalStatusId() As Integer
            Get
                Return Me.m_UserMaritalStatusId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_UserMaritalStatusId, value, "UserMaritalStatusId")
            End Set
        End Property

        Public Property UserRelationshipTypeId() As Integer
            Get
                Return Me.m_UserRelationshipTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_UserRelationshipTypeId, value, "UserRelationshipTypeId")
            End Set
        End Property

        Public Property UserDriverExcludeTypeId() As Integer
            Get
                Return Me.m_UserDriverExcludeTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_UserDriverExcludeTypeId, value, "UserDriverExcludeTypeId")
            End Set
        End Property

        Public Property UserDriverExcludeReasonId() As Integer
            Get
                Return Me.m_UserDriverExcludeReasonId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_UserDriverExcludeReasonId, value, "UserDriverExcludeReasonId")
            End Set
        End Property

        Public Property UserLicenseStatusId() As Integer
            Get
                Return Me.m_UserLicenseStatusId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_UserLicenseStatusId, value, "UserLicenseStatusId")
            End Set
        End Property

        Public Property IsManualImport() As Boolean
            Get
                Return Me.m_IsManualImport
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(Me.m_IsManualImport, value, "IsManualImport")
            End Set
        End Property

        Public Property IsDuplicateDriver() As Boolean
            Get
                Return Me.m_IsDuplicateDriver
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(Me.m_IsDuplicateDriver, value, "IsDuplicateDriver")
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return Me.m_UsersId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_UsersId, value, "UsersId")
            End Set
        End Property

        ' Secondary Fields
        Public Property RVPImportedStatusTypeDescription() As String
            Get
                ' Returned as stored; nothing in this class derives these secondary values from
                ' RVPImportedStatusTypeId or UsersId.
                Return m_RVPImportedStatusTypeDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_RVPImportedStatusTypeDescription, value, "RVPImportedStatusTypeDescription")
            End Set
        End Property

        Public Property UserDisplayName() As String
            Get
                Return m_UserDisplayName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_UserDisplayName, value, "UserDisplayName")
            End Set
        End Property
#End Region

#Region " DataContract Serialization Methods "

        ''' <summary>
        ''' Runs just before data-contract serialization writes this object. Each string that is
        ''' null, empty or whitespace-only is set to Nothing so that EmitDefaultValue=False omits
        ''' it; for example, a MiddleName of "  " is not written at all.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' IsNullOrWhiteSpace, not IsNullOrEmpty, so whitespace-only text is dropped too. That
            ' text is not put back afterwards: an InstanceIdentifier of "  " becomes String.Empty
            ' once OnSerializedMethod has run.
            If String.IsNullOrWhiteSpace(Me.m_InstanceIdentifier) Then
                Me.m_InstanceIdentifier = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_FirstName) Then
                Me.m_FirstName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_MiddleName) Then
                Me.m_MiddleName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_LastName) Then
                Me.m_LastName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_SuffixName) Then
                Me.m_SuffixName = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_DLN) Then
                Me.m_DLN = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_LicenseType) Then
                Me.m_LicenseType = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_OccupancyStatus) Then
                Me.m_OccupancyStatus = Nothing
            End If

            ' Dates follow the same idea: an empty InsDateTime is moved to its nothing state for
            ' the write, and OnSerializedMethod reverses it.
            If Me.m_BirthDate.IsEmpty Then
                Me.m_BirthDate.SetToNothing()
            End If

            If Me.m_LicenseIssueDate.IsEmpty Then
                Me.m_LicenseIssueDate.SetToNothing()
            End If

            If Me.m_LicenseExpireDate.IsEmpty Then
                Me.m_LicenseExpireDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Runs after the write finishes and undoes OnSerializingMethod, returning strings to
        ''' String.Empty and dates to their empty state. Without it, serializing an object would
        ''' leave Nothing in fields that the rest of the class initializes to String.Empty. The
        ''' checks here match those in OnDeserializedMethod line for line.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_InstanceIdentifier Is Nothing Then
                Me.m_InstanceIdentifier = String.Empty
            End If

            If Me.m_FirstName Is Nothing Then
                Me.m_FirstName = String.Empty
            End If

            If Me.m_MiddleName Is Nothing Then
                Me.m_MiddleName = String.Empty
            End If

            If Me.m_LastName Is Nothing Then
                Me.m_LastName = String.Empty
            End If

            If Me.m_SuffixName Is Nothing Then
                Me.m_SuffixName = String.Empty
            End If

            If Me.m_DLN Is Nothing Then
                Me.m_DLN = String.Empty
            End If

            If Me.m_LicenseType Is Nothing Then
                Me.m_LicenseType = String.Empty
            End If

            If Me.m_OccupancyStatus Is Nothing Then
                Me.m_OccupancyStatus = String.Empty
            End If

            ' Only dates in the nothing state are changed, which covers those OnSerializingMethod
            ' just switched.
            If Me.m_BirthDate.IsNothing Then
                Me.m_BirthDate.SetToEmpty()
            End If

            If Me.m_LicenseIssueDate.IsNothing Then
                Me.m_LicenseIssueDate.SetToEmpty()
            End If

            If Me.m_LicenseExpireDate.IsNothing Then
                Me.m_LicenseExpireDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Runs after a read. The data-contract serializer does not run field initializers, and
        ''' members omitted because of EmitDefaultValue arrive as Nothing, so each string is set to
        ''' String.Empty here. For example, a payload with no SuffixName member gives SuffixName =
        ''' String.Empty, not Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_InstanceIdentifier Is Nothing Then
                Me.m_InstanceIdentifier = String.Empty
            End If

            If Me.m_FirstName Is Nothing Then
                Me.m_FirstName = String.Empty
            End If

            If Me.m_MiddleName Is Nothing Then
                Me.m_MiddleName = String.Empty
            End If

            If Me.m_LastName Is Nothing Then
                Me.m_LastName = String.Empty
            End If

            If Me.m_SuffixName Is Nothing Then
                Me.m_SuffixName = String.Empty
            End If

            If Me.m_DLN Is Nothing Then
                Me.m_DLN = String.Empty
            End If

            If Me.m_LicenseType Is Nothing Then
                Me.m_LicenseType = String.Empty
            End If

            If Me.m_OccupancyStatus Is Nothing Then
                Me.m_OccupancyStatus = String.Empty
            End If

            ' Dates that come back in the nothing state are set to empty, the same state
            ' OnSerializedMethod restores after a write.
            If Me.m_BirthDate.IsNothing Then
                Me.m_BirthDate.SetToEmpty()
            End If

            If Me.m_LicenseIssueDate.IsNothing Then
                Me.m_LicenseIssueDate.SetToEmpty()
            End If

            If Me.m_LicenseExpireDate.IsNothing Then
                Me.m_LicenseExpireDate.SetToEmpty()
            End If
        End Sub

#End Region
    End Class

End Namespace
