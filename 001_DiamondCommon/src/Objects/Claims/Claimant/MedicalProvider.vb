Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Claimant
   ''' <summary>Represents a Medical Provider connected to a claim.</summary>
   <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
    DataTable("connection_company", MedicalProvider.DBTable, "medicalprovider_id", New String() {"medicalprovider_id"}),
    Entity("MedicalProviderNameLink", "MedicalProviderAddressLink", "MedicalProviderPhoneLink", "MedicalProviderEmailLink", True, False, False, False, False)>
   Public Class MedicalProvider
      Inherits ClaimEntity
#Region " Constants "
      '****************************************************************
      '*  If anything changes in here, then you need to look at the   *
      '*  ClaimantInformation object and update functionality there.  *
      '****************************************************************
      Friend Const DBTable As String = "MedicalProvider"
#End Region

#Region " Data Members "
      ''' <summary>
      ''' Primary key, the key column named in the DataTable attribute. MedicalFacility carries the
      ''' same column name as its link back to this provider.
      ''' </summary>
      <DataMember(Name:="MedicalProviderId", EmitDefaultValue:=False), DataField("medicalprovider_id")>
      Protected m_MedicalProviderId As IdValue
      <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False), DataField("claimpayee_id")>
      Protected m_ClaimPayeeId As Integer
      <DataMember(Name:="ListName", EmitDefaultValue:=False), DataField("display_name", True)>
      Protected m_ListName As String
      <DataMember(Name:="ListAddress", EmitDefaultValue:=False), DataField("display_address", True)>
      Protected m_ListAddress As String
      ''' <summary>
      ''' With EmitDefaultValue:=False, a False value is not written for Enabled or WorkComp. The
      ''' receiver gets the Boolean default, which is also False, so the value still round-trips.
      ''' </summary>
      <DataMember(Name:="Enabled", EmitDefaultValue:=False), DataField("enabled")>
      Protected m_Enabled As Boolean
      <DataMember(Name:="WorkComp", EmitDefaultValue:=False), DataField("work_comp")>
      Protected m_WorkComp As Boolean
#End Region

#Region " Properties "
      ''' <summary>Gets or sets the Medical Provider's Unique Identifier.</summary>
      ''' <value>The unique identifier for the MedicalProvider as an <see cref="IdValue" />.</value>
      Public Property MedicalProviderId As IdValue
         Get
            ' Created on first read, so the getter never returns Nothing. Until then the field is
            ' Nothing and is left out when serialized.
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

      ''' <summary>Gets or sets the name of the Medical Provider.</summary>
      ''' <value>The Medical Provider name as a <see cref="String" />.</value>
      ''' <remarks>
      '''   Automatically pulls the formatted display name to be treated as the name.  Use .Name.Full to get the full
      '''   formatted name.
      ''' </remarks>
      Public Property ListName As String
         Get
            ' Only Nothing falls back to Name.DisplayName, and the fallback goes through the
            ' setter. The serialization hooks turn Nothing into String.Empty, so after a serialize
            ' or deserialize pass the fallback is skipped and an empty name is returned.
            If m_ListName Is Nothing Then ListName = Name.DisplayName
            Return m_ListName
         End Get
         Set(value As String)
            SetFieldValue(m_ListName, value, "ListName", True)
         End Set
      End Property

      ''' <summary> Gets or sets the address of the Medical Provider.</summary>
      ''' <value>The Medical Provider address as an <see cref="String" />.</value>
      ''' <remarks>
      '''   Automatically pulls the formatted display address to be treated as the address.  Use .Address.FullAddress to
      '''   get the full formatted address.
      ''' </remarks>
      Public Property ListAddress As String
         Get
            ' Same as ListName: only Nothing falls back to Address.DisplayAddress.
            If m_ListAddress Is Nothing Then ListAddress = Address.DisplayAddress
            Return m_ListAddress
         End Get
         Set(value As String)
            SetFieldValue(m_ListAddress, value, "ListAddress", True)
         End Set
      End Property

      ''' <summary>Gets or sets whether or not the <see cref="MedicalProvider" /> is enabled.</summary>
      ''' <value>
      '''   A <see cref="Boolean" /> denoting whether or not the <see cref="MedicalProvider" /> is enabled.  <c>true</c> if the
      '''   <see cref="MedicalProvider" /> is enabled; otherwise <c>false</c>.
      ''' </value>
      Public Property Enabled As Boolean
         Get
            Return m_Enabled
         End Get
         Set(value As Boolean)
            SetFieldValue(m_Enabled, value, "Enabled", True)
         End Set
      End Property

      ''' <summary>Gets or sets whether or not the <see cref="MedicalProvider" /> is allowed for workers comp.</summary>
      ''' <value>
      '''   A <see cref="Boolean" /> denoting whether or not the <see cref="MedicalProvider" /> is allowed for workers comp.  <c>
      '''   true</c> if the <see cref="MedicalProvider" /> is allowed for workers comp; otherwise <c>false</c>.
      ''' </value>
      Public Property WorkComp As Boolean
         Get
            Return m_WorkComp
         End Get
         Set(value As Boolean)
            SetFieldValue(m_WorkComp, value, "WorkComp", True)
         End Set
      End Property
#End Region

#Region " Constructors and Initialization "
      Public Sub New()
      End Sub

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
         ' Whitespace-only values become Nothing so they are left out of the payload. A name of "
         ' " is not sent at all.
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
         ' Puts String.Empty back after the write. A field that was Nothing or whitespace before
         ' ends up as "", so any original whitespace is lost.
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
         ' Omitted members arrive as Nothing. String.Empty here matches the sender's state after
         ' its write.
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
