' Maps one row of the AgencyForm table, reached through Connection_Company and keyed by agency_id
' plus agencyform_num, to an object that DataContractSerializer can send. Each stored field pairs
' a DataField column name with a DataMember wire name, and every scalar setter writes through
' SetFieldValue with propertySetsIsChanged:=True. Two child lists, additional-information rows and
' print recipients, are created on first read rather than in a constructor. The three serializer
' callbacks work together around each write: blank strings become Nothing just before serializing,
' and are set back to empty strings afterwards and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects

Namespace Objects.Printing
#Region " InsTableObject "

  ''' <summary>
  ''' The key array lists agency_id and agencyform_num, the same pair
  ''' AgencyFormAdditionalInformation repeats at the front of its own four-column key. The third
  ''' DataTable argument is empty here, whereas EmailTemplateHistory fills it with its id column.
  ''' The KnownType entries let DataContractSerializer resolve the element types held in
  ''' AgencyFormAdditionalInfos and PrintRecipients.
  ''' </summary>
  <Serializable()>
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  <DataTable("Connection_Company", "AgencyForm", "", New String() {"agency_id", "agencyform_num"})>
  <KnownType(GetType(AgencyFormAdditionalInformation))>
  <KnownType(GetType(PrintRecipient))>
  Public Class AgencyForm
    Inherits InsTableObject

#Region " Class Implementation "

    ''' <summary>
    ''' With EmitDefaultValue:=False the serializer leaves out any Int32 member that is 0 and any
    ''' Boolean that is False, so a receiver sees those values only as missing elements.
    ''' </summary>
    <DataField("agency_id")>
    <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
    Protected m_AgencyID As Int32

    <DataField("agencyform_num")>
    <DataMember(Name:="AgencyFormNum", EmitDefaultValue:=False)>
    Protected m_AgencyFormNum As Int32

    <DataField("formversion_id")>
    <DataMember(Name:="FormVersionId", EmitDefaultValue:=False)>
    Protected m_FormVersionId As Int32

    <DataField("suppress_print")>
    <DataMember(Name:="SuppressPrint", EmitDefaultValue:=False)>
    Protected m_SuppressPrint As Boolean

    <DataField("processed")>
    <DataMember(Name:="Processed", EmitDefaultValue:=False)>
    Protected m_Processed As Boolean

    ''' <summary>
    ''' printxmlagency_id and, further down, printtype_id are the two key columns of
    ''' PrintFormXMLAgency.
    ''' </summary>
    <DataField("printxmlagency_id")>
    <DataMember(Name:="PrintXMLAgencyId", EmitDefaultValue:=False)>
    Protected m_PrintXMLAgencyId As Int32

    <DataField("attachment_reason")>
    <DataMember(Name:="AttachmentReason", EmitDefaultValue:=False)>
    Protected m_AttachmentReason As String

    <DataField("users_id")>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
    Protected m_UsersId As Int32

    <DataField("detailstatuscode_id")>
    <DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)>
    Protected m_DetailStatusCodeId As Int32

    ''' <summary>
    ''' form_number is the first column here given a second True argument to DataField, and it is
    ''' the only String field that the serializer callbacks do not normalise.
    ''' </summary>
    <DataField("form_number", True)>
    <DataMember(Name:="FormNumber", EmitDefaultValue:=False)>
    Protected m_FormNumber As String

#End Region

#Region " Object Model "

    Public Property AgencyID() As Int32
      Get
        Return m_AgencyID
      End Get
      Set(value As Int32)
        ' Every scalar setter in this class has this shape: the field is passed by reference
        ' together with the property name, and propertySetsIsChanged:=True.
        SetFieldValue(Of Int32)(m_AgencyID, value, "AgencyID", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property AgencyFormNum() As Int32
      Get
        Return m_AgencyFormNum
      End Get
      Set(value As Int32)
        SetFieldValue(Of Int32)(m_AgencyFormNum, value, "AgencyFormNum", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property FormVersionId() As Int32
      Get
        Return m_FormVersionId
      End Get
      Set(value As Int32)
        SetFieldValue(Of Int32)(m_FormVersionId, value, "FormVersionId", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property SuppressPrint() As Boolean
      Get
        Return m_SuppressPrint
      End Get
      Set(value As Boolean)
        SetFieldValue(Of Boolean)(m_SuppressPrint, value, "SuppressPrint", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property Processed() As Boolean
      Get
        Return m_Processed
      End Get
      Set(value As Boolean)
        SetFieldValue(Of Boolean)(m_Processed, value, "Processed", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property PrintXMLAgencyId() As Int32
      Get
        Return m_PrintXMLAgencyId
      End Get
      Set(value As Int32)
        SetFieldValue(Of Int32)(m_PrintXMLAgencyId, value, "PrintXMLAgencyId", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property AttachmentReason() As String
      Get
        Return m_AttachmentReason
      End Get
      Set(value As String)
        SetFieldValue(Of String)(m_AttachmentReason, value, "AttachmentReason", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property UsersId() As Int32
      Get
        Return m_UsersId
      End Get
      Set(value As Int32)
        SetFieldValue(Of Int32)(m_UsersId, value, "UsersId", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property DetailStatusCodeId() As Int32
      Get
        Return m_DetailStatusCodeId
      End Get
      Set(value As Int32)
        SetFieldValue(Of Int32)(m_DetailStatusCodeId, value, "DetailStatusCodeId", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property FormNumber() As String
      Get
        Return m_FormNumber
      End Get
      Set(value As String)
        SetFieldValue(Of String)(m_FormNumber, value, "FormNumber", propertySetsIsChanged:=True)
      End Set
    End Property

    ''' <summary>
    ''' XmlIgnore hides the list from XmlSerializer only; the DataMember attribute still lets
    ''' DataContractSerializer carry it.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()>
    <DataMember(Name:="AgencyFormAdditionalInfos", EmitDefaultValue:=False)>
    Public Property AgencyFormAdditionalInfos() As InsCollection(Of AgencyFormAdditionalInformation)
      Get
        ' Reading the property always yields a collection, but a read also leaves an empty,
        ' non-Nothing list behind. EmitDefaultValue:=False does not suppress that list, so it is
        ' written as an empty element.
        If m_AgencyFormAdditionalInfos Is Nothing Then m_AgencyFormAdditionalInfos = New InsCollection(Of AgencyFormAdditionalInformation)
        Return m_AgencyFormAdditionalInfos
      End Get
      Set(value As InsCollection(Of AgencyFormAdditionalInformation))
        ' Unlike every other setter in the class, this call passes no propertySetsIsChanged
        ' argument, so SetFieldValue's own default for that parameter applies.
        SetFieldValue(Of InsCollection(Of AgencyFormAdditionalInformation))(
                      m_AgencyFormAdditionalInfos, value, "AgencyFormAdditionalInfos")
      End Set
    End Property
    ''' <summary>
    ''' The backing field carries no DataMember; serialization reads and writes it through the
    ''' property above.
    ''' </summary>
    Protected m_AgencyFormAdditionalInfos As InsCollection(Of AgencyFormAdditionalInformation)

    ''' <summary>
    ''' For Date fields the default is Date.MinValue, so an unset EditionDate, NewEffectiveDate or
    ''' NewExpirationDate is omitted from the serialized form.
    ''' </summary>
    <DataField("edition_date", True)>
    <DataMember(Name:="EditionDate", EmitDefaultValue:=False)>
    Protected m_EditionDate As Date

    <DataField("new_effective_date", True)>
    <DataMember(Name:="NewEffectiveDate", EmitDefaultValue:=False)>
    Protected m_NewEffectiveDate As Date

    <DataField("new_expiration_date", True)>
    <DataMember(Name:="NewExpirationDate", EmitDefaultValue:=False)>
    Protected m_NewExpirationDate As Date

    <DataField("edition_version", True)>
    <DataMember(Name:="EditionVersion", EmitDefaultValue:=False)>
    Protected m_EditionVersion As String

    <DataField("form_description", True)>
    <DataMember(Name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As String

    <DataField("manual_form", True)>
    <DataMember(Name:="IsManualForm", EmitDefaultValue:=False)>
    Protected m_IsManualForm As Boolean

    <DataField("printtype_id", True)>
    <DataMember(Name:="PrintTypeId", EmitDefaultValue:=False)>
    Protected m_PrintTypeId As Int32

    Public Property EditionDate() As Date
      Get
        Return m_EditionDate
      End Get
      Set(value As Date)
        SetFieldValue(Of Date)(m_EditionDate, value, "EditionDate", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property NewEffectiveDate() As Date
      Get
        Return m_NewEffectiveDate
      End Get
      Set(value As Date)
        SetFieldValue(Of Date)(m_NewEffectiveDate, value, "NewEffectiveDate", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property NewExpirationDate() As Date
      Get
        Return m_NewExpirationDate
      End Get
      Set(value As Date)
        SetFieldValue(Of Date)(m_NewExpirationDate, value, "NewExpirationDate", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property EditionVersion() As String
      Get
        Return m_EditionVersion
      End Get
      Set(value As String)
        SetFieldValue(Of String)(m_EditionVersion, value, "EditionVersion", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property Description() As String
      Get
        Return m_Description
      End Get
      Set(value As String)
        SetFieldValue(Of String)(m_Description, value, "Description", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property IsManualForm() As Boolean
      Get
        Return m_IsManualForm
      End Get
      Set(value As Boolean)
        SetFieldValue(Of Boolean)(m_IsManualForm, value, "IsManualForm", propertySetsIsChanged:=True)
      End Set
    End Property

    Public Property PrintTypeId() As Int32
      Get
        Return m_PrintTypeId
      End Get
      Set(value As Int32)
        SetFieldValue(Of Int32)(m_PrintTypeId, value, "PrintTypeId", propertySetsIsChanged:=True)
      End Set
    End Property

    ''' <summary>
    ''' Unlike AgencyFormAdditionalInfos, this list has no XmlIgnore, and its setter does pass
    ''' propertySetsIsChanged:=True.
    ''' </summary>
    <DataMember(Name:="PrintRecipients", EmitDefaultValue:=False)>
    Public Property PrintRecipients() As InsCollection(Of PrintRecipient)
      Get
        ' Same lazy creation as AgencyFormAdditionalInfos, so the getter never returns Nothing.
        If m_PrintRecipients Is Nothing Then m_PrintRecipients = New InsCollection(Of PrintRecipient)
        Return m_PrintRecipients
      End Get
      Set(value As InsCollection(Of PrintRecipient))
        SetFieldValue(Of InsCollection(Of PrintRecipient))(
                      m_PrintRecipients, value, "PrintRecipients", propertySetsIsChanged:=True)
      End Set
    End Property
    Protected m_PrintRecipients As InsCollection(Of PrintRecipient)

#Region " DataContractSerializer Events "

    ''' <summary>
    ''' Runs just before writing. An AttachmentReason, Description or EditionVersion that is
    ''' Nothing, empty or whitespace becomes Nothing, so EmitDefaultValue:=False drops it; for
    ''' example, "   " produces no AttachmentReason element at all.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_AttachmentReason) Then m_AttachmentReason = Nothing
      If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
      If String.IsNullOrWhiteSpace(m_EditionVersion) Then m_EditionVersion = Nothing
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      ' Runs after writing and puts back String.Empty so callers never see Nothing. The original
      ' whitespace is not restored, so "   " before serializing ends as "".
      If m_AttachmentReason Is Nothing Then m_AttachmentReason = String.Empty
      If m_Description Is Nothing Then m_Description = String.Empty
      If m_EditionVersion Is Nothing Then m_EditionVersion = String.Empty
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      ' Members left out of the incoming data arrive as Nothing; setting them to String.Empty
      ' makes a deserialized object match one that was just serialized.
      If m_AttachmentReason Is Nothing Then m_AttachmentReason = String.Empty
      If m_Description Is Nothing Then m_Description = String.Empty
      If m_EditionVersion Is Nothing Then m_EditionVersion = String.Empty
    End Sub

#End Region

#End Region

  End Class

#End Region

End Namespace
