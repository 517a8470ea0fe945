' Extends the dashboard control record with the fields that tie it to a template: a template id, a
' column type id, a column order, a report id and a description override. It inherits every field
' of Control, and its own setters use the same SetFieldValue pattern. Its callbacks treat
' DescriptionOverride the way Control treats its strings: Nothing while serializing and
' String.Empty otherwise. Template holds instances of this class in its TemplateControlLinks
' collection.
Namespace Objects.Claims.Dashboard

    ''' <summary>
    ''' Unlike Control and Template, the third DataTable argument is empty and the key list names
    ''' two columns, the template id and the inherited control id, so neither id alone is given as
    ''' the key.
    ''' </summary>
    <Serializable(), Runtime.Serialization.DataContract(Name:="ClaimsDashboardTemplateClaimsDashboardControlLink", Namespace:="http://www.ralrolor.com/common/objects/1.0"), Attributes.DataTable("connection_company", "ClaimsDashboardTemplateClaimsDashboardControlLink", "", {"claimsdashboardtemplate_id", "claimsdashboardcontrol_id"})>
    Public Class TemplateControlLink
        Inherits Objects.Claims.Dashboard.Control

        ' Database fields

        Public Property ClaimsDashboardTemplateId() As Integer
            Get
                Return m_ClaimsDashboardTemplateId
            End Get
            Set(Value As Integer)
                SetFieldValue(Of Integer)(m_ClaimsDashboardTemplateId, Value, "ClaimsDashboardTemplateId", True)
            End Set
        End Property
        <Attributes.DataField("claimsdashboardtemplate_id"), Runtime.Serialization.DataMember(Name:="ClaimsDashboardTemplateId", EmitDefaultValue:=False)> _
        Protected m_ClaimsDashboardTemplateId As Integer


        Public Property ClaimsDashboardColumnTypeId() As Integer
            Get
                Return m_ClaimsDashboardColumnTypeId
            End Get
            Set(Value As Integer)
                SetFieldValue(Of Integer)(m_ClaimsDashboardColumnTypeId, Value, "ClaimsDashboardColumnTypeId", True)
            End Set
        End Property
        <Attributes.DataField("claimsdashboardcolumntype_id"), Runtime.Serialization.DataMember(Name:="ClaimsDashboardColumnTypeId", EmitDefaultValue:=False)> _
        Protected m_ClaimsDashboardColumnTypeId As Integer


        ''' <summary>
        ''' Zero is the Integer default, so with EmitDefaultValue False a ColumnOrder of 0 is not
        ''' written and reads back as 0. The same holds for the other Integer fields of this class.
        ''' </summary>
        Public Property ColumnOrder() As Integer
            Get
                Return m_ColumnOrder
            End Get
            Set(Value As Integer)
                SetFieldValue(Of Integer)(m_ColumnOrder, Value, "ColumnOrder", True)
            End Set
        End Property
        <Attributes.DataField("column_order"), Runtime.Serialization.DataMember(Name:="ColumnOrder", EmitDefaultValue:=False)> _
        Protected m_ColumnOrder As Integer


        Public Property ReportId() As Integer
            Get
                Return m_ReportId
            End Get
            Set(Value As Integer)
                SetFieldValue(Of Integer)(m_ReportId, Value, "ReportId", True)
            End Set
        End Property
        <Attributes.DataField("report_id"), Runtime.Serialization.DataMember(Name:="ReportId", EmitDefaultValue:=False)> _
        Protected m_ReportId As Integer


        Public Property DescriptionOverride() As String
            Get
                Return m_DescriptionOverride
            End Get
            Set(Value As String)
                SetFieldValue(Of String)(m_DescriptionOverride, Value, "DescriptionOverride", True)
            End Set
        End Property
        <Attributes.DataField("description_override"), Runtime.Serialization.DataMember(Name:="DescriptionOverride", EmitDefaultValue:=False)> _
        Protected m_DescriptionOverride As String


#Region "Serialization Methods"

        ''' <summary>
        ''' This callback handles only DescriptionOverride: an override that is empty or only
        ''' whitespace becomes Nothing and is left out of the output.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_DescriptionOverride) Then m_DescriptionOverride = Nothing
        End Sub
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_DescriptionOverride Is Nothing Then m_DescriptionOverride = String.Empty
        End Sub
        ''' <summary>
        ''' An override missing from the payload ends up as String.Empty instead of Nothing,
        ''' matching the state after OnSerializedMethod.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_DescriptionOverride Is Nothing Then m_DescriptionOverride = String.Empty
        End Sub

#End Region

    End Class

End Namespace
