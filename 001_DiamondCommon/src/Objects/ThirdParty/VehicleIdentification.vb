' Holds the identifying details of one vehicle (classification, number, year, make, model, VIN,
' license plate and state, class and format) as a serializable data-contract object. Each property
' reads its backing field directly and writes through the inherited SetFieldValue. Three
' serialization callbacks work as a set. Before writing, they turn blank strings into Nothing so
' those members are left out of the output. After writing, and after reading, they turn Nothing
' back into String.Empty, so users of the object see empty strings rather than Nothing.
Namespace Objects.ThirdParty
<Serializable()> _
<System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class VehicleIdentification
    Inherits InsObject

    ''' <summary>
    ''' String fields start as String.Empty, and the serialization callbacks restore that default
    ''' after every write or read.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="Classification", EmitDefaultValue:=False)> Protected m_Classification As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="VehicleNum", EmitDefaultValue:=False)> Protected m_VehicleNum As String = String.Empty
    ''' <summary>
    ''' DisplayNum and Year are Int32 and no callback touches them, so with EmitDefaultValue False a
    ''' value of 0 is simply left out of the output, and a missing member reads back as 0.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="DisplayNum", EmitDefaultValue:=False)> Protected m_DisplayNum As Int32
    <System.Runtime.Serialization.DataMember(Name:="Year", EmitDefaultValue:=False)> Protected m_Year As Int32
    <System.Runtime.Serialization.DataMember(Name:="Make", EmitDefaultValue:=False)> Protected m_Make As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="Model", EmitDefaultValue:=False)> Protected m_Model As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="Vin", EmitDefaultValue:=False)> Protected m_Vin As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="License", EmitDefaultValue:=False)> Protected m_License As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="VehicleClass", EmitDefaultValue:=False)> Protected m_VehicleClass As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="LicenseState", EmitDefaultValue:=False)> Protected m_LicenseState As String = String.Empty
    <System.Runtime.Serialization.DataMember(Name:="MakeModelFormat", EmitDefaultValue:=False)> Protected m_MakeModelFormat As String = String.Empty


    Public Property Classification() As String
        Get
            Classification = m_Classification
        End Get
        Set(ByVal value As String)
            ' Every setter passes the backing field, the new value and the property's name to
            ' SetFieldValue instead of assigning the field directly, so whatever the base class
            ' does on a write applies to each property alike.
            SetFieldValue(m_Classification, value, "Classification")
        End Set
    End Property

    Public Property VehicleNum() As String
        Get
            VehicleNum = m_VehicleNum
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_VehicleNum, value, "VehicleNum")
        End Set
    End Property

    Public Property DisplayNum() As Int32
        Get
            DisplayNum = m_DisplayNum
        End Get
        Set(ByVal value As Int32)
            SetFieldValue(m_DisplayNum, value, "DisplayNum")
        End Set
    End Property

    Public Property Year() As Int32
        Get
            Year = m_Year
        End Get
        Set(ByVal value As Int32)
            SetFieldValue(m_Year, value, "Year")
        End Set
    End Property

    Public Property Make() As String
        Get
            Make = m_Make
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Make, value, "Make")
        End Set
    End Property

    Public Property Model() As String
        Get
            Model = m_Model
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Model, value, "Model")
        End Set
    End Property

    Public Property Vin() As String
        Get
            Vin = m_Vin
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Vin, value, "Vin")
        End Set
    End Property

    Public Property License() As String
        Get
            License = m_License
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_License, value, "License")
        End Set
    End Property

    Public Property VehicleClass() As String
        Get
            VehicleClass = m_VehicleClass
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_VehicleClass, value, "VehicleClass")
        End Set
    End Property

    Public Property LicenseState() As String
        Get
            LicenseState = m_LicenseState
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_LicenseState, value, "LicenseState")
        End Set
    End Property

    Public Property MakeModelFormat() As String
        Get
            MakeModelFormat = m_MakeModelFormat
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_MakeModelFormat, value, "MakeModelFormat")
        End Set
    End Property

    ''' <summary>
    ''' Runs just before serialization and changes the live object. For example, a Make of "  "
    ''' becomes Nothing, and because its DataMember sets EmitDefaultValue False, no Make member is
    ''' written. A Make of "Civic" is kept. OnSerializedMethod must run afterwards to undo the
    ''' change.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        If String.IsNullOrWhiteSpace(m_Classification) Then m_Classification = Nothing
        If String.IsNullOrWhiteSpace(m_VehicleNum) Then m_VehicleNum = Nothing
        If String.IsNullOrWhiteSpace(m_Make) Then m_Make = Nothing
        If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
        If String.IsNullOrWhiteSpace(m_Vin) Then m_Vin = Nothing
        If String.IsNullOrWhiteSpace(m_License) Then m_License = Nothing
        If String.IsNullOrWhiteSpace(m_VehicleClass) Then m_VehicleClass = Nothing
        If String.IsNullOrWhiteSpace(m_LicenseState) Then m_LicenseState = Nothing
        If String.IsNullOrWhiteSpace(m_MakeModelFormat) Then m_MakeModelFormat = Nothing

    End Sub

    ''' <summary>
    ''' Restores String.Empty in every string field that OnSerializingMethod set to Nothing, so the
    ''' object can still be used after it is written. A whitespace-only value such as "  " comes
    ''' back as String.Empty, not as its original spaces.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        If m_Classification Is Nothing Then m_Classification = String.Empty
        If m_VehicleNum Is Nothing Then m_VehicleNum = String.Empty
        If m_Make Is Nothing Then m_Make = String.Empty
        If m_Model Is Nothing Then m_Model = String.Empty
        If m_Vin Is Nothing Then m_Vin = String.Empty
        If m_License Is Nothing Then m_License = String.Empty
        If m_VehicleClass Is Nothing Then m_VehicleClass = String.Empty
        If m_LicenseState Is Nothing Then m_LicenseState = String.Empty
        If m_MakeModelFormat Is Nothing Then m_MakeModelFormat = String.Empty

    End Sub

    ''' <summary>
    ''' Data-contract deserialization does not run constructors or field initializers. Any string
    ''' member that is absent from the input therefore leaves its field Nothing, and this sets it to
    ''' String.Empty, matching a newly constructed object. The steps are the same as in
    ''' OnSerializedMethod, so a string field added later must be added to all three callbacks.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        If m_Classification Is Nothing Then m_Classification = String.Empty
        If m_VehicleNum Is Nothing Then m_VehicleNum = String.Empty
        If m_Make Is Nothing Then m_Make = String.Empty
        If m_Model Is Nothing Then m_Model = String.Empty
        If m_Vin Is Nothing Then m_Vin = String.Empty
        If m_License Is Nothing Then m_License = String.Empty
        If m_VehicleClass Is Nothing Then m_VehicleClass = String.Empty
        If m_LicenseState Is Nothing Then m_LicenseState = String.Empty
        If m_MakeModelFormat Is Nothing Then m_MakeModelFormat = String.Empty

    End Sub

End Class
End Namespace
