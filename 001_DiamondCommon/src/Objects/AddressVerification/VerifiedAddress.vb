' Extends the shared Address data contract with the fields a verification result adds: a firm
' name, low and high bounds for house and unit number ranges, a default highrise value, geocode
' information and peril territory entries. The string properties and the geocode property store
' their values through SetFieldValue from the base type, while the peril collection is created on
' first read. Three serialization callbacks work together around each write and read. Blank
' strings become Nothing before serializing, so EmitDefaultValue:=False leaves them out of the
' payload. After serializing or deserializing, any Nothing string is set back to String.Empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.GeoCode

Namespace Objects.AddressVerification

    ''' <summary>
    ''' KnownType lets the data contract serializer accept GeoCodeInformation in the payload.
    ''' SerializationNameSpace from _Shared gives this type the same XML namespace as
    ''' VerifiedAddressCriteria.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:=Diamond.Common.Objects.SerializationNameSpace), KnownType(GetType(Diamond.Common.Objects.GeoCode.GeoCodeInformation))>
    Public Class VerifiedAddress

        Inherits Diamond.Common.Objects.Address

#Region " Fields "
        <DataMember(EmitDefaultValue:=False, Name:="FirmName")> _
        Protected m_FirmName As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="LowEndHouseNum")> _
        Protected m_LowEndHouseNum As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="HighEndHouseNumber")> _
        Protected m_HighEndHouseNumber As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="LowUnitNum")> _
        Protected m_LowUnitNum As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="DefaultHighrise")> _
        Protected m_DefaultHighrise As String = String.Empty

        <DataMember(EmitDefaultValue:=False, Name:="HighUnitNum")> _
        Protected m_HighUnitNum As String = String.Empty

        ''' <summary>
        ''' The wire name GeoCodeInformationRecords differs from the property name
        ''' GeoCodeInformation, so anything that reads the payload by name must use the wire name.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="GeoCodeInformationRecords")> _
        Protected m_GeoCodeInformation As Diamond.Common.Objects.GeoCode.GeoCodeInformation
        <DataMember(Name:="AddressPerilInfo", EmitDefaultValue:=False)>
        Private m_AddressPerilInfo As InsCollection(Of Diamond.Common.Objects.BiPerilTerritory.AddressPerilInfo)

#End Region

#Region "Properties"
        ''' <summary>
        ''' (Nullable) The actual name of the person or Company
        ''' </summary>
        Public Property FirmName() As String
            Get
                Return m_FirmName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_FirmName, Value, NameOf(FirmName))
            End Set
        End Property

        ''' <summary>
        ''' Low House Number of a Range
        ''' </summary>
        Public Property LowEndHouseNum() As String
            Get
                Return m_LowEndHouseNum
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_LowEndHouseNum, Value, NameOf(LowEndHouseNum))
            End Set
        End Property

        ''' <summary>
        ''' High House Number of a Range
        ''' </summary>
        Public Property HighEndHouseNumber() As String
            Get
                Return m_HighEndHouseNumber
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_HighEndHouseNumber, Value, NameOf(HighEndHouseNumber))
            End Set
        End Property

        ''' <summary>
        ''' Low Unit Number of a Range
        ''' </summary>
        Public Property LowUnitNum() As String
            Get
                Return m_LowUnitNum
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_LowUnitNum, Value, NameOf(LowUnitNum))
            End Set
        End Property

        ''' <summary>
        ''' Default highrise values for conodos that do not start with one
        ''' </summary>
        Public Property DefaultHighrise() As String
            Get
                Return m_DefaultHighrise
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_DefaultHighrise, Value, NameOf(DefaultHighrise))
            End Set
        End Property

        ''' <summary>
        ''' High Unit Number of a Range
        ''' </summary>
        Public Property HighUnitNum() As String
            Get
                Return m_HighUnitNum
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_HighUnitNum, Value, NameOf(HighUnitNum))
            End Set
        End Property

        ''' <summary>
        ''' A collection of GeoCodeInformation objects
        ''' </summary>
        Public Property GeoCodeInformation() As GeoCodeInformation
            Get
                Return m_GeoCodeInformation
            End Get
            Set(ByVal Value As GeoCodeInformation)
                SetFieldValue(m_GeoCodeInformation, Value, NameOf(GeoCodeInformation), False)
            End Set
        End Property

        ''' <summary>
        ''' Reading never returns Nothing. The first read on an unset instance, or on one
        ''' deserialized without this member, stores a new empty collection that then stays on the
        ''' object. The setter assigns the field directly instead of going through SetFieldValue as
        ''' the other setters do. It accepts Nothing, which the next read replaces with an empty
        ''' collection.
        ''' </summary>
        Public Overloads Property AddressPerilInfo() As InsCollection(Of Diamond.Common.Objects.BiPerilTerritory.AddressPerilInfo)
            Get
                If (m_AddressPerilInfo Is Nothing) Then
                    m_AddressPerilInfo = New InsCollection(Of Diamond.Common.Objects.BiPerilTerritory.AddressPerilInfo)()
                End If
                Return m_AddressPerilInfo
            End Get
            Set(value As InsCollection(Of Diamond.Common.Objects.BiPerilTerritory.AddressPerilInfo))
                m_AddressPerilInfo = value
            End Set
        End Property

#End Region

#Region " Constructors "

        Public Sub New()

            MyBase.New()

        End Sub

#End Region

#Region " ISerializable & serialization support "

        ''' <summary>
        ''' Whitespace counts as blank, so a value of "  " is sent as absent and after OnSerialized
        ''' reads back as "" rather than the original spaces; serializing therefore changes the
        ''' object in memory. The geocode and peril members are not touched, and
        ''' EmitDefaultValue:=False omits them only when they are Nothing.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If (String.IsNullOrWhiteSpace(m_FirmName)) Then
                m_FirmName = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_LowEndHouseNum)) Then
                m_LowEndHouseNum = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_HighEndHouseNumber)) Then
                m_HighEndHouseNumber = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_LowUnitNum)) Then
                m_LowUnitNum = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_DefaultHighrise)) Then
                m_DefaultHighrise = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_HighUnitNum)) Then
                m_HighUnitNum = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Restores String.Empty right after the write, so code that reads the properties
        ''' afterwards never sees the Nothing values set by the blanking step.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If (m_FirmName Is Nothing) Then m_FirmName = String.Empty
            If (m_LowEndHouseNum Is Nothing) Then m_LowEndHouseNum = String.Empty
            If (m_HighEndHouseNumber Is Nothing) Then m_HighEndHouseNumber = String.Empty
            If (m_LowUnitNum Is Nothing) Then m_LowUnitNum = String.Empty
            If (m_DefaultHighrise Is Nothing) Then m_DefaultHighrise = String.Empty
            If (m_HighUnitNum Is Nothing) Then m_HighUnitNum = String.Empty
        End Sub

        ''' <summary>
        ''' Deserialization does not run field initializers, so a string member missing from the
        ''' payload leaves its field Nothing. This step restores the String.Empty default that the
        ''' initializer would have given.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If (m_FirmName Is Nothing) Then m_FirmName = String.Empty
            If (m_LowEndHouseNum Is Nothing) Then m_LowEndHouseNum = String.Empty
            If (m_HighEndHouseNumber Is Nothing) Then m_HighEndHouseNumber = String.Empty
            If (m_LowUnitNum Is Nothing) Then m_LowUnitNum = String.Empty
            If (m_DefaultHighrise Is Nothing) Then m_DefaultHighrise = String.Empty
            If (m_HighUnitNum Is Nothing) Then m_HighUnitNum = String.Empty
        End Sub

#End Region

    End Class

End Namespace
