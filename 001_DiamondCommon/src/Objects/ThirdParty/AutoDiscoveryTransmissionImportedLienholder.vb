Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports System.Data
Imports System.Web.Services
Imports System.ServiceModel

Namespace Objects.ThirdParty
''' <summary>
''' One lienholder read from an auto discovery transmission, with the user's chosen additional
''' interest type and description. Rows live in table AutoDiscoveryTransmissionImportedLienholder on
''' Connection_Company, keyed by autodiscoverytransmissionimportedlienholder_id. The text rule
''' matches the imported driver: never Nothing in use, and set to Nothing only during a write.
''' </summary>
<Serializable()> _
<Diamond.Common.Attributes.DataLoader("Connection_Company", "AutoDiscoveryTransmissionImportedLienholder")> _
<Diamond.Common.Attributes.DataTable("Connection_Company", "AutoDiscoveryTransmissionImportedLienholder", "autodiscoverytransmissionimportedlienholder_id", New String() {"autodiscoverytransmissionimportedlienholder_id"})> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class AutoDiscoveryTransmissionImportedLienholder
    Inherits InsTableObject

    'Constructors
    Public Sub New()
        ' Every string starts as String.Empty. The serialization hooks below keep that true after
        ' a write or a read.
        m_Name1 = String.Empty
        ' All ten text fields start as String.Empty, including DisplayName and DisplayAddress,
        ' which have no column. The IdValue fields are left Nothing, and their getters create them
        ' on first read.
        m_Name2 = String.Empty
        m_Address1 = String.Empty
        m_Address2 = String.Empty
        m_City = String.Empty
        m_StateCode = String.Empty
        m_Zip = String.Empty
        m_UserAdditionalInterestDescription = String.Empty
        m_DisplayName = String.Empty
        m_DisplayAddress = String.Empty
    End Sub

    'Internal Variables
    <DataField("autodiscoverytransmissionimportedlienholder_id")>
    <DataMember(Name:="AutoDiscoveryTransmissionImportedLienholderId", EmitDefaultValue:=False)> _
    Protected m_AutoDiscoveryTransmissionImportedLienholderId As IdValue

    ''' <summary>
    ''' The parent here is an imported vehicle, not the transmission.
    ''' </summary>
    <DataField("autodiscoverytransmissionimportedvehicle_id")>
    <DataMember(Name:="AutoDiscoveryTransmissionImportedVehicleId", EmitDefaultValue:=False)> _
    Protected m_AutoDiscoveryTransmissionImportedVehicleId As IdValue

    ''' <summary>
    ''' The number is stored as received. A 0 is left out of the written data and still reads as 0.
    ''' Nothing in this class checks for a duplicate number under the same vehicle.
    ''' </summary>
    <DataField("imported_lienholder_num")>
    <DataMember(Name:="ImportedLienholderNum", EmitDefaultValue:=False)> _
    Protected m_ImportedLienholderNum As Int32

    ''' <summary>
    ''' Name1 and Name2 are two separate lines of the lienholder's name. DisplayName is its own
    ''' field, and nothing in this class builds it from them.
    ''' </summary>
    <DataField("name1")>
    <DataMember(Name:="Name1", EmitDefaultValue:=False)> _
    Protected m_Name1 As String

    <DataField("name2")>
    <DataMember(Name:="Name2", EmitDefaultValue:=False)> _
    Protected m_Name2 As String

    ''' <summary>
    ''' Each address part has its own field. DisplayAddress is not recomputed when any part changes,
    ''' so after setting City, for example, the two can differ until DisplayAddress is set too.
    ''' </summary>
    <DataField("address1")>
    <DataMember(Name:="Address1", EmitDefaultValue:=False)> _
    Protected m_Address1 As String

    <DataField("address2")>
    <DataMember(Name:="Address2", EmitDefaultValue:=False)> _
    Protected m_Address2 As String

    <DataField("city")>
    <DataMember(Name:="City", EmitDefaultValue:=False)> _
    Protected m_City As String

    ''' <summary>
    ''' The state code is kept as text. A whitespace-only state code is dropped on write, like any
    ''' other text field.
    ''' </summary>
    <DataField("state_code")>
    <DataMember(Name:="StateCode", EmitDefaultValue:=False)> _
    Protected m_StateCode As String

    ''' <summary>
    ''' This is text, so "02134" keeps its leading zero. A Zip of "" or " " is left out of the
    ''' written data.
    ''' </summary>
    <DataField("zip")>
    <DataMember(Name:="Zip", EmitDefaultValue:=False)> _
    Protected m_Zip As String

    ''' <summary>
    ''' A 0 is both the Int32 default and what an omitted member reads back as, so a 0 here cannot
    ''' be told apart from a type that was never chosen. The free-text description below is stored
    ''' separately from this id.
    ''' </summary>
    <DataField("user_additionalinteresttype_id")>
    <DataMember(Name:="UserAdditionalInterestTypeId", EmitDefaultValue:=False)> _
    Protected m_UserAdditionalInterestTypeId As Int32

    <DataField("user_additionalinterest_description")>
    <DataMember(Name:="UserAdditionalInterestDescription", EmitDefaultValue:=False)> _
    Protected m_UserAdditionalInterestDescription As String

    ''' <summary>
    ''' DisplayName and DisplayAddress carry no DataField, so no column is mapped for them. They
    ''' reach a client only through serialization.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="DisplayName", EmitDefaultValue:=False)> _
    Protected m_DisplayName As String

    ''' <summary>
    ''' DisplayAddress reaches the serialized data the same way DisplayName does. The same three
    ''' hooks blank and restore both, as they do for the mapped text fields.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute(Name:="DisplayAddress", EmitDefaultValue:=False)> _
    Protected m_DisplayAddress As String

    'Properties

    Public Property AutoDiscoveryTransmissionImportedLienholderId() As IdValue
        Get
            ' The first read creates an empty IdValue instead of returning Nothing. It assigns the
            ' field directly rather than through SetFieldValue.
            If m_AutoDiscoveryTransmissionImportedLienholderId Is Nothing Then
                m_AutoDiscoveryTransmissionImportedLienholderId = New IdValue()
            End If
            Return m_AutoDiscoveryTransmissionImportedLienholderId
        End Get
        Set(value As IdValue)
            SetFieldValue(m_AutoDiscoveryTransmissionImportedLienholderId, value, "AutoDiscoveryTransmissionImportedLienholderId", True)
        End Set
    End Property
    ''' <summary>
    ''' This getter creates the id lazily, like the one above. A deserialized lienholder whose data
    ''' lacked the vehicle id gets an empty IdValue here on first read.
    ''' </summary>
    Public Property AutoDiscoveryTransmissionImportedVehicleId() As IdValue
        Get
            If m_AutoDiscoveryTransmissionImportedVehicleId Is Nothing Then
                m_AutoDiscoveryTransmissionImportedVehicleId = New IdValue()
            End If
            Return m_AutoDiscoveryTransmissionImportedVehicleId
        End Get
        Set(value As IdValue)
            SetFieldValue(m_AutoDiscoveryTransmissionImportedVehicleId, value, "AutoDiscoveryTransmissionImportedVehicleId", True)
        End Set
    End Property
    ''' <summary>
    ''' Each setter passes the field, the value, the property name as a string literal and True to
    ''' SetFieldValue. If a property is renamed, its literal must be changed by hand.
    ''' </summary>
    Public Property ImportedLienholderNum() As Int32
        Get
            Return m_ImportedLienholderNum
        End Get
        Set(value As Int32)
            SetFieldValue(m_ImportedLienholderNum, value, "ImportedLienholderNum", True)
        End Set
    End Property
    Public Property Name1() As String
        Get
            Return m_Name1
        End Get
        Set(value As String)
            SetFieldValue(m_Name1, value, "Name1", True)
        End Set
    End Property
    Public Property Name2() As String
        Get
            Return m_Name2
        End Get
        Set(value As String)
            SetFieldValue(m_Name2, value, "Name2", True)
        End Set
    End Property
    Public Property Address1() As String
        Get
            Return m_Address1
        End Get
        Set(value As String)
            SetFieldValue(m_Address1, value, "Address1", True)
        End Set
    End Property
    Public Property Address2() As String
        Get
            Return m_Address2
        End Get
        Set(value As String)
            SetFieldValue(m_Address2, value, "Address2", True)
        End Set
    End Property
    Public Property City() As String
        Get
            Return m_City
        End Get
        Set(value As String)
            SetFieldValue(m_City, value, "City", True)
        End Set
    End Property
    Public Property StateCode() As String
        Get
            Return m_StateCode
        End Get
        Set(value As String)
            SetFieldValue(m_StateCode, value, "StateCode", True)
        End Set
    End Property
    Public Property Zip() As String
        Get
            Return m_Zip
        End Get
        Set(value As String)
            SetFieldValue(m_Zip, value, "Zip", True)
        End Set
    End Property
    Public Property UserAdditionalInterestTypeId() As Int32
        Get
            Return m_UserAdditionalInterestTypeId
        End Get
        Set(value As Int32)
            SetFieldValue(m_UserAdditionalInterestTypeId, value, "UserAdditionalInterestTypeId", True)
        End Set
    End Property
    Public Property UserAdditionalInterestDescription() As String
        Get
            Return m_UserAdditionalInterestDescription
        End Get
        Set(value As String)
            SetFieldValue(m_UserAdditionalInterestDescription, value, "UserAdditionalInterestDescription", True)
        End Set
    End Property
    ''' <summary>
    ''' This setter goes through SetFieldValue like the mapped properties do, even though
    ''' m_DisplayName has no DataField.
    ''' </summary>
    Public Property DisplayName() As String
        Get
            Return m_DisplayName
        End Get
        Set(value As String)
            SetFieldValue(m_DisplayName, value, "DisplayName", True)
        End Set
    End Property

    Public Property DisplayAddress() As String
        Get
            Return m_DisplayAddress
        End Get
        Set(value As String)
            SetFieldValue(m_DisplayAddress, value, "DisplayAddress", True)
        End Set
    End Property

    ''' <summary>
    ''' Blank or whitespace-only text becomes Nothing so that EmitDefaultValue False leaves it out.
    ''' Example: a Zip of " " is not sent, and afterwards it reads as "". A new string field needs a
    ''' line here and in both hooks below.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)

        ' IsNullOrWhiteSpace also matches Nothing. Example: "First Bank" is kept, while "" and "
        ' " become Nothing and are left out. A text field missing from this list would be written
        ' as "".
        If String.IsNullOrWhiteSpace(m_Name1) Then
            m_Name1 = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_Name2) Then
            m_Name2 = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_Address1) Then
            m_Address1 = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_Address2) Then
            m_Address2 = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_City) Then
            m_City = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_StateCode) Then
            m_StateCode = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_Zip) Then
            m_Zip = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_UserAdditionalInterestDescription) Then
            m_UserAdditionalInterestDescription = Nothing
        End If

        ' The two display fields are included, so a blank DisplayName or DisplayAddress is not
        ' sent either.
        If String.IsNullOrWhiteSpace(m_DisplayName) Then
            m_DisplayName = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_DisplayAddress) Then
            m_DisplayAddress = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Restores String.Empty for each field set to Nothing above. This hook does not run if the
    ''' write stops partway, which leaves those fields Nothing.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)

        ' Only Nothing is tested here, and at this point that means a field the previous hook
        ' blanked. A Name2 that held "  " before the write now holds "".
        If m_Name1 Is Nothing Then
            m_Name1 = String.Empty
        End If

        If m_Name2 Is Nothing Then
            m_Name2 = String.Empty
        End If

        If m_Address1 Is Nothing Then
            m_Address1 = String.Empty
        End If

        If m_Address2 Is Nothing Then
            m_Address2 = String.Empty
        End If

        If m_City Is Nothing Then
            m_City = String.Empty
        End If

        If m_StateCode Is Nothing Then
            m_StateCode = String.Empty
        End If

        If m_Zip Is Nothing Then
            m_Zip = String.Empty
        End If

        If m_UserAdditionalInterestDescription Is Nothing Then
            m_UserAdditionalInterestDescription = String.Empty
        End If

        If m_DisplayName Is Nothing Then
            m_DisplayName = String.Empty
        End If

        If m_DisplayAddress Is Nothing Then
            m_DisplayAddress = String.Empty
        End If

    End Sub
    ''' <summary>
    ''' The constructor does not run on deserialization, so fields missing from the data arrive as
    ''' Nothing. This resets each of them to String.Empty.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        ' Only Nothing is replaced, so text such as " " that arrives in the data is kept as
        ' received. This class has no date field, so unlike the imported driver only strings are
        ' reset.
        If m_Name1 Is Nothing Then
            m_Name1 = String.Empty
        End If

        If m_Name2 Is Nothing Then
            m_Name2 = String.Empty
        End If

        If m_Address1 Is Nothing Then
            m_Address1 = String.Empty
        End If

        If m_Address2 Is Nothing Then
            m_Address2 = String.Empty
        End If

        If m_City Is Nothing Then
            m_City = String.Empty
        End If

        If m_StateCode Is Nothing Then
            m_StateCode = String.Empty
        End If

        If m_Zip Is Nothing Then
            m_Zip = String.Empty
        End If

        ' A stream with no UserAdditionalInterestDescription member leaves the field Nothing until
        ' this check, which sets it to "".
        If m_UserAdditionalInterestDescription Is Nothing Then
            m_UserAdditionalInterestDescription = String.Empty
        End If

        If m_DisplayName Is Nothing Then
            m_DisplayName = String.Empty
        End If

        If m_DisplayAddress Is Nothing Then
            m_DisplayAddress = String.Empty
        End If
    End Sub

End Class
End Namespace
