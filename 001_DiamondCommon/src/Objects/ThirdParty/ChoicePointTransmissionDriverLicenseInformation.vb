' Holds one set of driver-license details for a unit and names its own
' ChoicePointTransmissionDriverLicenseInformation_id column in the DataTable attribute. Its
' integer ids, two InsDateTime dates and three strings are each mapped to a column by DataField
' and to a contract member by DataMember, and every write goes through the inherited SetFieldValue
' along with the property name. Three serialization hooks keep blank values out of the output:
' OnSerializing turns blank strings and empty dates into Nothing, and the serializer then omits
' them because EmitDefaultValue is False. OnSerialized afterwards returns them to empty so the
' live object holds empty values again, and OnDeserialized gives the same empty values to members
' that were absent from the incoming data.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Objects.ThirdParty

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "ChoicePointTransmissionDriverLicenseInformation", "ChoicePointTransmissionDriverLicenseInformation_id", New String() {"ChoicePointTransmissionDriverLicenseInformation_id"})> _
    <DataFieldMissing(New String() {"detailstatuscode_id", "added_date"})>
    Public Class ChoicePointTransmissionDriverLicenseInformation
        Inherits InsPolicyEntity

        ''' <summary>
        ''' This id is also the third DataTable argument and the only entry in that attribute's
        ''' column array.
        ''' </summary>
        <DataField("ChoicePointTransmissionDriverLicenseInformation_id")>
        <DataMember(Name:="ChoicePointTransmissionDriverLicenseInformationID", EmitDefaultValue:=False)>
        Protected m_ChoicePointTransmissionDriverLicenseInformationID As Integer
        Public Property ChoicePointTransmissionDriverLicenseInformationID() As Integer
            Get
                Return m_ChoicePointTransmissionDriverLicenseInformationID
            End Get
            Set(value As Integer)
                SetFieldValue(m_ChoicePointTransmissionDriverLicenseInformationID, value, NameOf(ChoicePointTransmissionDriverLicenseInformationID))
            End Set
        End Property

        <DataField("unit_num")>
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
        Protected m_UnitNum As Integer
        Public Property UnitNum() As Integer
            Get
                Return m_UnitNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_UnitNum, value, NameOf(UnitNum))
            End Set
        End Property

        <DataField("choicepointtransmission_num")>
        <DataMember(Name:="ChoicepointTransmissionNum", EmitDefaultValue:=False)>
        Protected m_ChoicepointTransmissionNum As Integer
        Public Property ChoicepointTransmissionNum() As Integer
            Get
                Return m_ChoicepointTransmissionNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_ChoicepointTransmissionNum, value, NameOf(ChoicepointTransmissionNum))
            End Set
        End Property

        <DataField("thirdpartytype_id")>
        <DataMember(Name:="ThirdPartyTypeID", EmitDefaultValue:=False)>
        Protected m_ThirdPartyTypeID As Integer
        Public Property ThirdPartyTypeID() As Integer
            Get
                Return m_ThirdPartyTypeID
            End Get
            Set(value As Integer)
                SetFieldValue(m_ThirdPartyTypeID, value, NameOf(ThirdPartyTypeID))
            End Set
        End Property

        <DataField("issued_date")>
        <DataMember(Name:="IssuedDate", EmitDefaultValue:=False)>
        Protected m_IssuedDate As InsDateTime
        Public Property IssuedDate() As InsDateTime
            Get
                Return m_IssuedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_IssuedDate, value, NameOf(IssuedDate))
            End Set
        End Property


        <DataField("expiration_date")>
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        Protected m_ExpirationDate As InsDateTime
        Public Property ExpirationDate() As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ExpirationDate, value, NameOf(ExpirationDate))
            End Set
        End Property

        <DataField("license_class")>
        <DataMember(Name:="LicenseClass", EmitDefaultValue:=False)>
        Protected m_LicenseClass As String = String.Empty
        Public Property LicenseClass() As String
            Get
                Return m_LicenseClass
            End Get
            Set(value As String)
                SetFieldValue(m_LicenseClass, value, NameOf(LicenseClass))
            End Set
        End Property

        <DataField("restrictions")>
        <DataMember(Name:="Restrictions", EmitDefaultValue:=False)>
        Protected m_Restrictions As String = String.Empty
        Public Property Restrictions() As String
            Get
                Return m_Restrictions
            End Get
            Set(value As String)
                SetFieldValue(m_Restrictions, value, NameOf(Restrictions))
            End Set
        End Property


        <DataField("license_status")>
        <DataMember(Name:="LicenseStatus", EmitDefaultValue:=False)>
        Protected m_LicenseStatus As String = String.Empty
        Public Property LicenseStatus() As String
            Get
                Return m_LicenseStatus
            End Get
            Set(value As String)
                SetFieldValue(m_LicenseStatus, value, NameOf(LicenseStatus))
            End Set
        End Property

        <DataField("diamond_licensestatus_id")>
        <DataMember(Name:="DiamondLicenseStatusId", EmitDefaultValue:=False)>
        Protected m_DiamondLicenseStatusId As Integer
        ''' <summary>
        ''' No access modifier is given, so this property is Public like the others.
        ''' </summary>
        Property DiamondLicenseStatusId() As Integer
            Get
                Return m_DiamondLicenseStatusId
            End Get
            Set(value As Integer)
                SetFieldValue(m_DiamondLicenseStatusId, value, NameOf(DiamondLicenseStatusId))
            End Set
        End Property

        <DataField("diamond_licensetype_id")>
        <DataMember(Name:="DiamondLicenseTypeId", EmitDefaultValue:=False)>
        Protected m_DiamondLicenseTypeID As Integer
        Property DiamondLicenseTypeId() As Integer
            Get
                Return m_DiamondLicenseTypeID
            End Get
            Set(value As Integer)
                SetFieldValue(m_DiamondLicenseTypeID, value, NameOf(DiamondLicenseTypeId))
            End Set
        End Property

        ''' <summary>
        ''' Runs just before the object is written, and whitespace counts as blank: a LicenseClass
        ''' of three spaces becomes Nothing, is omitted from the output, and OnSerializedMethod then
        ''' restores it as String.Empty rather than as the spaces.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            ' need to set the value to nothing for serialiation
            If m_IssuedDate.IsEmpty Then m_IssuedDate.SetToNothing()
            If m_ExpirationDate.IsEmpty Then m_ExpirationDate.SetToNothing()
            ' IsNullOrWhiteSpace is also true for Nothing, so a field that is already Nothing is
            ' simply set to Nothing again, and each check works independently of the others.
            If String.IsNullOrWhiteSpace(m_LicenseClass) Then
                m_LicenseClass = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LicenseStatus) Then
                m_LicenseStatus = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Restrictions) Then
                m_Restrictions = Nothing
            End If


        End Sub

        ''' <summary>
        ''' Runs after the write so the object goes on holding empty values rather than Nothing;
        ''' without it, a caller reading LicenseStatus after serializing would get Nothing.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            ' the value has been serialized, set it back
            If m_IssuedDate.IsNothing Then m_IssuedDate.SetToEmpty()
            If m_ExpirationDate.IsNothing Then m_ExpirationDate.SetToEmpty()
            If m_LicenseClass Is Nothing Then
                m_LicenseClass = String.Empty
            End If
            If m_LicenseStatus Is Nothing Then
                m_LicenseStatus = String.Empty
            End If
            If m_Restrictions Is Nothing Then
                m_Restrictions = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' A member missing from the stream leaves its field Nothing, because initializers do not
        ''' run during deserialization, so each string and date is set back to empty here; integers
        ''' simply stay 0.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            ' after deserializing, set the values to their defaults (String.Empty)
            If m_IssuedDate.IsNothing Then m_IssuedDate.SetToEmpty()
            If m_ExpirationDate.IsNothing Then m_ExpirationDate.SetToEmpty()
            If m_LicenseClass Is Nothing Then
                m_LicenseClass = String.Empty
            End If
            If m_LicenseStatus Is Nothing Then
                m_LicenseStatus = String.Empty
            End If
            If m_Restrictions Is Nothing Then
                m_Restrictions = String.Empty
            End If

        End Sub

    End Class

End Namespace
