' Defines the serializable claim vehicle object. It extends Vehicle with claim link numbers,
' drivability, payee and loss history operator ids, owner and operator entities, a loss address,
' salvage and appraisal data, attachments and loss answers. Most child objects and collections are
' created on first read, but the constructor creates the loss address and attachment list up
' front. Some setters go through the inherited SetFieldValue helper and others write their field
' directly. Serialization callbacks keep a blank DisplayName out of the payload and restore it to
' an empty string afterwards. The Children property registers the appraisal members so that
' generic code can reach them by name.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums

Namespace Objects.Claims.ClaimControl
    ''' <summary>
    ''' DataFieldMissing names the owner, operator, salvage yard and ClaimAIs members. Of these, the
    ''' owner, operator and ClaimAIs fields declared here have a DataMember but no DataField.
    ''' </summary>
    <Serializable()>
    <KnownType(GetType(ClaimControlVehicle))>
    <DataContract(Name:="ClaimControlVehicle", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimControlVehicle", "", "claimcontrol_id", "claimcontrolvehicle_num")>
    <DataFieldMissing("ClaimControlVehicleOwner", "ClaimControlVehicleOperator", "ClaimControlSalvageYard", "ClaimAIs")>
    <KnownType(GetType(ClaimControlVehicleAI))>
    <KnownType(GetType(ClaimControlVehicleEntity))>
    Public Class ClaimControlVehicle
        Inherits Vehicle

        <DataMember(Name:="Original", EmitDefaultValue:=False)> Protected m_Original As ClaimControlVehicle

        <DataField("claimcontrol_id")> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Int32
        <DataField("claimcontrolvehicle_num")> <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)> Protected m_ClaimControlVehicleNum As Int32

        <DataField("drivable")> <DataMember(Name:="Drivable", EmitDefaultValue:=False)> Protected m_Drivable As Boolean

        <DataField("claimpayee_id")> <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> Protected m_ClaimPayeeId As Int32
        ''' <summary>
        ''' The property name differs from its column: ClaimLossHistoryOperatorId is stored in
        ''' claimclueoperator_id.
        ''' </summary>
        <DataField("claimclueoperator_id")> <DataMember(Name:="ClaimLossHistoryOperatorId", EmitDefaultValue:=False)> Protected m_ClaimLossHistoryOperatorId As Int32

        <DataMember(Name:="ClaimControlVehicleOwner", EmitDefaultValue:=False)> Protected m_ClaimControlVehicleOwner As ClaimControlVehicleEntity
        <DataMember(Name:="ClaimControlVehicleOperator", EmitDefaultValue:=False)> Protected m_ClaimControlVehicleOperator As ClaimControlVehicleEntity

        <DataMember(Name:="LossAddress", EmitDefaultValue:=False)> Protected m_LossAddress As Address

        <DataMember(Name:="DisplayName", EmitDefaultValue:=False)> Protected m_DisplayName As String

        <DataField("vehicleusagetype_id")> <DataMember(Name:="VehicleUsageTypeId", EmitDefaultValue:=False)> Protected m_VehicleUsageTypeId As Int32

        <DataMember(Name:="SalvageVehicle", EmitDefaultValue:=False)> Protected m_SalvageVehicle As Claims.Salvage.SalvageVehicle

        ''' <summary>
        ''' This member is serialized but has no DataField, so no column of the vehicle table is
        ''' mapped to it by these attributes. A value of 0 is omitted from the payload.
        ''' </summary>
        <DataMember(Name:="FeatureLevelDeductible", EmitDefaultValue:=False)> Protected m_FeatureLevelDeductible As Decimal

        <DataField("attachment_count", True)> <DataMember(Name:="AttachmentCount", EmitDefaultValue:=False)> Protected m_AttachmentCount As Int32

        <DataMember(Name:="ACDAppraiser", EmitDefaultValue:=False)> Protected m_ACDAppraiser As Appraisal.ACDAppraiser

        ' used to indicate that loss indicator type validation was triggered for this vehicle damage
        <DataField("lossindicatortype_validation_triggered")> <DataMember(Name:="LossIndicatorTypeValidationTriggered", EmitDefaultValue:=False)> Protected m_LossIndicatorTypeValidationTriggered As Boolean

        ''' <summary>
        ''' Only the loss address and attachment list are created here; other child members wait for
        ''' their getters. The data-contract serializer does not run constructors, so after
        ''' deserialization these two fields hold only what the payload supplied.
        ''' </summary>
        Public Sub New()
            m_LossAddress = New Address()
            m_Attachments = New InsCollection(Of Attachments.AttachListItem)
        End Sub

#Region "Public Properties"
        Public Property Original As ClaimControlVehicle
            Get
                Return m_Original
            End Get
            Set
                SetFieldValue(m_Original, Value, NameOf(Original))
            End Set
        End Property

        ''' <summary>
        ''' This setter, like those for ClaimControlVehicleNum, Drivable, ClaimPayeeId and
        ''' ClaimLossHistoryOperatorId, assigns the field directly and skips SetFieldValue. Whatever
        ''' that helper does on assignment therefore does not happen for these members.
        ''' </summary>
        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set
                m_ClaimControlId = Value
            End Set
        End Property

        Public Property ClaimControlVehicleNum As Int32
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set
                m_ClaimControlVehicleNum = Value
            End Set
        End Property

        Public Property Drivable As Boolean
            Get
                Return m_Drivable
            End Get
            Set
                m_Drivable = Value
            End Set
        End Property

        Public Property ClaimPayeeId As Int32
            Get
                Return m_ClaimPayeeId
            End Get
            Set
                m_ClaimPayeeId = Value
            End Set
        End Property

        Public Property ClaimLossHistoryOperatorId As Int32
            Get
                Return m_ClaimLossHistoryOperatorId
            End Get
            Set
                m_ClaimLossHistoryOperatorId = Value
            End Set
        End Property

        Public Property ClaimControlVehicleOwner As ClaimControlVehicleEntity
            Get
                ' Owner and operator share the same type and the same rule: the first read creates
                ' an empty entity. A getter call alone thus makes the field non-Nothing, and from
                ' then on it is written when serialized.
                If m_ClaimControlVehicleOwner Is Nothing Then m_ClaimControlVehicleOwner = New ClaimControlVehicleEntity
                Return m_ClaimControlVehicleOwner
            End Get
            Set
                m_ClaimControlVehicleOwner = Value
            End Set
        End Property

        Public Property ClaimControlVehicleOperator As ClaimControlVehicleEntity
            Get
                If m_ClaimControlVehicleOperator Is Nothing Then m_ClaimControlVehicleOperator = New ClaimControlVehicleEntity
                Return m_ClaimControlVehicleOperator
            End Get
            Set
                m_ClaimControlVehicleOperator = Value
            End Set
        End Property

        <DataMember(Name:="ClaimAIs", EmitDefaultValue:=False)>
        Protected m_ClaimAIs As InsCollection(Of ClaimControlVehicleAI)
        Public Overloads Property ClaimAIs As InsCollection(Of ClaimControlVehicleAI)
            Get
                If m_ClaimAIs Is Nothing Then m_ClaimAIs = New InsCollection(Of ClaimControlVehicleAI)
                Return m_ClaimAIs
            End Get
            Set
                m_ClaimAIs = Value
            End Set
        End Property

        <DataMember(Name:="ClaimControlVehicleAnswers", EmitDefaultValue:=False)>
        Protected m_ClaimControlVehicleAnswers As InsCollection(Of ClaimControlVehicleLossAnswer)
        Public Overloads Property ClaimControlVehicleAnswers As InsCollection(Of ClaimControlVehicleLossAnswer)
            Get
                If m_ClaimControlVehicleAnswers Is Nothing Then m_ClaimControlVehicleAnswers = New InsCollection(Of ClaimControlVehicleLossAnswer)
                Return m_ClaimControlVehicleAnswers
            End Get
            Set
                m_ClaimControlVehicleAnswers = Value
            End Set
        End Property

        Public Property LossAddress As Address
            Get
                ' When the address is created here, ResetIsChanged is called on it right away; the
                ' address built by the constructor gets no such call.
                If m_LossAddress Is Nothing Then
                    m_LossAddress = New Address
                    m_LossAddress.ResetIsChanged()
                End If
                Return m_LossAddress
            End Get
            Set
                m_LossAddress = Value
            End Set
        End Property

        Public Property DisplayName As String
            Get
                ' Reads never return Nothing. The serialization callbacks below switch the field
                ' between Nothing and an empty string around writing.
                If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
                Return m_DisplayName
            End Get
            Set
                m_DisplayName = Value
            End Set
        End Property

        Public Property VehicleUsageTypeId As Int32
            Get
                Return m_VehicleUsageTypeId
            End Get
            Set
                SetFieldValue(m_VehicleUsageTypeId, Value, NameOf(VehicleUsageTypeId))
            End Set
        End Property

        Public Property SalvageVehicle As Claims.Salvage.SalvageVehicle
            Get
                If (m_SalvageVehicle Is Nothing) Then m_SalvageVehicle = New Claims.Salvage.SalvageVehicle
                Return m_SalvageVehicle
            End Get
            Set
                m_SalvageVehicle = Value
            End Set
        End Property

        <DataMember(Name:="Attachments", EmitDefaultValue:=False)>
        Protected m_Attachments As InsCollection(Of Attachments.AttachListItem)
        ''' <summary>
        ''' Shadows hides any same-named member of the base class, so code holding the object as a
        ''' Vehicle does not reach this collection. The getter does not create the collection on
        ''' demand and returns Nothing if the field was never set. That happens, for example, when
        ''' an instance is deserialized without its constructor running and the payload omitted
        ''' Attachments.
        ''' </summary>
        Public Shadows Property Attachments As InsCollection(Of Attachments.AttachListItem)
            Get
                Return m_Attachments
            End Get
            Set
                SetFieldValue(m_Attachments, Value, NameOf(Attachments), False)
            End Set
        End Property

        Public Property FeatureLevelDeductible As Decimal
            Get
                Return m_FeatureLevelDeductible
            End Get
            Set
                SetFieldValue(m_FeatureLevelDeductible, Value, NameOf(FeatureLevelDeductible))
            End Set
        End Property

        Public Property AttachmentCount As Int32
            Get
                Return m_AttachmentCount
            End Get
            Set(value As Int32)
                SetFieldValue(m_AttachmentCount, Value, NameOf(AttachmentCount))
            End Set
        End Property

        <DataMember(Name:="ACDAppraisalEstimates", EmitDefaultValue:=False)>
        Protected m_ACDAppraisalEstimates As InsCollection(Of Appraisal.ACDAppraisalEstimate)
        Public Overloads Property ACDAppraisalEstimates As InsCollection(Of Appraisal.ACDAppraisalEstimate)
            Get
                If m_ACDAppraisalEstimates Is Nothing Then m_ACDAppraisalEstimates = New InsCollection(Of Appraisal.ACDAppraisalEstimate)
                Return m_ACDAppraisalEstimates
            End Get
            Set
                ' This setter and the ACDAppraiser setter pass True as the last SetFieldValue
                ' argument. The Attachments setter passes False, and the scalar setters pass no
                ' fourth argument.
                SetFieldValue(m_ACDAppraisalEstimates, Value, NameOf(ACDAppraisalEstimates), True)
            End Set
        End Property

        Public Overloads Property ACDAppraiser As Appraisal.ACDAppraiser
            Get
                Return m_ACDAppraiser
            End Get
            Set
                SetFieldValue(m_ACDAppraiser, Value, NameOf(ACDAppraiser), True)
            End Set
        End Property

        Public Property LossIndicatorTypeValidationTriggered As Boolean
            Get
                Return m_LossIndicatorTypeValidationTriggered
            End Get
            Set(ByVal value As Boolean)
                ' The field name is passed as a string literal rather than NameOf, so renaming the
                ' property does not update it.
                SetFieldValue(m_LossIndicatorTypeValidationTriggered, value, "LossIndicatorTypeValidationTriggered", True)
            End Set
        End Property
#End Region

#Region "Child Collection Addition"

        ''' <summary>
        ''' Holds no serialized state. NonSerialized covers the Serializable path, and the missing
        ''' DataMember covers the data-contract path, so after any deserialization the registry is
        ''' rebuilt on first read.
        ''' </summary>
        <NonSerialized> Dim m_Children As Children(Of ClaimControlVehicle)
        Public Overrides ReadOnly Property Children As Children
            Get
                ' Built once per instance, starting from the base class children. It adds
                ' ACDAppraisalEstimates and ACDAppraiser with getter and setter delegates keyed by
                ' property name. Exposing another child member this way means adding a
                ' registration here.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of ClaimControlVehicle)(MyBase.Children)
                    m_Children.Add(Of InsCollection(Of Appraisal.ACDAppraisalEstimate))(NameOf(ACDAppraisalEstimates), Function(x) x.ACDAppraisalEstimates, Sub(x, y) x.ACDAppraisalEstimates = y)
                    m_Children.Add(Of Appraisal.ACDAppraiser)(NameOf(ACDAppraiser), Function(x) x.ACDAppraiser, Sub(x, y) x.ACDAppraiser = y)
                End If
                Return m_Children
            End Get
        End Property
#End Region

#Region "Serialization Handling"
        ' The following methods are run when the container class is actually doing the serializing.
        ' Manually serialized classes will not trigger the OnSerializing event. Note also that OnSerializing is NOT
        ' run when using InsCollection.ToXml, only the RunSerialization() version, as we are using the same XmlWriter
        ' built by the Container class, which will call the RunSerialization() routine.

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Empty and whitespace-only names become Nothing so that, with EmitDefaultValue False,
            ' DisplayName is left out of the output. For example, a name of three spaces is not
            ' written and, after OnSerializedMethod, reads back as an empty string, so its
            ' whitespace is lost.
            If String.IsNullOrWhiteSpace(m_DisplayName) Then
                m_DisplayName = Nothing
            End If
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Restores the rule that the field is never Nothing once serialization finishes.
            If m_DisplayName Is Nothing Then
                m_DisplayName = String.Empty
            End If
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' A payload that omitted DisplayName leaves the field Nothing; this resets it to an
            ' empty string.
            If m_DisplayName Is Nothing Then
                m_DisplayName = String.Empty
            End If
        End Sub
#End Region

    End Class

End Namespace
