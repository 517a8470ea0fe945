Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Claimant
   ''' <summary>
   '''   Represents a Medical Facility.
   ''' </summary>
   ''' <remarks>
   '''   MedicalFacility is a loosely coupled entity.  The Medical Facility itself has no service, it is facilitated
   '''   through a medical provider.
   ''' </remarks>
   <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
    DataTable("connection_company", MedicalFacility.DBTable, "medicalfacility_id", New String() {"medicalfacility_id"}),
    Entity("MedicalFacilityNameLink", "MedicalFacilityAddressLink", "MedicalFacilityPhoneLink", "MedicalFacilityEmailLink", True, False, False, False, False)>
   Public Class MedicalFacility
      Inherits ClaimEntity

#Region " Constants "
      '****************************************************************
      '*  If anything changes in here, then you need to look at the   *
      '*  ClaimantInformation object and update functionality there.  *
      '****************************************************************
      Friend Const DBTable As String = "MedicalFacility"
#End Region

#Region " Data Members "
      ''' <summary>
      ''' Primary key. It matches the key column named in the DataTable attribute on the class, so
      ''' renaming one means renaming the other.
      ''' </summary>
      <DataMember(Name:="MedicalFacilityId", EmitDefaultValue:=False), DataField("medicalfacility_id")>
      Protected m_MedicalFacilityId As IdValue
      ''' <summary>
      ''' Link to the owning MedicalProvider. That provider uses the same column name as its own
      ''' primary key.
      ''' </summary>
      <DataMember(Name:="MedicalProviderId", EmitDefaultValue:=False), DataField("medicalprovider_id", True)>
      Protected m_MedicalProviderId As IdValue
      <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False), DataField("claimpayee_id")>
      Protected m_ClaimPayeeId As Integer
      <DataMember(Name:="ListName", EmitDefaultValue:=False), DataField("display_name", True)>
      Protected m_ListName As String
      <DataMember(Name:="ListAddress", EmitDefaultValue:=False), DataField("display_address", True)>
      Protected m_ListAddress As String
      <DataMember(Name:="Enabled", EmitDefaultValue:=False), DataField("enabled")>
      Protected m_Enabled As Boolean
#End Region

#Region " Properties "
      ''' <summary>Gets or sets the Medical Facility's Unique Identifier.</summary>
      ''' <value>
      '''   The unique identifier for the <see cref="MedicalFacility" /> as an <see cref="IdValue" />.
      ''' </value>
      ''' <remarks>
      '''   The MedicalFacilityId is the primary key for a <see cref="MedicalFacility" />.  When you set the id value,
      '''   all references in the object to the <see cref="MedicalFacilityId" /> will be updated to the new value.
      '''   <para>This is an <see cref="IdValue" /></para>
      ''' </remarks>
      Public Property MedicalFacilityId As IdValue
         Get
            ' Created on first read, so the getter never returns Nothing. Until then the field
            ' stays Nothing, and with EmitDefaultValue:=False it is left out of the serialized
            ' form.
            If m_MedicalFacilityId Is Nothing Then m_MedicalFacilityId = New IdValue
            Return m_MedicalFacilityId
         End Get
         Set(value As IdValue)
            SetFieldValue(m_MedicalFacilityId, value, "MedicalFacilityId", True)
         End Set
      End Property

      ''' <summary>Gets or sets the Owning Medical Provider's Unique Identifier.</summary>
      ''' <value>The unique identifier for the owning <see cref="MedicalProvider" /> as an <see cref="IdValue" />.</value>
      ''' <remarks>
      '''   Marked as a link.
      ''' </remarks>
      Public Property MedicalProviderId As IdValue
         Get
            If m_MedicalProviderId Is Nothing Then m_MedicalProviderId = New IdValue
            Return m_MedicalProviderId
         End Get
         Set(value As IdValue)
            SetFieldValue(m_MedicalProviderId, value, "MedicalProviderId", True)
         End Set
      End Property

      ''' <summary>Gets or sets the Claim Payee's Unique Identifier.</summary>
      ''' <value>The unique identifier of the linked <see cref="ClaimPayee" /> as an <see cref="Integer" />.</value>
      Public Property ClaimPayeeId As Integer
         Get
            Return m_ClaimPayeeId
         End Get
         Set(value As Integer)
            SetFieldValue(m_ClaimPayeeId, value, "ClaimPayeeId", True)
         End Set
      End Property

      ''' <summary>Gets or sets the name of the Medical Facility.</summary>
      ''' <value>The Medical Facility name as a <see cref="String" />.</value>
      ''' <remarks>
      '''   Automatically pulls the formatted display name to be treated as the name.  Use .Name.Full to get the full
      '''   formatted name.
      ''' </remarks>
      Public Property ListName As String
         Get
            ' Only Nothing triggers the fallback; an empty string is returned as is. The fallback
            ' assigns through the property, so it goes through SetFieldValue like any other set.
            ' After a serialize or deserialize pass the field holds String.Empty, not Nothing, so
            ' this fallback no longer runs on that instance.
            If m_ListName Is Nothing Then ListName = Name.DisplayName
            Return m_ListName
         End Get
         Set(value As String)
            SetFieldValue(m_ListName, value, "ListName", True)
         End Set
      End Property

      ''' <summary>Gets or sets the address of the Medical Facility.</summary>
      ''' <value>The Medical Facility address as an <see cref="String" />.</value>
      ''' <remarks>
      '''   Automatically pulls the formatted display address to be treated as the address.  Use .Address.FullAddress to
      '''   get the full formatted address.
      ''' </remarks>
      Public Property ListAddress As String
         Get
            ' Same rule as ListName: only Nothing falls back to Address.DisplayAddress, and the
            ' fallback goes through the setter.
            If m_ListAddress Is Nothing Then ListAddress = Address.DisplayAddress
            Return m_ListAddress
         End Get
         Set(value As String)
            SetFieldValue(m_ListAddress, value, "ListAddress", True)
         End Set
      End Property

      ''' <summary>Gets or sets whether or not the <see cref="MedicalFacility" /> is enabled.</summary>
      ''' <value>
      '''   A <see cref="Boolean" /> denoting whether or not the <see cref="MedicalFacility" /> is enabled.  <c>true</c>
      '''   if the <see cref="MedicalFacility" /> is enabled; otherwise <c>false</c>.
      ''' </value>
      Public Property Enabled As Boolean
         Get
            Return m_Enabled
         End Get
         Set(value As Boolean)
            SetFieldValue(m_Enabled, value, "Enabled", True)
         End Set
      End Property
