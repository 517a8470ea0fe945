' Carries one claim feature's identifying data for reinsurance processing: policy, claim, claimant
' and feature numbers, plus the lookup ids for status, line of business, coverage, annual
' statement line, peril and catastrophe. Each protected field has two mappings: a DataField
' attribute giving its column name and a DataMember attribute giving its serialized name. Each
' property reads its field directly but routes writes through the inherited SetFieldValue, passing
' the field, the new value, the property name and True.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Reinsurance

    ''' <summary>
    ''' Both attributes are present, so the class can go through binary serialization, which takes
    ''' every field, and through DataContractSerializer, which takes only the DataMember fields
    ''' under their declared names.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ReinsuranceClaimFeatureInfo
        Inherits InsObject


        ''' <summary>
        ''' With EmitDefaultValue set to False, a field still at its type default is left out of the
        ''' data contract output. For example, a PolicyId of 0 or a PolicyNumber of Nothing is not
        ''' written, and on reading it back the field stays at that same default.
        ''' </summary>
        <DataField("policy_id")>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        <DataField("policy_number")>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String

        <DataField("claim_number")>
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Protected m_ClaimNumber As String

        <DataField("claimcontrolstatus_id")>
        <DataMember(Name:="ClaimControlStatusId", EmitDefaultValue:=False)>
        Protected m_ClaimControlStatusId As Integer

        <DataField("companystatelob_id")>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Protected m_CompanyStateLobId As Integer

        <DataField("loss_date")>
        <DataMember(Name:="LossDate", EmitDefaultValue:=False)>
        Protected m_LossDate As Date

        ''' <summary>
        ''' Only this field and m_ClaimCatastropheId pass a second argument, True, to DataField;
        ''' every other field gives just the column name.
        ''' </summary>
        <DataField("coveragecode_id", True)>
        <DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)>
        Protected m_CoverageCodeId As Integer



        <DataField("asl_id")>
        <DataMember(Name:="ASLId", EmitDefaultValue:=False)>
        Protected m_ASLId As Integer

        <DataField("majorperil_id")>
        <DataMember(Name:="MajorPerilId", EmitDefaultValue:=False)>
        Protected m_MajorPerilId As Integer


        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer

        <DataField("claimfeature_num")>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer

        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        ''' <summary>
        ''' The column string reads claimcatastrophie_id while the serialized name reads
        ''' ClaimCatastropheId. The two strings are independent, so renaming one leaves the other
        ''' unchanged.
        ''' </summary>
        <DataField("claimcatastrophie_id", True)>
        <DataMember(Name:="ClaimCatastropheId", EmitDefaultValue:=False)>
        Protected m_ClaimCatastropheId As Integer

        ''' <summary>
        ''' DataContractSerializer does not run constructors when it rebuilds an instance. Any
        ''' default set here would reach objects built with New but not deserialized ones, and the
        ''' two would then differ.
        ''' </summary>
        Public Sub New()
            ' (do not initialize or set defaults for members in the New procedure)
        End Sub

        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal value As Integer)
                ' Subclasses can assign m_PolicyId and the other protected fields directly, which
                ' skips this SetFieldValue call and whatever it does with the property name and
                ' flag.
                Me.SetFieldValue(Of Integer)(Me.m_PolicyId, value, "PolicyId", True)
            End Set
        End Property


        Public Property PolicyNumber() As String
            Get
                Return Me.m_PolicyNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property


        Public Property ClaimNumber() As String
            Get
                Return Me.m_ClaimNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_ClaimNumber, value, "ClaimNumber", True)
            End Set
        End Property


        Public Property ClaimControlStatusId() As Integer
            Get
                Return Me.m_ClaimControlStatusId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimControlStatusId, value, "ClaimControlStatusId", True)
            End Set
        End Property


        Public Property CompanyStateLobId() As Integer
            Get
                Return Me.m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property


        Public Property LossDate() As Date
            Get
                Return Me.m_LossDate
            End Get
            Set(ByVal value As Date)
                ' An unset LossDate holds the Date type default, so EmitDefaultValue omits it from
                ' data contract output just as 0 is omitted for the integer ids.
                Me.SetFieldValue(Of Date)(Me.m_LossDate, value, "LossDate", True)
            End Set
        End Property


        Public Property CoverageCodeId() As Integer
            Get
                Return Me.m_CoverageCodeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CoverageCodeId, value, "CoverageCodeId", True)
            End Set
        End Property


        Public Property ASLId() As Integer
            Get
                Return Me.m_ASLId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ASLId, value, "ASLId", True)
            End Set
        End Property


        Public Property MajorPerilId() As Integer
            Get
                Return Me.m_MajorPerilId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_MajorPerilId, value, "MajorPerilId", True)
            End Set
        End Property


        Public Property ClaimantNum() As Integer
            Get
                Return Me.m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property


        Public Property ClaimFeatureNum() As Integer
            Get
                Return Me.m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        Public Property ClaimControlId() As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property


        Public Property ClaimCatastropheId() As Integer
            Get
                Return Me.m_ClaimCatastropheId
            End Get
            Set(ByVal value As Integer)
                ' This is the last property. It follows the same get and SetFieldValue pattern as
                ' the rest, so adding a field means a new attributed member and a matching
                ' property written the same way.
                Me.SetFieldValue(Of Integer)(Me.m_ClaimCatastropheId, value, "ClaimCatastropheId", True)
            End Set
        End Property


        ''' <summary>
        ''' The serializer calls these three hooks before writing, after writing and after reading.
        ''' All three bodies are empty, so field values pass through serialization unchanged.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

End Namespace
