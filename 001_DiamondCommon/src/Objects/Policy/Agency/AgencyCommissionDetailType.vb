' Describes one commission detail type row in the AgencyCommissionDetailType table, keyed by
' agencycommissiondetailtype_id, with a state line-of-business id and a description. Setters route
' through the inherited SetFieldValue. The serialization hooks act only on Description: a blank
' value is set to Nothing before writing so it is omitted, restored to String.Empty after writing,
' and set to String.Empty after reading.
Namespace Objects.Policy.Agency
    ''' <summary>
    ''' The last argument of DataTable names the key column, the same column that
    ''' m_AgencyCommissionDetailTypeId maps to. DataFieldMissing lists added_date and pcadded_date.
    ''' </summary>
    <System.Serializable()>
    <Attributes.IdField()>
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
     Attributes.DataTable("Connection_Company", "AgencyCommissionDetailType", "", "agencycommissiondetailtype_id"),
     Attributes.DataFieldMissing("added_date", "pcadded_date")>
    Public Class AgencyCommissionDetailType
        Inherits InsObject

#Region "Fields"

        ' AgencyCommissionDetailType table fields
        <Attributes.DataField("agencycommissiondetailtype_id")>
        <System.Runtime.Serialization.DataMember(Name:="AgencyCommissionDetailTypeId", EmitDefaultValue:=False)>
        Protected m_AgencyCommissionDetailTypeId As Integer

        <Attributes.DataField("companystatelob_id")>
        <System.Runtime.Serialization.DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Protected m_CompanyStateLobId As Integer

        ''' <summary>
        ''' Starting at String.Empty means a new instance already holds the value the serialization
        ''' hooks restore, so Description is not Nothing unless a caller sets it that way.
        ''' </summary>
        <Attributes.DataField("description")>
        <System.Runtime.Serialization.DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty

#End Region

#Region "Constructor"

        Public Sub New()

        End Sub

#End Region

#Region "Properties"

        Public Property AgencyCommissionDetailTypeId() As Integer
            Get
                Return m_AgencyCommissionDetailTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyCommissionDetailTypeId, value, "AgencyCommissionDetailTypeId", True)
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property

        ''' <summary>
        ''' Nothing or whitespace is stored as given; it is only normalized around serialization.
        ''' </summary>
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

#End Region

#Region "Serialization Event Handlers"

        ''' <summary>
        ''' For example, a Description of two spaces is written as an absent member, and after
        ''' OnSerialized the object holds String.Empty instead of the spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' to reduce the size of the serialized object
            ' make sure serialized string and Boolean 
            ' fields are set to Nothing if they have the db default Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' If the incoming data has no Description member, the field is Nothing at this point and
        ''' is turned into String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

#End Region

    End Class
End Namespace
