' Represents one extra piece of information attached to a policy form, carried as a serializable
' data contract. Its fields map to columns through DataField and to contract names through
' DataMember. Setters go through the inherited SetFieldValue. Three serialization callbacks keep
' the two text fields out of the output when blank, then leave them as empty strings after writing
' or reading.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy.PolicyForms

    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable(),
    DataTable("Connection_Company", "PolicyFormAdditionalInfo", "", {"policy_id", "policyimage_num", "policyform_num",
    "policyformadditionalinfo_num"}),
    DataFieldMissing({"added_date"})>
    Public Class PolicyFormAdditionalInfo
        Inherits InsPolicyDetailTableObject

#Region "Fields"
        <DataField("policyform_num"), DataMember(Name:="PolicyFormNum", EmitDefaultValue:=False)>
        Protected m_PolicyFormNum As Integer
        <DataField("policyformadditionalinfo_num"), DataMember(Name:="PolicyFormAdditionalInfoNum",
            EmitDefaultValue:=False)>
        Protected m_PolicyFormAdditionalInfoNum As Integer
        ''' <summary>
        ''' Has no initializer and the constructor sets nothing, so Description and AddInfo read
        ''' Nothing on a new object until they are assigned or a serialization pass runs.
        ''' </summary>
        <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String
        <DataField("datatype_id", True), DataMember(Name:="DataTypeId", EmitDefaultValue:=False)>
        Protected m_DataTypeId As Integer
        <DataField("addinfo"), DataMember(Name:="AddInfo", EmitDefaultValue:=False)>
        Protected m_AddInfo As String

#End Region

        Public Sub New()

        End Sub

#Region "Properties"
        Public Property PolicyFormNum() As Integer
            Get
                Return m_PolicyFormNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyFormNum, value, "PolicyFormNum")
            End Set
        End Property
        Public Property PolicyFormAdditionalInfoNum() As Integer
            Get
                Return m_PolicyFormAdditionalInfoNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyFormAdditionalInfoNum, value, "PolicyFormAdditionalInfoNum")
            End Set
        End Property
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description")
            End Set
        End Property
        Public Property DataTypeId() As Integer
            Get
                Return m_DataTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DataTypeId, value, "DataTypeId")
            End Set
        End Property
        Public Property AddInfo() As String
            Get
                Return m_AddInfo
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AddInfo, value, "AddInfo")
            End Set
        End Property
#End Region 'Properties

#Region " Serialization Methods "
        ''' <summary>
        ''' Empty or whitespace-only text becomes Nothing so the EmitDefaultValue:=False members are
        ''' left out; for example, an AddInfo of " " is omitted entirely and later reads as "".
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_AddInfo) Then m_AddInfo = Nothing
        End Sub
        ''' <summary>
        ''' Restores the cleared fields as empty strings, so after any write a Description that was
        ''' Nothing reads as "" rather than Nothing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_AddInfo Is Nothing Then m_AddInfo = String.Empty
        End Sub
        ''' <summary>
        ''' Fields missing from the input arrive as Nothing. This sets them to empty strings, so a
        ''' freshly read object never reports Nothing for these two.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_AddInfo Is Nothing Then m_AddInfo = String.Empty
        End Sub
#End Region 'Serialization Methods
    End Class

End Namespace
