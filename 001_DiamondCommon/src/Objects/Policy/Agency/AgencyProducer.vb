' Models an agency producer as an Entity with column-mapped fields, a lazily created spouse and a
' lazily created list of licenses. Both the spouse and the licenses are registered in a Children
' registry built on top of the base class's, and both getters create an object on first read, so
' the registry never sees Nothing. A few members, such as the workflow queue and policy fields,
' carry only a data contract name and no column mapping. Serialization callbacks drop a blank
' code, license number or national producer number from data contract output, then restore each as
' an empty string after writing and after reading.
Imports System.Runtime.Serialization

Namespace Objects.Policy.Agency
#Region "AgencyProducer Object"
<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<Attributes.DataTable("Connection_Company", "AgencyProducer", "agencyproducer_id", "agencyproducer_id")>
<Attributes.Entity("agencyProducernamelink", "agencyProduceraddresslink", "agencyProducerPhonelink", "agencyProducerEmaillink", True, False, False, False, False)>
<KnownType(GetType(ProducerLicense))>
Partial Public Class AgencyProducer
    Inherits Entity

#Region " Class Member Declarations "

    <Attributes.DataField("agency_id"), DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Protected m_AgencyId As Int32

    <Attributes.DataField("agencyproducer_id"), DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)> Protected m_AgencyProducerId As Int32
    <Attributes.DataField("code"), DataMember(Name:="ProducerCode", EmitDefaultValue:=False)> Protected m_ProducerCode As String
    <Attributes.DataField("insurancelicensenumber"), DataMember(Name:="InsuranceLicenseNumber", EmitDefaultValue:=False)> Protected m_InsuranceLicenseNumber As String
    ''' <summary>
    ''' Unlike the other fields, this one is private and has no column mapping; the spouse travels
    ''' only as a data contract member and as a child in the Children registry.
    ''' </summary>
    <DataMember(Name:="Spouse", EmitDefaultValue:=False)> Private m_Spouse As AgencyProducerSpouse
    <Attributes.DataField("primary_agency_contact"), DataMember(Name:="IsPrimaryContact", EmitDefaultValue:=False)> Protected m_IsPrimaryContact As Boolean
    <Attributes.DataField("status"), DataMember(Name:="Status", EmitDefaultValue:=False)> Protected m_Status As Boolean
    ''' <summary>
    ''' These are plain Date fields with EmitDefaultValue False, so an unset date, which is the
    ''' default DateTime, is omitted from output and reads back as that same default. The callbacks
    ''' do not touch these dates.
    ''' </summary>
    <Attributes.DataField("appointed_date"), DataMember(Name:="AppointedDate", EmitDefaultValue:=False)> Protected m_AppointedDate As Date
    <Attributes.DataField("terminated_date"), DataMember(Name:="TerminatedDate", EmitDefaultValue:=False)> Protected m_TerminatedDate As Date
    <Attributes.DataField("national_producer_number"), DataMember(Name:="NationalProducerNumber", EmitDefaultValue:=False)> Protected m_NationalProducerNumber As String
    <Attributes.DataField("is_licensed"), DataMember(Name:="IsLicensed", EmitDefaultValue:=False)> Protected m_IsLicensed As Boolean
    <Attributes.DataField("is_licensed_multi_state"), DataMember(Name:="IsLicensedMultiState", EmitDefaultValue:=False)> Protected m_IsLicensedMultiState As Boolean
    <Attributes.DataField("is_added_agency_web"), DataMember(Name:="IsAddedAgencyWeb", EmitDefaultValue:=False)> Protected m_IsAddedAgencyWeb As Boolean
    ''' <summary>
    ''' This field and the two policy fields below have no DataField attribute, so they have no
    ''' column mapping and are carried only through the data contract.
    ''' </summary>
    <DataMember(Name:="WorkflowQueueIdToSendDiaryTo", EmitDefaultValue:=False)> Protected m_WorkflowQueueIdToSendDiaryTo As Integer
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Protected m_PolicyImageNum As Integer
    ''' <summary>
    ''' This is stored as a Byte, and its setter is the only one that calls SetFieldValue2 instead
    ''' of SetFieldValue.
    ''' </summary>
    <Attributes.DataField("agencyproducertype_id"), DataMember(Name:="AgencyProducerTypeId", EmitDefaultValue:=False)> Protected m_AgencyProducerTypeId As Byte


#End Region

#Region " Properties "

    Public Property AgencyId() As Integer
        Get
            Return m_AgencyId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_AgencyId, value, "AgencyId", True)
        End Set
    End Property

    Public Property AgencyProducerId() As Integer
        Get
            Return m_AgencyProducerId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_AgencyProducerId, value, "AgencyProducerId", True)
        End Set
    End Property

    Public Property ProducerCode() As String
        Get
            Return m_ProducerCode
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_ProducerCode, value, "ProducerCode", True)
        End Set
    End Property

    Public Property InsuranceLicenseNumber() As String
        Get
            Return m_InsuranceLicenseNumber
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_InsuranceLicenseNumber, value, "InsuranceLicenseNumber", True)
        End Set
    End Property

    Public Property Spouse() As AgencyProducerSpouse
        Get
            ' A missing spouse is created on first read, and ResetIsChanged is called on it before
            ' it is returned, so merely reading Spouse stores a new object in m_Spouse.
            If m_Spouse Is Nothing Then
                m_Spouse = New AgencyProducerSpouse()
                m_Spouse.ResetIsChanged()
            End If
            Return m_Spouse
        End Get
        Set(ByVal value As AgencyProducerSpouse)
            ' This passes False, as the collection setters do. It then stamps NameAddressSourceId
            ' with NameAddressSource.AgencyProducerSpouse on any non-Nothing spouse, including one
            ' assigned through the Children setter. Assigning Nothing skips the stamp, and the
            ' next Get creates a fresh spouse.
            SetFieldValue(m_Spouse, value, "Spouse", False)
            If m_Spouse IsNot Nothing Then
                m_Spouse.NameAddressSourceId = Diamond.Common.Enums.NameAddressSource.AgencyProducerSpouse
            End If
        End Set
    End Property
    Public ReadOnly Property SpouseName() As String
        Get
            Dim retVal As String = String.Empty
            ' Reading Spouse runs the lazy getter, so this test always passes, and a producer with
            ' no spouse gets one created and stored just by reading SpouseName.
            If Spouse IsNot Nothing Then
                retVal = Spouse.DisplayName
            End If
            Return retVal
        End Get
    End Property
    Public Property IsPrimaryContact() As Boolean
        Get
            Return m_IsPrimaryContact
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_IsPrimaryContact, value, "IsPrimaryContact", True)
        End Set
    End Property

    Public Property Status() As Boolean
        Get
            Return m_Status
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_Status, value, "Status", True)
        End Set
    End Property

    Public Property AppointedDate() As Date
        Get
            Return m_AppointedDate
        End Get
        Set(ByVal value As Date)
            SetFieldValue(m_AppointedDate, value, "AppointedDate", True)
        End Set
    End Property

    Public Property TerminatedDate() As Date
        Get
            Return m_TerminatedDate
        End Get
        Set(ByVal value As Date)
            SetFieldValue(m_TerminatedDate, value, "TerminatedDate", True)
        End Set
    End Property

    Public Property NationalProducerNumber() As String
        Get
            Return m_NationalProducerNumber
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_NationalProducerNumber, value, "NationalProducerNumber", True)
        End Set
    End Property


    Public Property Licenses() As InsCollection(Of ProducerLicense)
        Get
            ' The collection is created on first read and kept, so Licenses never returns Nothing.
            ' ProducerLicense is also listed as a known type on the class.
            If m_Licenses Is Nothing Then m_Licenses = New InsCollection(Of ProducerLicense)()
            Return m_Licenses
        End Get
        Set(ByVal value As InsCollection(Of ProducerLicense))
            ' Assigning Nothing stores Nothing, but the next read replaces it with an empty
            ' collection.
            SetFieldValue(m_Licenses, value, "Licenses", False)
        End Set
    End Property


    Public Property IsLicensed() As Boolean
        Get
            Return m_IsLicensed
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_IsLicensed, value, "IsLicensed", True)
        End Set
    End Property

    Public Property IsLicensedMultiState() As Boolean
        Get
            Return m_IsLicensedMultiState
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_IsLicensedMultiState, value, "IsLicensedMultiState", True)
        End Set
    End Property

    Public Property IsAddedAgencyWeb() As Boolean
        Get
            Return m_IsAddedAgencyWeb
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_IsAddedAgencyWeb, value, "IsAddedAgencyWeb", True)
        End Set
    End Property

    Public Property WorkflowQueueIdToSendDiaryTo() As Integer
        Get
            Return m_WorkflowQueueIdToSendDiaryTo
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_WorkflowQueueIdToSendDiaryTo, value, "WorkflowQueueIdToSendDiaryTo", True)
        End Set
    End Property

    Public Property PolicyId() As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PolicyId, value, "PolicyId", True)
        End Set
    End Property

    Public Property PolicyImageNum() As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
        End Set
    End Property

    Public Property AgencyProducerTypeId As Byte
        Get
            Return m_AgencyProducerTypeId
        End Get
        Set(ByVal value As Byte)
            SetFieldValue2(m_AgencyProducerTypeId, value, "AgencyProducerTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' This field is not serialized, so it is Nothing after deserialization and the Children getter
    ''' rebuilds it on first use.
    ''' </summary>
    <System.NonSerialized()> Private m_Children As Children(Of AgencyProducer)
    <DataMember(Name:="Licenses", EmitDefaultValue:=False)>
    Protected m_Licenses As InsCollection(Of ProducerLicense)
    Public Overrides ReadOnly Property Children() As Children
        Get
            If m_Children Is Nothing Then
                ' The registry is built once per instance on top of MyBase.Children, adding the
                ' spouse and the licenses. Because both registered getters use the lazy
                ' properties, walking the children creates a spouse and an empty license list if
                ' none existed.
                m_Children = New Children(Of AgencyProducer)(MyBase.Children)
                m_Children.Add(Of AgencyProducerSpouse)("Spouse", Function(x) x.Spouse, Sub(x, y) x.Spouse = y)
                m_Children.Add(Of InsCollection(Of ProducerLicense))("Licenses", Function(x) x.Licenses, Sub(x, y) x.Licenses = y)

            End If
            Return m_Children
        End Get
    End Property

#End Region

#Region " De/Serialization Events "

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)

        ' Only these three strings are normalized: blank or whitespace-only values become Nothing
        ' so that EmitDefaultValue False leaves them out. For example, a ProducerCode of one space
        ' is not written.
        If String.IsNullOrWhiteSpace(m_ProducerCode) Then m_ProducerCode = Nothing
        If String.IsNullOrWhiteSpace(m_InsuranceLicenseNumber) Then m_InsuranceLicenseNumber = Nothing
        If String.IsNullOrWhiteSpace(m_NationalProducerNumber) Then m_NationalProducerNumber = Nothing

    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)


        ' This restores Nothing to String.Empty after the write, so a whitespace-only value such
        ' as one space ends up as an empty string rather than its original text.
        If m_ProducerCode Is Nothing Then m_ProducerCode = String.Empty
        If m_InsuranceLicenseNumber Is Nothing Then m_InsuranceLicenseNumber = String.Empty
        If m_NationalProducerNumber Is Nothing Then m_NationalProducerNumber = String.Empty

    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)


        ' Fields missing from the incoming data are left Nothing, and these lines make the three
        ' strings empty instead.
        If m_ProducerCode Is Nothing Then m_ProducerCode = String.Empty
        If m_InsuranceLicenseNumber Is Nothing Then m_InsuranceLicenseNumber = String.Empty
        If m_NationalProducerNumber Is Nothing Then m_NationalProducerNumber = String.Empty

    End Sub

#End Region

End Class

''' <summary>
''' This class declares no members of its own, so all its data comes from Entity. It gives the
''' spouse a separate data contract type, which the Spouse setter tags with its source id.
''' </summary>
<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class AgencyProducerSpouse
    Inherits Entity

End Class
#End Region
End Namespace
