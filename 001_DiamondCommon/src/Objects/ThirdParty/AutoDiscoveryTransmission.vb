' Holds one auto-discovery transmission as a record of scalar values plus nested imported-driver,
' vehicle, household, driver-information and SAQ policy data. Scalar properties map to columns of
' the AutoDiscoveryTransmission table through DataField attributes, with
' autodiscoverytransmission_id as the key. Every setter goes through the inherited SetFieldValue.
' Every collection getter, and the SAQImportedPolicy getter, builds an empty instance on first
' read. The Children property exposes the nested members to the base class as named getter and
' setter pairs. The serialization callbacks turn blank strings into Nothing just before writing
' and restore String.Empty afterwards and after reading, so the string fields are never left as
' Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    ''' <summary>
    ''' The KnownType list lets the data-contract serializer resolve the nested child types it meets
    ''' in the stream, including those reached only through collections.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "AutoDiscoveryTransmission")> _
    <DataTable("Connection_Company", "AutoDiscoveryTransmission", "autodiscoverytransmission_id", New String() {"autodiscoverytransmission_id"})> _
    <KnownType(GetType(AutoDiscoveryTransmissionImportedDriver))> _
    <KnownType(GetType(AutoDiscoveryTransmissionImportedVehicle))> _
    <KnownType(GetType(AutoDiscoveryTransmissionUDIHouseholdInformation))> _
    <KnownType(GetType(AutoDiscoveryTransmissionUDIDriverInformation))> _
    <KnownType(GetType(SAQImportedDriver))> _
    <KnownType(GetType(SAQImportedVehicle))> _
    <KnownType(GetType(SAQImportedPolicy))> _
    Public Class AutoDiscoveryTransmission
        Inherits InsInterfaceTransmissionTableObject

        ''' <summary>
        ''' Left Nothing until first read; the AutoDiscoveryTransmissionId getter then creates an
        ''' IdValue, so callers never see Nothing from the property.
        ''' </summary>
        <DataField("autodiscoverytransmission_id")> _
        <DataMember(Name:="AutoDiscoveryTransmissionId", EmitDefaultValue:=False)> _
        Protected m_AutoDiscoveryTransmissionId As IdValue

        ''' <summary>
        ''' String fields start as String.Empty and the serialization callbacks keep them that way.
        ''' With EmitDefaultValue False, a field set to Nothing just before writing is left out of
        ''' the output.
        ''' </summary>
        <DataField("transaction_identifier")> _
        <DataMember(Name:="TransactionIdentifier", EmitDefaultValue:=False)> _
        Protected m_TransactionIdentifier As String = String.Empty

        <DataField("ordered_on")> _
        <DataMember(Name:="OrderedOn", EmitDefaultValue:=False)> _
        Protected m_OrderedOn As String = String.Empty

        ''' <summary>
        ''' With EmitDefaultValue False, a value of 0 is not written, and the field reads back as 0
        ''' when the member is missing.
        ''' </summary>
        <DataField("interfaceconfig_id")> _
        <DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)> _
        Protected m_InterfaceConfigId As Integer

        <DataField("packagepart_num")> _
        <DataMember(Name:="PackagepartNum", EmitDefaultValue:=False)> _
        Protected m_PackagepartNum As Integer

        <DataField("reference_number")> _
        <DataMember(Name:="ReferenceNumber", EmitDefaultValue:=False)> _
       Protected m_ReferenceNumber As String = String.Empty

        <DataField("vin_status_code")> _
        <DataMember(Name:="VinStatusCode", EmitDefaultValue:=False)> _
       Protected m_VinStatusCode As String = String.Empty

        <DataField("vin_status_message")> _
        <DataMember(Name:="VinStatusMessage", EmitDefaultValue:=False)> _
       Protected m_VinStatusMessage As String = String.Empty

        ''' <summary>
        ''' Unlike the other child members this one has no lazy default, so the property and its
        ''' Children entry can return Nothing.
        ''' </summary>
        <DataMember(Name:="AutoDiscoveryTransmissionUDIHouseholdInformation", EmitDefaultValue:=False)> _
        Protected m_AutoDiscoveryTransmissionUDIHouseholdInformation As AutoDiscoveryTransmissionUDIHouseholdInformation

        <DataMember(Name:="SAQImportedPolicy", EmitDefaultValue:=False)>
        Private m_SAQImportedPolicy As SAQImportedPolicy

        ''' <summary>
        ''' Marked NonSerialized because it only caches the getter and setter table built by the
        ''' Children property, which can rebuild it on demand.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of AutoDiscoveryTransmission)

        ''' <summary>
        ''' The collection fields carry no DataMember attribute, so they are not part of the data
        ''' contract and travel only through other paths such as the Children table.
        ''' </summary>
        Private m_AutoDiscoveryTransmissionImportedDriver As InsCollection(Of AutoDiscoveryTransmissionImportedDriver)

        Private m_AutoDiscoveryTransmissionImportedVehicle As InsCollection(Of AutoDiscoveryTransmissionImportedVehicle)

        Private m_AutoDiscoveryTransmissionUDIDriverInformation As InsCollection(Of AutoDiscoveryTransmissionUDIDriverInformation)

        Private m_SAQImportedDriver As InsCollection(Of SAQImportedDriver)

        Private m_SAQImportedVehicle As InsCollection(Of SAQImportedVehicle)

        Public Property AutoDiscoveryTransmissionId As IdValue
            Get
                ' Creating the IdValue on read means even an unsaved object hands out a usable,
                ' non-Nothing id holder.
                If m_AutoDiscoveryTransmissionId Is Nothing Then
                    m_AutoDiscoveryTransmissionId = New IdValue
                End If
                Return m_AutoDiscoveryTransmissionId
            End Get
            Set(ByVal value As IdValue)
                ' Scalar setters pass True as the last SetFieldValue argument, while the
                ' child-object setters below pass False.
                SetFieldValue(Of IdValue)(m_AutoDiscoveryTransmissionId, value, "AutoDiscoveryTransmissionId", True)
            End Set
        End Property

        Public Property TransactionIdentifier() As String
            Get
                Return m_TransactionIdentifier
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_TransactionIdentifier, value, "TransactionIdentifier", True)
            End Set
        End Property

        Public Property OrderedOn() As String
            Get
                Return m_OrderedOn
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_OrderedOn, value, "OrderedOn", True)
            End Set
        End Property

        Public Property InterfaceConfigId() As Integer
            Get
                Return m_InterfaceConfigId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_InterfaceConfigId, value, "InterfaceConfigId", True)
            End Set
        End Property

        Public Overridable Property PackagepartNum As Integer
            Get
                Return m_PackagepartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PackagepartNum, value, "PackagepartNum", True)
            End Set
        End Property

        Public Overridable Property ReferenceNumber() As String
            Get
                Return m_ReferenceNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ReferenceNumber, value, "ReferenceNumber", True)
            End Set
        End Property

        Public Overridable Property VinStatusCode As String
            Get
                Return m_VinStatusCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_VinStatusCode, value, "VinStatusCode", True)
            End Set
        End Property

        Public Overridable Property VinStatusMessage As String
            Get
                Return m_VinStatusMessage
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_VinStatusMessage, value, "VinStatusMessage", True)
            End Set
        End Property


        Public Property AutoDiscoveryTransmissionImportedDriver As InsCollection(Of AutoDiscoveryTransmissionImportedDriver)
            Get
                ' Lazily created so callers can add items without a null check. Reading this
                ' property on an object that never had drivers replaces Nothing with an empty
                ' collection.
                If m_AutoDiscoveryTransmissionImportedDriver Is Nothing Then
                    m_AutoDiscoveryTransmissionImportedDriver = New InsCollection(Of AutoDiscoveryTransmissionImportedDriver)()
                End If
                Return m_AutoDiscoveryTransmissionImportedDriver
            End Get
            Set(value As InsCollection(Of AutoDiscoveryTransmissionImportedDriver))
                SetFieldValue(Of InsCollection(Of AutoDiscoveryTransmissionImportedDriver))(m_AutoDiscoveryTransmissionImportedDriver, value, "AutoDiscoveryTransmissionImportedDriver", False)
            End Set
        End Property

        Public Property AutoDiscoveryTransmissionImportedVehicle As InsCollection(Of AutoDiscoveryTransmissionImportedVehicle)
            Get
                If m_AutoDiscoveryTransmissionImportedVehicle Is Nothing Then
                    m_AutoDiscoveryTransmissionImportedVehicle = New InsCollection(Of AutoDiscoveryTransmissionImportedVehicle)()
                End If
                Return m_AutoDiscoveryTransmissionImportedVehicle
            End Get
            Set(value As InsCollection(Of AutoDiscoveryTransmissionImportedVehicle))
                SetFieldValue(Of InsCollection(Of AutoDiscoveryTransmissionImportedVehicle))(m_AutoDiscoveryTransmissionImportedVehicle, value, "AutoDiscoveryTransmissionImportedVehicle", False)
            End Set
        End Property

        ''' <summary>
        ''' Returns the stored value as is, so the result is Nothing until something assigns a
        ''' household record.
        ''' </summary>
        Public Property AutoDiscoveryTransmissionUDIHouseholdInformation As AutoDiscoveryTransmissionUDIHouseholdInformation
            Get
                Return m_AutoDiscoveryTransmissionUDIHouseholdInformation
            End Get
            Set(value As AutoDiscoveryTransmissionUDIHouseholdInformation)
                SetFieldValue(Of AutoDiscoveryTransmissionUDIHouseholdInformation)(m_AutoDiscoveryTransmissionUDIHouseholdInformation, value, "AutoDiscoveryTransmissionUDIHouseholdInformation", False)
            End Set
        End Property

        Public Property AutoDiscoveryTransmissionUDIDriverInformation As InsCollection(Of AutoDiscoveryTransmissionUDIDriverInformation)
            Get
                If m_AutoDiscoveryTransmissionUDIDriverInformation Is Nothing Then
                    m_AutoDiscoveryTransmissionUDIDriverInformation = New InsCollection(Of AutoDiscoveryTransmissionUDIDriverInformation)()
                End If
                Return m_AutoDiscoveryTransmissionUDIDriverInformation
            End Get
            Set(value As InsCollection(Of AutoDiscoveryTransmissionUDIDriverInformation))
                SetFieldValue(Of InsCollection(Of AutoDiscoveryTransmissionUDIDriverInformation))(m_AutoDiscoveryTransmissionUDIDriverInformation, value, "AutoDiscoveryTransmissionUDIDriverInformation", False)
            End Set
        End Property

        Public Property SAQImportedDriver As InsCollection(Of SAQImportedDriver)
            Get
                If m_SAQImportedDriver Is Nothing Then
                    m_SAQImportedDriver = New InsCollection(Of SAQImportedDriver)()
                End If
                Return m_SAQImportedDriver
            End Get
            Set(value As InsCollection(Of SAQImportedDriver))
                SetFieldValue(Of InsCollection(Of SAQImportedDriver))(m_SAQImportedDriver, value, "SAQImportedDriver", False)
            End Set
        End Property

        Public Property SAQImportedVehicle As InsCollection(Of SAQImportedVehicle)
            Get
                If m_SAQImportedVehicle Is Nothing Then
                    m_SAQImportedVehicle = New InsCollection(Of SAQImportedVehicle)()
                End If
                Return m_SAQImportedVehicle
            End Get
            Set(value As InsCollection(Of SAQImportedVehicle))
                SetFieldValue(Of InsCollection(Of SAQImportedVehicle))(m_SAQImportedVehicle, value, "SAQImportedVehicle", False)
            End Set
        End Property

        Public Property SAQImportedPolicy As SAQImportedPolicy
            Get
                ' The default policy is built on first read like the collections. ResetIsChanged
                ' is then called on the new instance so it starts with its changed state reset.
                If m_SAQImportedPolicy Is Nothing Then
                    m_SAQImportedPolicy = New SAQImportedPolicy()
                    m_SAQImportedPolicy.ResetIsChanged()
                End If
                Return m_SAQImportedPolicy
            End Get
            Set(value As SAQImportedPolicy)
                SetFieldValue(Of SAQImportedPolicy)(m_SAQImportedPolicy, value, "SAQImportedPolicy", False)
            End Set
        End Property

        ''' <summary>
        ''' Built once and cached in m_Children. It is seeded with MyBase.Children so base-class
        ''' entries are kept, then gets seven entries here. Each entry's getter runs the public
        ''' property, so walking the children creates any empty collections and the default
        ''' SAQImportedPolicy. Each entry's setter runs the public setter, so assignments still go
        ''' through SetFieldValue.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of AutoDiscoveryTransmission)(MyBase.Children)
                    m_Children.Add(Of InsCollection(Of AutoDiscoveryTransmissionImportedDriver))("AutoDiscoveryTransmissionImportedDriver", Function(x) x.AutoDiscoveryTransmissionImportedDriver, Sub(x, y) x.AutoDiscoveryTransmissionImportedDriver = y)
                    m_Children.Add(Of InsCollection(Of AutoDiscoveryTransmissionImportedVehicle))("AutoDiscoveryTransmissionImportedVehicle", Function(x) x.AutoDiscoveryTransmissionImportedVehicle, Sub(x, y) x.AutoDiscoveryTransmissionImportedVehicle = y)
                    m_Children.Add(Of AutoDiscoveryTransmissionUDIHouseholdInformation)("AutoDiscoveryTransmissionUDIHouseholdInformation", Function(x) x.AutoDiscoveryTransmissionUDIHouseholdInformation, Sub(x, y) x.AutoDiscoveryTransmissionUDIHouseholdInformation = y)
                    m_Children.Add(Of InsCollection(Of AutoDiscoveryTransmissionUDIDriverInformation))("AutoDiscoveryTransmissionUDIDriverInformation", Function(x) x.AutoDiscoveryTransmissionUDIDriverInformation, Sub(x, y) x.AutoDiscoveryTransmissionUDIDriverInformation = y)
                    m_Children.Add(Of InsCollection(Of SAQImportedDriver))("SAQImportedDriver", Function(x) x.SAQImportedDriver, Sub(x, y) x.SAQImportedDriver = y)
                    m_Children.Add(Of InsCollection(Of SAQImportedVehicle))("SAQImportedVehicle", Function(x) x.SAQImportedVehicle, Sub(x, y) x.SAQImportedVehicle = y)
                    m_Children.Add(Of SAQImportedPolicy)("SAQImportedPolicy", Function(x) x.SAQImportedPolicy, Sub(x, y) x.SAQImportedPolicy = y)
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Runs just before writing. IsNullOrWhiteSpace also catches whitespace-only values: "   "
        ''' in m_ReferenceNumber becomes Nothing and, with EmitDefaultValue False, is not emitted at
        ''' all. The fields are assigned directly, bypassing SetFieldValue.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_TransactionIdentifier) Then m_TransactionIdentifier = Nothing
            If String.IsNullOrWhiteSpace(m_OrderedOn) Then m_OrderedOn = Nothing
            If String.IsNullOrWhiteSpace(m_ReferenceNumber) Then m_ReferenceNumber = Nothing
            If String.IsNullOrWhiteSpace(m_VinStatusCode) Then m_VinStatusCode = Nothing
            If String.IsNullOrWhiteSpace(m_VinStatusMessage) Then m_VinStatusMessage = Nothing
        End Sub

        ''' <summary>
        ''' Puts String.Empty back after writing so the in-memory object again meets the
        ''' never-Nothing rule. A value that was whitespace-only, such as "   ", comes back as
        ''' String.Empty rather than its old text.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_TransactionIdentifier Is Nothing Then m_TransactionIdentifier = String.Empty
            If m_OrderedOn Is Nothing Then m_OrderedOn = String.Empty
            If m_ReferenceNumber Is Nothing Then m_ReferenceNumber = String.Empty
            If m_VinStatusCode Is Nothing Then m_VinStatusCode = String.Empty
            If m_VinStatusMessage Is Nothing Then m_VinStatusMessage = String.Empty
        End Sub

        ''' <summary>
        ''' The data-contract serializer does not run the field initializers, so any string member
        ''' missing from the input is left Nothing. This restores String.Empty for each of the five
        ''' string fields before the object is used.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_TransactionIdentifier Is Nothing Then m_TransactionIdentifier = String.Empty
            If m_OrderedOn Is Nothing Then m_OrderedOn = String.Empty
            If m_ReferenceNumber Is Nothing Then m_ReferenceNumber = String.Empty
            If m_VinStatusCode Is Nothing Then m_VinStatusCode = String.Empty
            If m_VinStatusMessage Is Nothing Then m_VinStatusMessage = String.Empty
        End Sub

    End Class
End Namespace
