' Holds one imported vehicle row and its lienholders, mapped by attributes to a table on the
' Connection_Company connection and exposed as a data contract. Each persisted column is a field
' tagged with both DataField and DataMember, and each property setter routes through the inherited
' SetFieldValue with the property's name. Children registers the lienholder collection with the
' base child list so it is reached by name through getter and setter lambdas. Three serialization
' callbacks work as a group: blank strings become Nothing just before writing, and String.Empty is
' restored after writing and after reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Namespace Objects.ThirdParty
<Serializable()> _
<System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("Connection_Company", "AutoDiscoveryTransmissionImportedVehicle", "autodiscoverytransmissionimportedvehicle_id", New String() {"autodiscoverytransmissionimportedvehicle_id"})> _
<DataLoader("Connection_Company", "AutoDiscoveryTransmissionImportedVehicle")> _
<KnownType(GetType(AutoDiscoveryTransmissionImportedLienholder))> _
Partial Public Class AutoDiscoveryTransmissionImportedVehicle
    Inherits InsTableObject

    ''' <summary>
    ''' Fields keep their declared initializers: strings start as String.Empty, numbers and flags at
    ''' zero or False, and the IdValue fields as Nothing until first read.
    ''' </summary>
    Public Sub New()
    End Sub

    <DataField("autodiscoverytransmissionimportedvehicle_id")> _
    <DataMember(name:="AutoDiscoveryTransmissionImportedVehicleId", EmitDefaultValue:=False)> _
    Protected m_AutoDiscoveryTransmissionImportedVehicleId As IdValue
    Public Property AutoDiscoveryTransmissionImportedVehicleId() As IdValue
        Get
            ' The getter creates the IdValue in place and never returns Nothing; the new instance
            ' is stored directly in the field, not through SetFieldValue.
            If(m_AutoDiscoveryTransmissionImportedVehicleId Is Nothing) Then m_AutoDiscoveryTransmissionImportedVehicleId = New IdValue()
            Return m_AutoDiscoveryTransmissionImportedVehicleId
        End Get
        Set(ByVal value As IdValue)
            SetFieldValue(Of IdValue)(m_AutoDiscoveryTransmissionImportedVehicleId, value, "AutoDiscoveryTransmissionImportedVehicleId")
        End Set
    End Property
    
    <DataField("autodiscoverytransmission_id")> _
    <DataMember(name:="AutoDiscoveryTransmissionId", EmitDefaultValue:=False)> _
    Protected m_AutoDiscoveryTransmissionId As IdValue
    Public Property AutoDiscoveryTransmissionId() As IdValue
        Get
            ' Same lazy creation as the row id: callers can read members of the returned IdValue
            ' without a null check.
            If(m_AutoDiscoveryTransmissionId Is Nothing) Then m_AutoDiscoveryTransmissionId = New IdValue()
            Return m_AutoDiscoveryTransmissionId
        End Get
        Set(ByVal value As IdValue)
            SetFieldValue(Of IdValue)(m_AutoDiscoveryTransmissionId, value, "AutoDiscoveryTransmissionId")
            End Set
    End Property
    
    <DataField("is_rejected")> _
    <DataMember(name:="Rejected", EmitDefaultValue:=False)> _
    Protected m_Rejected As Boolean
    Public Property Rejected() As Boolean
        Get
            Return m_Rejected
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(Of Boolean)(m_Rejected, value, "Rejected")
        End Set
    End Property
    
    <DataField("autodiscoveryrejectreasontype_id")> _
    <DataMember(name:="AutoDiscoveryRejectReasonTypeId", EmitDefaultValue:=False)> _
    Protected m_AutoDiscoveryRejectReasonTypeId As Integer
    Public Property AutoDiscoveryRejectReasonTypeId() As Integer
        Get
            Return m_AutoDiscoveryRejectReasonTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_AutoDiscoveryRejectReasonTypeId, value, "AutoDiscoveryRejectReasonTypeId")
        End Set
    End Property
    
    <DataField("autodiscoveryimportedstatustype_id")> _
    <DataMember(name:="AutoDiscoveryImportedStatusTypeId", EmitDefaultValue:=False)> _
    Protected m_AutoDiscoveryImportedStatusTypeId As Integer
    Public Property AutoDiscoveryImportedStatusTypeId() As Integer
        Get
            Return m_AutoDiscoveryImportedStatusTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_AutoDiscoveryImportedStatusTypeId, value, "AutoDiscoveryImportedStatusTypeId")
        End Set
    End Property
    
    <DataField("imported_vehicle_num")> _
    <DataMember(name:="ImportedVehicleNum", EmitDefaultValue:=False)> _
    Protected m_ImportedVehicleNum As Integer
    Public Property ImportedVehicleNum() As Integer
        Get
            Return m_ImportedVehicleNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_ImportedVehicleNum, value, "ImportedVehicleNum")
        End Set
    End Property
    
    <DataField("year")> _
    <DataMember(name:="year", EmitDefaultValue:=False)> _
    Protected m_Year As Integer
    Public Property Year() As Integer
        Get
            Return m_Year
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_Year, value, "Year")
        End Set
    End Property
    
    <DataField("make")> _
    <DataMember(name:="Make", EmitDefaultValue:=False)> _
    Protected m_Make As String = String.Empty
    Public Property Make() As String
        Get 
            Return m_Make
        End Get
        Set (value As String)
            SetFieldValue(of String)(m_Make, value, "Make")
        End Set
    End Property

    <DataField("model")> _
    <DataMember(name:="Model", EmitDefaultValue:=False)> _
    Protected m_Model As String = String.Empty
    Public Property Model() As String
        Get
            Return m_Model
        End Get
        Set(Value As String)
            SetFieldValue(of String)(m_Model, value, "Model")
        End Set
    End Property
    
    <DataField("vin")> _
    <DataMember(name:="VIN", EmitDefaultValue:=False)> _
    Protected m_VIN As String = String.Empty
    Public Property VIN() As String
        Get
            Return m_VIN
        End Get
        Set(Value As String)
            SetFieldValue(of String)(m_VIN, value, "VIN")
        End Set
    End Property

    <DataField("license_plate_number")> _
    <DataMember(name:="LicensePlateNumber", EmitDefaultValue:=False)> _
    Protected m_LicensePlateNumber As String = String.Empty
    Public Property LicensePlateNumber() As String
        Get 
            Return m_LicensePlateNumber
        End Get
        Set (value As String)
            SetFieldValue(of String)(m_LicensePlateNumber, value, "LicensePlateNumber")
        End Set
    End Property

    <DataField("registration_number")> _
    <DataMember(name:="RegistrationNumber", EmitDefaultValue:=False)> _
    Protected m_RegistrationNumber As String = String.Empty
    Public Property RegistrationNumber() As String
        Get 
            Return m_RegistrationNumber
        End Get
        Set (value As String)
            SetFieldValue(Of String)(m_RegistrationNumber, value, "RegistrationNumber")
        End Set
    End Property

    <DataField("owner_name")> _
    <DataMember(name:="OwnerName", EmitDefaultValue:=False)> _
    Protected m_OwnerName As String = String.Empty
    Public Property OwnerName() as String
        Get
            Return m_OwnerName
        End Get
        Set (value as String)
            SetFieldValue(of String)(m_OwnerName, value, "OwnerName")
        End Set
    End Property
    
    <DataField("user_bodytype_id")> _
    <DataMember(name:="UserBodyTypeId", EmitDefaultValue:=False)> _
    Protected m_UserBodyTypeId As Integer
    Public Property UserBodyTypeId() As Integer
        Get
            Return m_UserBodyTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_UserBodyTypeId, value, "UserBodyTypeId")
        End Set
    End Property
    
    <DataField("user_vehicleusetype_id")> _
    <DataMember(name:="UserVehicleUseTypeId", EmitDefaultValue:=False)> _
    Protected m_UserVehicleUseTypeId As Integer
    Public Property UserVehicleUseTypeId() As Integer
        Get
            Return m_UserVehicleUseTypeId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_UserVehicleUseTypeId, value, "UserVehicleUseTypeId")
        End Set
    End Property
    
    <DataField("users_id")> _
    <DataMember(name:="UsersId", EmitDefaultValue:=False)> _
    Private m_UsersId As Integer
    Public Property UsersId() As Integer
        Get
            Return m_UsersId
        End Get
        Set (value As Integer)
            SetFieldValue(Of Integer)(m_UsersId, value, "UsersId")
        End Set
    End Property
    
    <DataField("user_comment")> _
    <DataMember(name:="UserComment", EmitDefaultValue:=False)> _
    Protected m_UserComment As String = String.Empty
    Public Property UserComment() As String
        Get
            Return m_UserComment
        End Get
        Set (value As String)
            SetFieldValue(Of String)(m_UserComment, value, "UserComment")
        End Set
    End Property

    <DataField("autodiscoveryimportedstatustype_dscr", True)> _
    <DataMember(name:="AutoDiscoveryImportedStatusTypeDescription", EmitDefaultValue:=False)> _
    Protected m_AutoDiscoveryImportedStatusTypeDescription As String = String.Empty
    Public Property AutoDiscoveryImportedStatusTypeDescription() As String
        Get
            Return m_AutoDiscoveryImportedStatusTypeDescription
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_AutoDiscoveryImportedStatusTypeDescription, value, "AutoDiscoveryImportedStatusTypeDescription")
        End Set
    End Property

    <DataField("user_display_name", True)> _
    <DataMember(name:="UserDisplayName", EmitDefaultValue:=False)> _
    Protected m_UserDisplayName As String = String.Empty
    Public Property UserDisplayName() As String
        Get
            Return m_UserDisplayName
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_UserDisplayName, value, "UserDisplayName")
        End Set
    End Property

    ''' <summary>
    ''' Auto-implemented and without DataMember; the registration in Children reads and replaces it
    ''' through lambdas.
    ''' </summary>
    Public Property AutoDiscoveryTransmissionImportedLienholder As InsCollection(Of AutoDiscoveryTransmissionImportedLienholder)

    <NonSerialized()>
    Private m_Children As Children(Of AutoDiscoveryTransmissionImportedVehicle)
    Public Overrides ReadOnly Property Children As Children
        Get
            ' The list is built once per instance: it wraps MyBase.Children and then adds the
            ' lienholder entry, so base entries come first.
            If(m_Children Is Nothing) Then
                m_Children = New Children(Of AutoDiscoveryTransmissionImportedVehicle)(MyBase.Children)
                ' The name string, the getter and the setter must match the
                ' AutoDiscoveryTransmissionImportedLienholder property; renaming the property
                ' without changing this entry leaves it pointing at the old name.
                m_Children.Add(Of InsCollection(Of AutoDiscoveryTransmissionImportedLienholder))("AutoDiscoveryTransmissionImportedLienholder", Function(x) x.AutoDiscoveryTransmissionImportedLienholder, Sub(x, y) x.AutoDiscoveryTransmissionImportedLienholder = y)
            End If
            Return m_Children
        End Get
    End Property

    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' For example, Make = "   " becomes Nothing, is not written, and OnSerializedMethod then
        ' sets it to String.Empty, so the spaces are lost from this instance as well.
        If(String.IsNullOrWhiteSpace(m_Make)) Then m_Make = Nothing
        If(String.IsNullOrWhiteSpace(m_Model)) Then m_Model = Nothing
        If(String.IsNullOrWhiteSpace(m_VIN)) Then m_VIN = Nothing
        If(String.IsNullOrWhiteSpace(m_LicensePlateNumber)) Then m_LicensePlateNumber = Nothing
        If(String.IsNullOrWhiteSpace(m_RegistrationNumber)) Then m_RegistrationNumber = Nothing
        If(String.IsNullOrWhiteSpace(m_OwnerName)) Then m_OwnerName = Nothing
        If(String.IsNullOrWhiteSpace(m_AutoDiscoveryImportedStatusTypeDescription)) Then m_AutoDiscoveryImportedStatusTypeDescription = Nothing
        If(String.IsNullOrWhiteSpace(m_UserDisplayName)) Then m_UserDisplayName = Nothing
        If(String.IsNullOrWhiteSpace(m_UserComment)) Then m_UserComment = Nothing
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If(m_Make Is Nothing) Then m_Make = String.Empty
        If(m_Model Is Nothing) Then m_Model = String.Empty
        If(m_VIN Is Nothing) Then m_VIN = String.Empty
        ' A string field added to the class must also be added to all three callbacks; otherwise a
        ' blank value stays Nothing here or is not dropped when written.
        If(m_LicensePlateNumber Is Nothing) Then m_LicensePlateNumber = string.Empty
        If(m_RegistrationNumber Is Nothing) Then m_RegistrationNumber = String.Empty
        If(m_OwnerName Is Nothing) Then m_OwnerName = String.Empty
        If(m_AutoDiscoveryImportedStatusTypeDescription Is Nothing) Then m_AutoDiscoveryImportedStatusTypeDescription = String.Empty
        If(m_UserDisplayName Is Nothing) Then m_UserDisplayName = String.Empty
        If(m_UserComment Is Nothing) Then m_UserComment = String.Empty
    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If(m_Make Is Nothing) Then m_Make = String.Empty
        If(m_Model Is Nothing) Then m_Model = String.Empty
        If(m_VIN Is Nothing) Then m_VIN = String.Empty
        If(m_LicensePlateNumber Is Nothing) Then m_LicensePlateNumber = string.Empty
        If(m_RegistrationNumber Is Nothing) Then m_RegistrationNumber = String.Empty
        If(m_OwnerName Is Nothing) Then m_OwnerName = String.Empty
        If(m_AutoDiscoveryImportedStatusTypeDescription Is Nothing) Then m_AutoDiscoveryImportedStatusTypeDescription = String.Empty
        If(m_UserDisplayName Is Nothing) Then m_UserDisplayName = String.Empty
        ' The list matches OnSerializedMethod field for field, so an object has the same string
        ' defaults whether it was just written or just read.
        If(m_UserComment Is Nothing) Then m_UserComment = String.Empty
    End Sub

End Class
End Namespace
