Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Claimant
   ''' <summary>Represents the linking information for a medical provider to a claimview.</summary>
   <Serializable(), DataContract(Name:=Medical.MedicalTable, [Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
    DataTable("connection_company", Medical.MedicalTable, "", New String() {"claimcontrol_id", "claimant_num"})>
   Partial Public Class Medical
      Inherits InsObject
#Region " Constants "
      '****************************************************************
      '*  If anything changes in here, then you need to look at the   *
      '*  ClaimantInformation object and update functionality there.  *
      '****************************************************************
      Friend Const MedicalTable As String = "ClaimantMedicalInfo"
#End Region
#Region " Data Members "
      ''' <summary>
      ''' Together with ClaimantNum this forms the key listed in the DataTable attribute. The single
      ''' key column argument there is left empty, and the key is this pair.
      ''' </summary>
      <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False), DataField("claimcontrol_id")>
      Protected m_ClaimControlId As Integer
      <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False), DataField("claimant_num")>
      Protected m_ClaimantNum As Integer
      <DataMember(Name:="ClaimReportedDate", EmitDefaultValue:=False)>
      Protected m_ClaimReportedDate As InsDateTime
      <DataMember(Name:="Summary", EmitDefaultValue:=False)>
      Protected m_Summary As MedicalTreatmentSummary

      ''' <summary>
      ''' Not part of either serialized form. After deserialization it is Nothing, and the Children
      ''' getter rebuilds it.
      ''' </summary>
      <NonSerialized()> Private m_Children As Children(Of Medical)
#End Region
#Region " Properties "
      ''' <summary>Gets or sets the unique Claim Control Identifier for the medical entry.</summary>
      ''' <value>The unique Claim Control Identifier for the medical entry as an <see cref="Integer" />.</value>
      ''' <remarks>
      '''   This value is automatically populated by the parent.
      ''' </remarks>
      Public Property ClaimControlId As Integer
         Get
            Return m_ClaimControlId
         End Get
         Set(value As Integer)
            SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
         End Set
      End Property

      ''' <summary>Gets or sets the claimant number who is linked to this medical entry.</summary>
      ''' <value>The claimant number linked as an <see cref="Integer" />.</value>
      Public Property ClaimantNum As Integer
         Get
            Return m_ClaimantNum
         End Get
         Set(value As Integer)
            SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
         End Set
      End Property

      ''' <summary>Gets or sets the date which is used as the claim reported date.</summary>
      Public Property ClaimReportedDate As InsDateTime
         Get
            Return m_ClaimReportedDate
         End Get
         Set(value As InsDateTime)
            SetFieldValue(m_ClaimReportedDate, value, "ClaimReportedDate", True)
         End Set
      End Property

      <DataMember(Name:="MedicalTreatments", EmitDefaultValue:=False)>
      Protected m_MedicalTreatments As InsCollection(Of MedicalTreatment)
      ''' <summary>Gets or sets the collection of <see cref="MedicalTreatment" /> which are linked to this claimant.</summary>
      ''' <value>An <see cref="InsCollection(Of MedicalTreatment)" /> of <see cref="MedicalTreatment" /> items.</value>
      Public Property MedicalTreatments As InsCollection(Of MedicalTreatment)
         Get
            ' Created on first read, so ToString and the Children map never see Nothing here.
            ' Calling ToString on an object with no treatments therefore attaches an empty
            ' collection.
            If m_MedicalTreatments Is Nothing Then m_MedicalTreatments = New InsCollection(Of MedicalTreatment)
            Return m_MedicalTreatments
         End Get
         Set(value As InsCollection(Of MedicalTreatment))
            SetFieldValue(m_MedicalTreatments, value, "MedicalTreatments", False)
         End Set
      End Property

      ''' <summary>
      ''' Unlike MedicalTreatments, this is not created on read and may be Nothing. ToString reports
      ''' only whether it is set.
      ''' </summary>
      Public Property Summary As MedicalTreatmentSummary
         Get
            Return m_Summary
         End Get
         Set(value As MedicalTreatmentSummary)
            SetFieldValue2(m_Summary, value, "Summary", True)
         End Set
      End Property
#End Region
#Region " Methods "
      Public Overrides Function ToString() As String
         ' Example: "ClaimControlId: 12 ClaimantNumber: 1 Summary: True Treatments: 3(changed)".
         ' IsNew takes precedence over IsChanged, and an object that is neither gets no suffix.
         Return $"ClaimControlId: {ClaimControlId} ClaimantNumber: {ClaimantNum} Summary: {Summary IsNot Nothing} Treatments: {MedicalTreatments.SafeCount()}{If(IsNew, "(new)", If(IsChanged, "(changed)", Nothing))}"
      End Function
#End Region

#Region " Supporting Children "
      ''' <summary>Provides collection of children and their values.</summary>
      Public Overrides ReadOnly Property Children As Children
         Get
            ' Built once per instance and then cached. The keys are "MedicalTreatmentSummary" and
            ' "Treatments", not the property names. Renaming a property leaves the keys alone, but
            ' changing these strings changes them. Both accessors go through the properties, so
            ' reads get the lazily created collection and writes use the same setters as other
            ' callers.
            If m_Children Is Nothing Then
               m_Children = New Children(Of Medical)(MyBase.Children)
               With m_Children
                  .Add(Of MedicalTreatmentSummary)(NameOf(MedicalTreatmentSummary), Function(x) x.Summary, Sub(x, y) x.Summary = y)
                  .Add(Of InsCollection(Of MedicalTreatment))("Treatments", Function(x) x.MedicalTreatments, Sub(x, y) x.MedicalTreatments = y)
               End With
            End If
            Return m_Children
         End Get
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
         ' An empty date is put in its nothing state only for the write. OnSerializedMethod below
         ' turns it back, so the caller keeps an empty date.
         If m_ClaimReportedDate.IsEmpty() Then
            m_ClaimReportedDate.SetToNothing()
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
         If m_ClaimReportedDate.IsNothing() Then
            m_ClaimReportedDate.SetToEmpty()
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
         ' A date that arrives in its nothing state is made empty, which matches the sender's
         ' state after its own write.
         If m_ClaimReportedDate.IsNothing() Then
            m_ClaimReportedDate.SetToEmpty()
         End If
      End Sub
#End Region
   End Class
End Namespace
