' Describes one workflow subtype: its id, a description and an enabled flag, mapped to the
' WorkflowSubType table with workflowsubtype_id named as its id column. The base id getter creates
' an IdValue on first read, so it does not return Nothing. The serialization hooks keep
' Description from being sent as blank text and leave it non-null after each round.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace Objects.Workflow
<Serializable()> _
    <DataContract(Name:="WorkflowSubType", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("connection_company", "WorkflowSubType", "workflowsubtype_id", {"workflowsubtype_id"})> _
    <DataFieldMissing("added_date")> _
 <KnownType(GetType(WorkflowSubType))> _
 Public Class WorkflowSubType
        Inherits InsTableObject

#Region "Fields"
        ''' <summary>
        ''' This field is serialized under the member name in the DataMember attribute, which does
        ''' not match the field name, so clients see that attribute name.
        ''' </summary>
        <DataField("workflowsubtype_id")> _
        <DataMember(Name:="WorkkflowId", EmitDefaultValue:=False)> _
        Protected m_WorkflowSubTypeId As IdValue

        ''' <summary>
        ''' The initializer applies only to objects built by the constructor. Deserialization skips
        ''' it, which is why OnDeserializedMethod resets a missing description.
        ''' </summary>
        <DataField("dscr")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String = String.Empty

        <DataField("enabled")> _
        <DataMember(Name:="Enabled", EmitDefaultValue:=False)> _
        Protected m_Enabled As Boolean

#End Region

#Region "Properties"
        Public Overridable Property WorkflowSubTypeId() As IdValue
            Get
                If (m_WorkflowSubTypeId Is Nothing) Then
                    m_WorkflowSubTypeId = New IdValue()
                End If
                Return m_WorkflowSubTypeId
            End Get
            Set(ByVal value As IdValue)
                m_WorkflowSubTypeId = value
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Enabled, value, "Enabled", True)
            End Set
        End Property

#End Region

#Region "Serialization Methods"
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace or empty descriptions become Nothing so they are omitted from the output.
            ' OnSerializedMethod then puts String.Empty back, so " " ends as an empty string.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
#End Region
    End Class
End Namespace
