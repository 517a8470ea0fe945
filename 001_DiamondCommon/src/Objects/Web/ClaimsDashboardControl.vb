' Describes one claims dashboard column as a WebControl: its column type, its place in the order,
' the report it uses, and a description with an optional override. The three serialization
' callbacks work as a cycle around the two description strings. Blank values become Nothing just
' before writing so they are omitted, they are set back to String.Empty right after, and any
' Nothing left by reading becomes String.Empty. After either writing or reading, code using the
' object therefore sees a non-Nothing description.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Web

    <Serializable()>
    <DataContract(Name:="WebClaimsDashboardControl", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClaimsDashboardControl

        Inherits WebControl

#Region "Fields"

        ''' <summary>
        ''' These two members have no DataField attribute, unlike ReportId and the description
        ''' fields. Their setters call SetFieldValue2 without a property name, while the ReportId
        ''' setter alone uses SetFieldValue with NameOf.
        ''' </summary>
        <DataMember(Name:="ClaimsDashboardColumnTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimsDashboardColumnTypeId As Int32

        <DataMember(Name:="ColumnOrder", EmitDefaultValue:=False)>
        Protected m_ColumnOrder As Int32

        <DataField("report_id", True)>
        <DataMember(Name:="ReportId", EmitDefaultValue:=False)>
        Protected m_ReportId As Int32

        <DataField("dscr", True)>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        <DataField("description_override")>
        <DataMember(Name:="DescriptionOverride", EmitDefaultValue:=False)>
        Protected m_DescriptionOverride As String

#End Region

        Public Sub New()

        End Sub

#Region "DataMembers"

        Public Property ClaimsDashboardColumnTypeId As Int32
            Get
                Return m_ClaimsDashboardColumnTypeId
            End Get
            Set(value As Int32)
                SetFieldValue2(m_ClaimsDashboardColumnTypeId, value)
            End Set
        End Property

        Public Property ColumnOrder As Int32
            Get
                Return m_ColumnOrder
            End Get
            Set(value As Int32)
                SetFieldValue2(m_ColumnOrder, value)
            End Set
        End Property

        Public Property ReportId As Int32
            Get
                Return m_ReportId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ReportId, value, NameOf(ReportId))
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue2(m_Description, value)
            End Set
        End Property

        Public Property DescriptionOverride As String
            Get
                Return m_DescriptionOverride
            End Get
            Set(value As String)
                SetFieldValue2(m_DescriptionOverride, value)
            End Set
        End Property

#End Region

        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' This runs before writing. EmitDefaultValue:=False skips Nothing strings, so a value
            ' such as "   " is not written at all.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_DescriptionOverride) Then m_DescriptionOverride = Nothing
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' This runs after writing and puts String.Empty back. A whitespace-only value
            ' therefore ends up as String.Empty, not its original spaces.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_DescriptionOverride Is Nothing Then m_DescriptionOverride = String.Empty
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' DataContractSerializer does not run the constructor, so a description missing from
            ' the input arrives as Nothing and is replaced here.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_DescriptionOverride Is Nothing Then m_DescriptionOverride = String.Empty
        End Sub

    End Class

End Namespace
