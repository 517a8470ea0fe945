' Maps one dashboard control record onto an InsObject: each public property wraps a protected
' field that carries both a database column mapping and a data-contract member name. Setters pass
' the field, the new value and the property name to the inherited SetFieldValue rather than
' assigning directly. The three serialization callbacks keep the string fields empty instead of
' Nothing in memory, while letting blank strings drop out of the serialized data.
Namespace Objects.Claims.Dashboard

    ''' <summary>
    ''' The DataTable arguments give claimsdashboardcontrol_id both as the id column and as the only
    ''' entry of the key list. TemplateControlLink, which inherits this class, passes different
    ''' ones.
    ''' </summary>
    <Serializable(), Runtime.Serialization.DataContract(Name:="ClaimsDashboardControl", Namespace:="http://www.ralrolor.com/common/objects/1.0"), Attributes.DataTable("connection_company", "ClaimsDashboardControl", "claimsdashboardcontrol_id", {"claimsdashboardcontrol_id"})>
    Public Class Control
        Inherits InsObject

        ' Database fields

        Public Property ClaimsDashboardControlId() As Integer
            Get
                Return m_ClaimsDashboardControlId
            End Get
            Set(Value As Integer)
                SetFieldValue(Of Integer)(m_ClaimsDashboardControlId, Value, "ClaimsDashboardControlId", True)
            End Set
        End Property
        ''' <summary>
        ''' With EmitDefaultValue False, an id of 0 (the Integer default) is not written and reads
        ''' back as 0.
        ''' </summary>
        <Attributes.DataField("claimsdashboardcontrol_id"), Runtime.Serialization.DataMember(Name:="ClaimsDashboardControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimsDashboardControlId As Integer


        Public Property AssemblyNamespace() As String
            Get
                Return m_AssemblyNamespace
            End Get
            Set(Value As String)
                SetFieldValue(Of String)(m_AssemblyNamespace, Value, "AssemblyNamespace", True)
            End Set
        End Property
        <Attributes.DataField("assembly_namespace", True), Runtime.Serialization.DataMember(Name:="AssemblyNamespace", EmitDefaultValue:=False)> _
        Protected m_AssemblyNamespace As String


        Public Property Title() As String
            Get
                Return m_Title
            End Get
            Set(Value As String)
                SetFieldValue(Of String)(m_Title, Value, "Title", True)
            End Set
        End Property
        <Attributes.DataField("title", True), Runtime.Serialization.DataMember(Name:="Title", EmitDefaultValue:=False)> _
        Protected m_Title As String


        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(Value As String)
                SetFieldValue(Of String)(m_Description, Value, "Description", True)
            End Set
        End Property
        <Attributes.DataField("dscr", True), Runtime.Serialization.DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String


        Public Property IsWide() As Boolean
            Get
                Return m_IsWide
            End Get
            Set(Value As Boolean)
                SetFieldValue(Of Boolean)(m_IsWide, Value, "IsWide", True)
            End Set
        End Property
        ''' <summary>
        ''' False is the Boolean default, so a control that is not wide is left out of the payload
        ''' and deserializes as False.
        ''' </summary>
        <Attributes.DataField("is_wide", True), Runtime.Serialization.DataMember(Name:="IsWide", EmitDefaultValue:=False)> _
        Protected m_IsWide As Boolean


#Region "Serialization Methods"

        ''' <summary>
        ''' Runs just before serialization: a string that is Nothing, empty or only whitespace
        ''' becomes Nothing, and EmitDefaultValue False then leaves it out; a Title of three spaces,
        ''' for example, is not sent.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_AssemblyNamespace) Then m_AssemblyNamespace = Nothing
            If String.IsNullOrWhiteSpace(m_Title) Then m_Title = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub
        ''' <summary>
        ''' Puts String.Empty back after serialization, so the three-space Title from the example
        ''' above comes back as an empty string, not as its original spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_AssemblyNamespace Is Nothing Then m_AssemblyNamespace = String.Empty
            If m_Title Is Nothing Then m_Title = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
        ''' <summary>
        ''' Strings absent from the payload stay Nothing after deserialization; setting them to
        ''' String.Empty gives the receiver the same state the sender had after OnSerializedMethod.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_AssemblyNamespace Is Nothing Then m_AssemblyNamespace = String.Empty
            If m_Title Is Nothing Then m_Title = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

#End Region

    End Class

End Namespace
