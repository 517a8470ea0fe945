' Defines two serializable data objects: a claim's property entry, and the additional-interest
' records attached to it. ClaimControlProperty extends the property base class with the claim link
' numbers, an enabled flag, a reference to another instance of its own type, and two child
' collections created on first read. ClaimControlPropertyAI extends the claim additional-interest
' base with its own pair of numbers. Scalar setters go through the inherited SetFieldValue helper,
' while collection setters assign their fields directly. Every data member has EmitDefaultValue
' False, so zero, False and Nothing values are left out of serialized output.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Claims.Appraisal
Imports Diamond.Common.Objects.ThirdParty

Namespace Objects.Claims.ClaimControl

    ''' <summary>
    ''' The DataTable attribute lists claimcontrol_id and claimcontrolproperty_num, the same columns
    ''' the two integer fields below map through DataField. DataFieldMissing names ClaimAIs and
    ''' Location, and ClaimAIs here has a DataMember but no DataField.
    ''' </summary>
    <Serializable()>
    <KnownType(GetType(ClaimControlProperty))>
    <DataContract(Name:="ClaimControlProperty", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(ClaimControlPropertyAI))>
    <DataTable("connection_company", "ClaimControlProperty", "", "claimcontrol_id", "claimcontrolproperty_num")>
    <DataFieldMissing({"ClaimAIs", "Location"})>
    <KnownType(GetType(XactwareAppraisalEstimate))>
    <KnownType(GetType(ClaimControlPropertyAI))>
    Public Class ClaimControlProperty
        Inherits [Property]

        ''' <summary>
        ''' Holds another ClaimControlProperty instance. It has no DataField, so it travels only
        ''' through the data contract, and a Nothing value is left out of the payload entirely.
        ''' </summary>
        <DataMember(Name:="Original", EmitDefaultValue:=False)> Protected m_Original As ClaimControlProperty

        <DataField("claimcontrol_id")> <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Protected m_ClaimControlId As Int32
        ''' <summary>
        ''' Because EmitDefaultValue is False, a value of 0 is not written. A receiver then sees the
        ''' field's default of 0 again, so 0 and an absent value cannot be told apart.
        ''' </summary>
        <DataField("claimcontrolproperty_num")> <DataMember(Name:="ClaimControlPropertyNum", EmitDefaultValue:=False)> Protected m_ClaimControlPropertyNum As Int32

        <DataField("enabled")> <DataMember(Name:="Enabled", EmitDefaultValue:=False)> Protected m_Enabled As Boolean

        Public Sub New()
        End Sub

#Region "Properties"

        Public Property Original As ClaimControlProperty
            Get
                Return m_Original
            End Get
            Set
                SetFieldValue(m_Original, Value, NameOf(Original))
            End Set
        End Property

        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set
                SetFieldValue(m_ClaimControlId, Value, NameOf(ClaimControlId))
            End Set
        End Property

        Public Property ClaimControlPropertyNum As Int32
            Get
                Return m_ClaimControlPropertyNum
            End Get
            Set
                SetFieldValue(m_ClaimControlPropertyNum, Value, NameOf(ClaimControlPropertyNum))
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set
                SetFieldValue(m_Enabled, Value, NameOf(Enabled))
            End Set
        End Property

        <DataMember(Name:="ClaimAIs", EmitDefaultValue:=False)>
        Protected m_ClaimAIs As InsCollection(Of ClaimControlPropertyAI)
        Public Overloads Property ClaimAIs As InsCollection(Of ClaimControlPropertyAI)
            Get
                ' The getter creates the collection on first read, so callers never get Nothing
                ' from it. Assigning Nothing through the setter means the next read returns a
                ' fresh empty collection. Until something reads it, the field stays Nothing and is
                ' skipped when serialized.
                If m_ClaimAIs Is Nothing Then m_ClaimAIs = New InsCollection(Of ClaimControlPropertyAI)
                Return m_ClaimAIs
            End Get
            Set
                m_ClaimAIs = Value
            End Set
        End Property

        <DataMember(Name:="XactwareAppraisalEstimates", EmitDefaultValue:=False)>
        Protected m_XactwareAppraisalEstimates As InsCollection(Of XactwareAppraisalEstimate)
        Public Property XactwareAppraisalEstimates As InsCollection(Of XactwareAppraisalEstimate)
            Get
                ' Same pattern as ClaimAIs: the getter never returns Nothing, and the setter
                ' stores whatever it is given without going through SetFieldValue.
                If (m_XactwareAppraisalEstimates Is Nothing) Then m_XactwareAppraisalEstimates = New InsCollection(Of XactwareAppraisalEstimate)
                Return m_XactwareAppraisalEstimates
            End Get
            Set
                m_XactwareAppraisalEstimates = Value
            End Set
        End Property
#End Region

#Region "Serialization Handling"
        ' The following methods are run when the container class is actually doing the serializing.
        ' Manually serialized classes will not trigger the OnSerializing event. Note also that OnSerializing is NOT
        ' run when using InsCollection.ToXml, only the RunSerialization() version, as we are using the same XmlWriter
        ' built by the Container class, which will call the RunSerialization() routine.

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' The DataTable attribute spans three columns: claimcontrol_id, claimcontrolproperty_num and
    ''' claimcontrolpropertyai_num. Only the last two are mapped by fields declared in this class.
    ''' The Entity attribute names the name, address, phone and email link types for the record.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimControlPropertyAdditionalInterest", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimControlPropertyAI", "", "claimcontrol_id", "claimcontrolproperty_num", "claimcontrolpropertyai_num")>
    <Entity("ClaimControlPropertyAINameLink", "ClaimControlPropertyAIAddressLink", "ClaimControlPropertyAIPhoneLink", "ClaimControlPropertyAIEmailLink", True, False, False, False, False)>
    Public Class ClaimControlPropertyAI
        Inherits ClaimControlAI

        <DataField("claimcontrolproperty_num")> <DataMember(Name:="ClaimControlPropertyNum", EmitDefaultValue:=False)> Protected m_ClaimControlPropertyNum As Int32
        <DataField("claimcontrolpropertyai_num")> <DataMember(Name:="ClaimControlPropertyAINum", EmitDefaultValue:=False)> Protected m_ClaimControlPropertyAINum As Int32

        Public Sub New()
        End Sub

#Region "Public Properties"

        Public Property ClaimControlPropertyNum As Int32
            Get
                Return m_ClaimControlPropertyNum
            End Get
            Set
                SetFieldValue(m_ClaimControlPropertyNum, Value, NameOf(ClaimControlPropertyNum))
            End Set
        End Property

        Public Property ClaimControlPropertyAINum As Int32
            Get
                Return m_ClaimControlPropertyAINum
            End Get
            Set
                SetFieldValue(m_ClaimControlPropertyAINum, Value, NameOf(ClaimControlPropertyAINum))
            End Set
        End Property
#End Region

    End Class

End Namespace
