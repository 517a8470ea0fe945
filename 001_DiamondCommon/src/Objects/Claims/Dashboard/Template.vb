' Maps a dashboard template record onto an InsObject and carries the control links that belong to
' it. The id and description follow the same pattern as the control class: setters go through the
' inherited SetFieldValue, and callbacks leave a blank description out of serialization and
' restore String.Empty afterwards. The link collection is created on first read and travels with
' the template through the data contract.
Namespace Objects.Claims.Dashboard

    <Serializable(), Runtime.Serialization.DataContract(Name:="ClaimsDashboardTemplate", Namespace:="http://www.ralrolor.com/common/objects/1.0"), Attributes.DataTable("connection_company", "ClaimsDashboardTemplate", "claimsdashboardtemplate_id", {"claimsdashboardtemplate_id"})>
    Public Class Template
        Inherits InsObject

        ' Database fields

        Public Property ClaimsDashboardTemplateId() As Integer
            Get
                Return m_ClaimsDashboardTemplateId
            End Get
            Set(Value As Integer)
                SetFieldValue(Of Integer)(m_ClaimsDashboardTemplateId, Value, "ClaimsDashboardTemplateId", True)
            End Set
        End Property
        ''' <summary>
        ''' An id of 0 is the Integer default, so with EmitDefaultValue False it is not written and
        ''' reads back as 0.
        ''' </summary>
        <Attributes.DataField("claimsdashboardtemplate_id"), Runtime.Serialization.DataMember(Name:="ClaimsDashboardTemplateId", EmitDefaultValue:=False)> _
        Protected m_ClaimsDashboardTemplateId As Integer


        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(Value As String)
                SetFieldValue(Of String)(m_Description, Value, "Description", True)
            End Set
        End Property
        <Attributes.DataField("dscr"), Runtime.Serialization.DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String


        ' Collections


        Public Property TemplateControlLinks() As InsCollection(Of TemplateControlLink)
            Get
                ' Reading the links never returns Nothing: a missing collection is created empty
                ' here, directly on the field, so this first creation does not go through
                ' SetFieldValue.
                If m_TemplateControlLinks Is Nothing Then m_TemplateControlLinks = New InsCollection(Of TemplateControlLink)()
                Return m_TemplateControlLinks
            End Get
            Set(Value As InsCollection(Of TemplateControlLink))
                SetFieldValue(Of InsCollection(Of TemplateControlLink))(m_TemplateControlLinks, Value, "TemplateControlLinks", True)
            End Set
        End Property
        ''' <summary>
        ''' This field carries a DataMember attribute, so under this DataContract the serializer
        ''' sends the links with the template. After deserialization the getter returns the links
        ''' that were sent.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="TemplateControlLinks", EmitDefaultValue:=False)> _
        Private m_TemplateControlLinks As InsCollection(Of TemplateControlLink)


#Region "Serialization Methods"

        ''' <summary>
        ''' A blank or whitespace-only description becomes Nothing, so EmitDefaultValue False leaves
        ''' it out of the output.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
        ''' <summary>
        ''' A payload without a description leaves the field Nothing; this sets it to String.Empty,
        ''' so the property reads the same as it did on the sending side.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

#End Region

    End Class

End Namespace
