' Holds serializable print data objects: a recipient for a printed form, a form entry that adds
' print event, status, export and suppression fields to the policy form view along with a list of
' recipients, a stored print XML record kept as text and as compressed bytes, and a print process
' record. Every data member is written with EmitDefaultValue:=False, so default values are left
' out of the serialized payload. Each class pairs OnSerializing, OnSerialized and OnDeserialized
' callbacks. These turn blank strings, or empty InsDateTime values, into Nothing just before
' writing, then turn Nothing back into empty values after writing and after reading. As a result,
' blank values are dropped from the payload while code outside serialization sees empty values
' rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.PolicyForms
Imports Diamond.Common.Attributes

Namespace Objects.Printing

  ''' <summary>
  ''' Recipient entry held in PrintForm.PrintRecipients. Every setter routes through the inherited
  ''' SetFieldValue and passes its own property name, so a new property should follow the same
  ''' pattern.
  ''' </summary>
  <Serializable()>
  <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
  Public Class PrintRecipient
    Inherits InsObject

#Region "Here you can customize your data class..."


    ''' <summary>
    ''' EmitDefaultValue:=False means a 0 id or output type is not written, and a payload without
    ''' the element leaves the field at 0 after reading.
    ''' </summary>
    <DataMember(Name:="PrintRecipientId", EmitDefaultValue:=False)>
    Protected m_PrintRecipientId As Integer
    <DataMember(Name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As String
    <DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
    Protected m_UnitNum As String
    <DataMember(Name:="OutputTypeId", EmitDefaultValue:=False)>
    Protected m_OutputTypeId As Integer

    Public Property PrintRecipientId() As Integer
      Get
        Return m_PrintRecipientId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_PrintRecipientId, value, "PrintRecipientId")
      End Set
    End Property


    Public Property Description() As String
      Get
        Return m_Description
      End Get
      Set(ByVal value As String)
        SetFieldValue(m_Description, value, "Description")
      End Set
    End Property


    Public Property UnitNum() As String
      Get
        Return m_UnitNum
      End Get
      Set(ByVal value As String)
        SetFieldValue(m_UnitNum, value, "UnitNum")
      End Set
    End Property

    Public Property OutputTypeId As Integer
      Get
        Return m_OutputTypeId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_OutputTypeId, value, "OutputTypeId")
      End Set
    End Property

    ''' <summary>
    ''' Runs just before the object is written. A blank value such as "" or "  " becomes Nothing,
    ''' which is the String default, so EmitDefaultValue:=False leaves the Description or UnitNum
    ''' element out.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_Description) Then
        m_Description = Nothing
      End If

      If String.IsNullOrWhiteSpace(m_UnitNum) Then
        m_UnitNum = Nothing
      End If
    End Sub

    ''' <summary>
    ''' Runs after writing and turns the Nothing set by OnSerializingMethod into String.Empty. For
    ''' example, a UnitNum of "  " comes out of serialization as "", so whitespace-only text is not
    ''' kept across a write.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      If m_Description Is Nothing Then
        m_Description = String.Empty
      End If

      If m_UnitNum Is Nothing Then
        m_UnitNum = String.Empty
      End If
    End Sub

    ''' <summary>
    ''' An absent element leaves the string as Nothing. This turns it into String.Empty, so readers
    ''' of Description and UnitNum get "" rather than Nothing after deserialization.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      If m_Description Is Nothing Then
        m_Description = String.Empty
      End If

      If m_UnitNum Is Nothing Then
        m_UnitNum = String.Empty
      End If
    End Sub
#End Region

  End Class

  ''' <summary>
  ''' KnownType lets the data contract serializer resolve the PrintRecipient items carried in the
  ''' PrintRecipients collection.
  ''' </summary>
  <Serializable()>
  <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
  <KnownType(GetType(PrintRecipient))>
  Public Class PrintForm
    Inherits PolicyFormView