#End Region

#Region " Serialization "
      '*****************************************************************************
      '**  ATTENTION!!! If you change anything here that affects serialization    **
      '**  then PLEASE notify any other developers so they do not pull changes    **
      '**  until you can manually merge your changes into their files.            **
      '*****************************************************************************
      ''' <summary>Automatically invoked before serialization.  Do not call directly.</summary>
      ''' <param name="context">The <see cref="StreamingContext" /> for the serializer.</param>
      ''' <remarks>
      '''   This method is called during serialization, before the object is serialized.  Do not call it directly.
      '''   <note>Any changes in here can effect deserialization.</note>
      ''' </remarks>
      <OnSerializing>
      Friend Sub OnSerializingMethod(context As StreamingContext)
         ' Blank or whitespace-only names and addresses are set to Nothing so that
         ' EmitDefaultValue:=False leaves them out of the payload. For example, a name of "   " is
         ' not written at all.
         If String.IsNullOrWhiteSpace(m_ListName) Then
            m_ListName = Nothing
         End If
         If String.IsNullOrWhiteSpace(m_ListAddress) Then
            m_ListAddress = Nothing
         End If
      End Sub

      ''' <summary>Automatically invoked after serialization.  Do not call directly.</summary>
      ''' <param name="context">The <see cref="StreamingContext" /> for the serializer.</param>
      ''' <remarks>
      '''   This method is called during serialization, after the object is serialized.  Do not call it directly.
      '''   <note>Any changes in here can effect deserialization.</note>
      ''' </remarks>
      <OnSerialized>
      Friend Sub OnSerializedMethod(context As StreamingContext)
         ' Restores the in-memory value after the write. A field that was Nothing before
         ' serializing also becomes String.Empty here. Whitespace is not brought back: "  "
         ' becomes Nothing for the write and "" afterwards.
         If m_ListName Is Nothing Then
            m_ListName = String.Empty
         End If
         If m_ListAddress Is Nothing Then
            m_ListAddress = String.Empty
         End If
      End Sub

      ''' <summary>Automatically invoked after deserialization.  Do not call directly.</summary>
      ''' <param name="context">The <see cref="StreamingContext" /> for the serializer.</param>
      ''' <remarks>
      '''   This method is called during deserialization, after the object is deserialized.  Do not call it directly.
      '''   <note>Any changes in here can effect serialization.</note>
      ''' </remarks>
      <OnDeserialized>
      Friend Sub OnDeserializedMethod(context As StreamingContext)
         ' Members the writer left out arrive as Nothing. Setting them to String.Empty gives the
         ' deserialized object the same state the sender has after its own write.
         If m_ListName Is Nothing Then
            m_ListName = String.Empty
         End If
         If m_ListAddress Is Nothing Then
            m_ListAddress = String.Empty
         End If
      End Sub
#End Region
   End Class
End Namespace