#Region "Here you can customize your data class..."

    ''' <summary>
    ''' Only some fields carry a DataField attribute as well as DataMember. The dates, job id,
    ''' agency values, suppression fields and recipients are DataMember-only.
    ''' </summary>
    <DataField("printevent_id")>
    <DataMember(Name:="PrintEventId", EmitDefaultValue:=False)>
    Protected m_PrintEventId As Integer
    <DataField("printprocess_id")>
    <DataMember(Name:="PrintProcessId", EmitDefaultValue:=False)>
    Protected m_PrintProcessId As Integer
    <DataField("printonceperpackage")>
    <DataMember(Name:="PrintOncePerPackage", EmitDefaultValue:=False)>
    Protected m_PrintOncePerPackage As Boolean
    <DataField("batchstatus_id")>
    <DataMember(Name:="BatchStatus", EmitDefaultValue:=False)>
    Protected m_BatchStatus As Integer
    <DataField("realtimestatus_id")>
    <DataMember(Name:="RealTimeStatus", EmitDefaultValue:=False)>
    Protected m_RealTimeStatus As Integer
    ''' <summary>
    ''' The field abbreviates the name, but both the wire name and the property use
    ''' FormCategoryTypeDescription.
    ''' </summary>
    <DataMember(Name:="FormCategoryTypeDescription", EmitDefaultValue:=False)>
    Protected m_FormCategoryTypeDscr As String
    <DataMember(Name:="PrintJobId", EmitDefaultValue:=False)>
    Protected m_PrintJobId As Integer
    ''' <summary>
    ''' These Date fields start at a fixed early value rather than Date's default, so
    ''' EmitDefaultValue:=False still writes them. The data contract serializer does not run field
    ''' initializers when it creates an object, so a payload missing the element leaves Date's
    ''' default, not this value.
    ''' </summary>
    <DataMember(Name:="BatchFirstExportDate", EmitDefaultValue:=False)>
    Protected m_BatchFirstExportDate As Date = New Date(1800, 1, 1)
    <DataMember(Name:="ExportStatusDate", EmitDefaultValue:=False)>
    Protected m_ExportStatusDate As Date = New Date(1800, 1, 1)
    <DataMember(Name:="AgencyFormNum", EmitDefaultValue:=False)>
    Protected m_AgencyFormNum As Integer
    <DataMember(Name:="PrintXMLAgencyId", EmitDefaultValue:=False)>
    Protected m_PrintXMLAgencyId As Integer
    ''' <summary>
    ''' Byte limits the order to 0 through 255, and an order of 0 is left out of the payload.
    ''' </summary>
    <DataField("form_order", True)>
    <DataMember(Name:="FormOrder", EmitDefaultValue:=False)>
    Protected m_FormOrder As Byte
    ''' <summary>
    ''' These three fields are Private while the rest are Protected, so derived classes can reach
    ''' them only through the properties.
    ''' </summary>
    <DataMember(Name:="SuppressedDate", EmitDefaultValue:=False)>
    Private m_SuppressedDate As Date = New Date(1800, 1, 1)
    <DataMember(Name:="SuppressedReason", EmitDefaultValue:=False)>
    Private m_SuppressedReason As String
    ''' <summary>
    ''' Remains Nothing until the PrintRecipients getter or setter runs. A Nothing collection is the
    ''' default value, so it is omitted when serialized.
    ''' </summary>
    <DataMember(Name:="PrintRecipients", EmitDefaultValue:=False)>
    Private m_PrintRecipients As InsCollection(Of PrintRecipient)


    ''' <summary>
    ''' Unlike PrintRecipients, this setter and the other scalar setters in PrintForm assign the
    ''' field directly without calling SetFieldValue.
    ''' </summary>
    Public Property PrintEventId() As Integer
      Get
        Return m_PrintEventId
      End Get
      Set(ByVal value As Integer)
        m_PrintEventId = value
      End Set
    End Property


    Public Property PrintProcessId() As Integer
      Get
        Return m_PrintProcessId
      End Get
      Set(ByVal value As Integer)
        m_PrintProcessId = value
      End Set
    End Property


    Public Property PrintOncePerPackage() As Boolean
      Get
        Return m_PrintOncePerPackage
      End Get
      Set(ByVal value As Boolean)
        m_PrintOncePerPackage = value
      End Set
    End Property


    Public Property BatchStatus() As Integer
      Get
        Return m_BatchStatus
      End Get
      Set(ByVal value As Integer)
        m_BatchStatus = value
      End Set
    End Property


    Public Property RealTimeStatus() As Integer
      Get
        Return m_RealTimeStatus
      End Get
      Set(ByVal value As Integer)
        m_RealTimeStatus = value
      End Set
    End Property


    Public Property FormCategoryTypeDescription() As String
      Get
        Return m_FormCategoryTypeDscr
      End Get
      Set(ByVal value As String)
        m_FormCategoryTypeDscr = value
      End Set
    End Property

    Public Property PrintJobId() As Integer
      Get
        Return m_PrintJobId
      End Get
      Set(ByVal value As Integer)
        m_PrintJobId = value
      End Set
    End Property

    ''' <summary>
    ''' Shadows hides any inherited PrintRecipients member of PolicyFormView, so code holding a
    ''' PolicyFormView reference does not reach this one. The getter creates an empty collection on
    ''' first access and never returns Nothing.
    ''' </summary>
    Public Shadows Property PrintRecipients() As InsCollection(Of PrintRecipient)
      Get
        If m_PrintRecipients Is Nothing Then
          m_PrintRecipients = New InsCollection(Of PrintRecipient)
        End If
        Return m_PrintRecipients
      End Get
      Set(ByVal value As InsCollection(Of PrintRecipient))
        ' This is the only PrintForm setter that goes through SetFieldValue. If Nothing is
        ' assigned, the next get replaces it with a new empty collection.
        SetFieldValue(m_PrintRecipients, value, "PrintRecipients")
      End Set
    End Property


    Public Property BatchFirstExportDate() As Date
      Get
        Return m_BatchFirstExportDate
      End Get
      Set(ByVal value As Date)
        m_BatchFirstExportDate = value
      End Set
    End Property


    Public Property ExportStatusDate() As Date
      Get
        Return m_ExportStatusDate
      End Get
      Set(ByVal value As Date)
        m_ExportStatusDate = value
      End Set
    End Property

    Public Property AgencyFormNum() As Integer
      Get
        Return m_AgencyFormNum
      End Get
      Set(ByVal value As Integer)
        m_AgencyFormNum = value
      End Set
    End Property

    Public Property PrintXMLAgencyId() As Integer
      Get
        Return m_PrintXMLAgencyId
      End Get
      Set(ByVal value As Integer)
        m_PrintXMLAgencyId = value
      End Set
    End Property
    Public Property FormOrder() As Byte
      Get
        Return m_FormOrder
      End Get
      Set(ByVal value As Byte)
        m_FormOrder = value
      End Set
    End Property

    Public Property SuppressedDate() As Date
      Get
        Return m_SuppressedDate
      End Get
      Set(ByVal value As Date)
        m_SuppressedDate = value
      End Set
    End Property

    Public Property SuppressedReason() As String
      Get
        Return m_SuppressedReason
      End Get
      Set(ByVal value As String)
        m_SuppressedReason = value
      End Set
    End Property

    ''' <summary>
    ''' Only the two string fields are blanked here. The recipient collection and the dates are
    ''' written as they are.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_FormCategoryTypeDscr) Then
        m_FormCategoryTypeDscr = Nothing
      End If
      If String.IsNullOrWhiteSpace(m_SuppressedReason) Then
        m_SuppressedReason = Nothing
      End If

    End Sub

    ''' <summary>
    ''' Restores the string fields nulled by OnSerializingMethod to String.Empty once writing is
    ''' done.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      If m_FormCategoryTypeDscr Is Nothing Then
        m_FormCategoryTypeDscr = String.Empty
      End If
      If m_SuppressedReason Is Nothing Then
        m_SuppressedReason = String.Empty
      End If
    End Sub

    ''' <summary>
    ''' Strings missing from the payload become String.Empty. The recipient collection is left as
    ''' read, and the getter fills it in if it is Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      If m_FormCategoryTypeDscr Is Nothing Then
        m_FormCategoryTypeDscr = String.Empty
      End If
      If m_SuppressedReason Is Nothing Then
        m_SuppressedReason = String.Empty
      End If
    End Sub
#End Region

  End Class

  ''' <summary>
  ''' Stored print XML record. All setters go through SetFieldValue with the property name, and the
  ''' form XML travels both as text and as a compressed byte array.
  ''' </summary>
  <Serializable()>
  <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
  <DataTable("Connection_Company", "PrintFormXML", "", "printxml_id", "printtype_id")>
  <DataFieldMissing("detailstatuscode_id", "added_date", "pcadded_date")>
  Public Class PrintFormXml
    Inherits InsObject
#Region "Here you can customize your data class..."


    <DataField("printxml_id")>
    <DataMember(Name:="PrintXmlId", EmitDefaultValue:=False)>
    Protected m_PrintXmlId As Integer
    <DataField("printtype_id")>
    <DataMember(Name:="PrintTypeId", EmitDefaultValue:=False)>
    Protected m_PrintTypeId As Integer
    ''' <summary>
    ''' Text form of the XML. Blank text is normalized by the serialization callbacks below.
    ''' </summary>
    <DataField("printformxml")>
    <DataMember(Name:="PrintFormXml", EmitDefaultValue:=False)>
    Protected m_PrintFormXml As String
    ''' <summary>
    ''' Compressed counterpart of the XML text. The callbacks never touch it: Nothing is omitted,
    ''' but an empty array is not the default value and is still written.
    ''' </summary>
    <DataField("compressed_printformxml")>
    <DataMember(Name:="CompressedPrintFormXml", EmitDefaultValue:=False)>
    Protected m_CompressedPrintFormXml() As Byte

    <DataField("printxmlpackage_num", True)>
    <DataMember(Name:="PrintXmlPackageNum", EmitDefaultValue:=False)>
    Protected m_PrintXmlPackageNum As Integer

    ''' <summary>
    ''' Unlike the other members, the wire name here is the lowercase column-style
    ''' "billingaccount_id", so payloads must use that spelling.
    ''' </summary>
    <DataField("billingaccount_id", True)>
    <DataMember(Name:="billingaccount_id", EmitDefaultValue:=False)>
    Protected m_BillingAccountId As Integer

    <DataField("archived", True)>
    <DataMember(Name:="Archived", EmitDefaultValue:=False)>
    Protected m_Archived As Boolean

    <DataField("use_azure_blob_storage", True)>
    <DataMember(Name:="UseAzureBlobStorage", EmitDefaultValue:=False)>
    Protected m_UseAzureBlobStorage As Boolean

    Public Property PrintXmlId() As Integer
      Get
        Return m_PrintXmlId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_PrintXmlId, value, "PrintXmlId")
      End Set
    End Property


    Public Property PrintTypeId() As Integer
      Get
        Return m_PrintTypeId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_PrintTypeId, value, "PrintTypeId")
      End Set
    End Property


    Public Property PrintFormXml() As String
      Get
        Return m_PrintFormXml
      End Get
      Set(ByVal value As String)
        SetFieldValue(m_PrintFormXml, value, "PrintFormXml")
      End Set
    End Property

    Public Property CompressedPrintFormXml() As Byte()
      Get
        Return m_CompressedPrintFormXml
      End Get
      Set(ByVal value As Byte())
        SetFieldValue(m_CompressedPrintFormXml, value, "CompressedPrintFormXml")
      End Set
    End Property

    Public Property PrintXmlPackageNum() As Integer
      Get
        Return m_PrintXmlPackageNum
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_PrintXmlPackageNum, value, "PrintXmlPackageNum")
      End Set
    End Property


    Public Property BillingAccountId() As Integer
      Get
        Return m_BillingAccountId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_BillingAccountId, value, "BillingAccountId")
      End Set
    End Property


    ''' <summary>
    ''' The setter uses VB's implicit Value parameter, which behaves the same as the explicit ByVal
    ''' value in the other setters.
    ''' </summary>
    Public Property Archived() As Boolean
      Get
        Return m_Archived
      End Get
      Set
        SetFieldValue(m_Archived, Value, "Archived")
      End Set
    End Property


    Public Property UseAzureBlobStorage() As Boolean
      Get
        Return m_UseAzureBlobStorage
      End Get
      Set
        SetFieldValue(m_UseAzureBlobStorage, Value, "UseAzureBlobStorage")
      End Set
    End Property

    ''' <summary>
    ''' Only the XML text is nulled when blank. The ids, flags and compressed bytes rely on
    ''' EmitDefaultValue:=False alone.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_PrintFormXml) Then
        m_PrintFormXml = Nothing
      End If
    End Sub

    ''' <summary>
    ''' Returns the XML text to String.Empty after writing, so code outside serialization never sees
    ''' Nothing from this step.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      If m_PrintFormXml Is Nothing Then
        m_PrintFormXml = String.Empty
      End If
    End Sub

    ''' <summary>
    ''' An absent PrintFormXml element becomes String.Empty after reading.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      If m_PrintFormXml Is Nothing Then
        m_PrintFormXml = String.Empty
      End If
    End Sub
#End Region

  End Class

  ''' <summary>
  ''' Print process record deriving from InsPolicyObject. It follows the same blank-to-Nothing
  ''' callback pattern as the other classes, but on InsDateTime members through their own IsEmpty,
  ''' SetToNothing, IsNothing and SetToEmpty methods.
  ''' </summary>
  <System.Serializable(), _
  System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
  Diamond.Common.Attributes.DataTable("Connection_Company", "PrintProcess", "printprocess_id", "printprocess_id"), _
  Diamond.Common.Attributes.DataFieldMissing("detailstatuscode_id")> _
  Public Class PrintProcess
    Inherits Diamond.Common.Objects.InsPolicyObject

#Region "Here you can customize your data class..."


    ''' <summary>
    ''' Held as an IdValue object rather than an Integer. A Nothing id is the default and so is
    ''' omitted from the payload.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="PrintProcessId", EmitDefaultValue:=False), _
     Diamond.Common.Attributes.DataField("printprocess_id")> _
    Protected m_PrintProcessId As Diamond.Common.Objects.IdValue

    <System.Runtime.Serialization.DataMember(Name:="PrintEventId", EmitDefaultValue:=False), _
     Diamond.Common.Attributes.DataField("printevent_id")> _
    Protected m_PrintEventId As Integer


    <System.Runtime.Serialization.DataMember(Name:="CompanyStateLob", EmitDefaultValue:=False), _
    Diamond.Common.Attributes.DataField("companystatelob_id")> _
    Protected m_CompanyStateLob As Integer

    ''' <summary>
    ''' The four InsDateTime fields are handled by all three serialization callbacks. Any new
    ''' InsDateTime member needs matching entries in each callback.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="ProcessDate", EmitDefaultValue:=False), _
     Diamond.Common.Attributes.DataField("process_date")> _
    Protected m_ProcessDate As Diamond.Common.Objects.InsDateTime

    <System.Runtime.Serialization.DataMember(Name:="CheckId", EmitDefaultValue:=False), _
     Diamond.Common.Attributes.DataField("check_id")> _
    Protected m_CheckId As Integer

    <System.Runtime.Serialization.DataMember(Name:="PrintProcessStatus", EmitDefaultValue:=False), _
     Diamond.Common.Attributes.DataField("printprocessstatus_id")> _
    Protected m_PrintProcessStatus As Integer

    <System.Runtime.Serialization.DataMember(Name:="BillingAccountId", EmitDefaultValue:=False), _
     Diamond.Common.Attributes.DataField("billingaccount_id")> _
    Protected m_BillingAccountId As Integer

    <System.Runtime.Serialization.DataMember(Name:="DiamondProcessStartDate", EmitDefaultValue:=False), _
     Diamond.Common.Attributes.DataField("diamondprocess_start_date")> _
    Protected m_DiamondProcessStartDate As Diamond.Common.Objects.InsDateTime

    <System.Runtime.Serialization.DataMember(Name:="DiamondProcessEndDate", EmitDefaultValue:=False), _
     Diamond.Common.Attributes.DataField("diamondprocess_end_date")> _
    Protected m_DiamondProcessEndDate As Diamond.Common.Objects.InsDateTime
    <System.Runtime.Serialization.DataMember(Name:="VendorProcessEndDate", EmitDefaultValue:=False), _
 Diamond.Common.Attributes.DataField("vendorprocess_end_date")> _
    Protected m_VendorProcessEndDate As Diamond.Common.Objects.InsDateTime

    <System.Runtime.Serialization.DataMember(Name:="PrintReasonId", EmitDefaultValue:=False), _
     Diamond.Common.Attributes.DataField("printreason_id")> _
    Protected m_PrintReasonId As Integer

    <System.Runtime.Serialization.DataMember(Name:="BillingActivityTypeID", EmitDefaultValue:=False), _
    Diamond.Common.Attributes.DataField("billingactivitytype_id")> _
    Protected m_BillingActivityTypeID As Integer

    <System.Runtime.Serialization.DataMember(Name:="AgencyId", EmitDefaultValue:=False), _
         Diamond.Common.Attributes.DataField("agency_id")> _
    Protected m_AgencyId As Integer
    <System.Runtime.Serialization.DataMember(Name:="PrintXMLAgencyId", EmitDefaultValue:=False), _
     Diamond.Common.Attributes.DataField("printxmlagency_id")> _
Protected m_PrintXMLAgencyId As Integer


    ''' <summary>
    ''' The getter creates an IdValue when the field is Nothing, so it never returns Nothing. The
    ''' setter assigns directly without SetFieldValue, unlike every other PrintProcess setter.
    ''' </summary>
    Public Property PrintProcessId() As Diamond.Common.Objects.IdValue
      Get
        If m_PrintProcessId Is Nothing Then
          m_PrintProcessId = New IdValue
        End If
        Return m_PrintProcessId
      End Get
      Set(ByVal value As Diamond.Common.Objects.IdValue)
        m_PrintProcessId = value
      End Set
    End Property

    Public Property PrintEventId() As Integer
      Get
        Return m_PrintEventId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_PrintEventId, value, "PrintEventId")
      End Set
    End Property


    Public Property CompanyStateLob() As Integer
      Get
        Return m_CompanyStateLob
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_CompanyStateLob, value, "CompanyStateLob")
      End Set
    End Property

    Public Property ProcessDate() As Diamond.Common.Objects.InsDateTime
      Get
        Return m_ProcessDate
      End Get
      Set(ByVal value As Diamond.Common.Objects.InsDateTime)
        SetFieldValue(m_ProcessDate, value, "ProcessDate")
      End Set
    End Property


    Public Property CheckId() As Integer
      Get
        Return m_CheckId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_CheckId, value, "CheckId")
      End Set
    End Property


    Public Property PrintProcessStatus() As Integer
      Get
        Return m_PrintProcessStatus
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_PrintProcessStatus, value, "PrintProcessStatus")
      End Set
    End Property


    Public Property BillingAccountId() As Integer
      Get
        Return m_BillingAccountId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_BillingAccountId, value, "BillingAccountId")
      End Set
    End Property


    Public Property DiamondProcessStartDate() As Diamond.Common.Objects.InsDateTime
      Get
        Return m_DiamondProcessStartDate
      End Get
      Set(ByVal value As Diamond.Common.Objects.InsDateTime)
        SetFieldValue(m_DiamondProcessStartDate, value, "DiamondProcessStartDate")
      End Set
    End Property


    Public Property DiamondProcessEndDate() As Diamond.Common.Objects.InsDateTime
      Get
        Return m_DiamondProcessEndDate
      End Get
      Set(ByVal value As Diamond.Common.Objects.InsDateTime)
        SetFieldValue(m_DiamondProcessEndDate, value, "DiamondProcessEndDate")
      End Set
    End Property
    Public Property VendorProcessEndDate() As Diamond.Common.Objects.InsDateTime
      Get
        Return m_VendorProcessEndDate
      End Get
      Set(ByVal value As Diamond.Common.Objects.InsDateTime)
        SetFieldValue(m_VendorProcessEndDate, value, "VendorProcessEndDate")
      End Set
    End Property

    Public Property PrintReasonId() As Integer
      Get
        Return m_PrintReasonId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_PrintReasonId, value, "PrintReasonId")
      End Set
    End Property


    Public Property BillingActivityTypeID() As Integer
      Get
        Return m_BillingActivityTypeID
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_BillingActivityTypeID, value, "BillingActivityTypeID")
      End Set
    End Property


    Public Property AgencyId() As Integer
      Get
        Return m_AgencyId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_AgencyId, value, "AgencyId")
      End Set
    End Property
    Public Property PrintXMLAgencyId() As Integer
      Get
        Return m_PrintXMLAgencyId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_PrintXMLAgencyId, value, "PrintXMLAgencyId")
      End Set
    End Property
    ''' <summary>
    ''' Before writing, each InsDateTime that reports IsEmpty is switched to its nothing state,
    ''' mirroring how the other classes null blank strings.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(context As StreamingContext)
      If m_ProcessDate.IsEmpty() Then
        m_ProcessDate.SetToNothing()

      End If
      If m_DiamondProcessStartDate.IsEmpty() Then
        m_DiamondProcessStartDate.SetToNothing()

      End If
      If m_DiamondProcessEndDate.IsEmpty() Then
        m_DiamondProcessEndDate.SetToNothing()

      End If
      If m_VendorProcessEndDate.IsEmpty() Then
        m_VendorProcessEndDate.SetToNothing()

      End If
    End Sub

    ''' <summary>
    ''' After writing, any date left in the nothing state is switched back to empty. This undoes
    ''' OnSerializingMethod for the live object.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(context As StreamingContext)
      If m_ProcessDate.IsNothing() Then
        m_ProcessDate.SetToEmpty()

      End If
      If m_DiamondProcessStartDate.IsNothing() Then
        m_DiamondProcessStartDate.SetToEmpty()

      End If
      If m_DiamondProcessEndDate.IsNothing() Then
        m_DiamondProcessEndDate.SetToEmpty()

      End If
      If m_VendorProcessEndDate.IsNothing() Then
        m_VendorProcessEndDate.SetToEmpty()

      End If
    End Sub

    ''' <summary>
    ''' After reading, dates that arrived in the nothing state are set to empty, which matches the
    ''' state they have after a write.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      If m_ProcessDate.IsNothing() Then
        m_ProcessDate.SetToEmpty()

      End If
      If m_DiamondProcessStartDate.IsNothing() Then
        m_DiamondProcessStartDate.SetToEmpty()

      End If
      If m_DiamondProcessEndDate.IsNothing() Then
        m_DiamondProcessEndDate.SetToEmpty()

      End If
      If m_VendorProcessEndDate.IsNothing() Then
        m_VendorProcessEndDate.SetToEmpty()

      End If
    End Sub

#End Region

  End Class
End Namespace
