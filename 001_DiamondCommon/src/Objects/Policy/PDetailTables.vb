' Describes one row of the PDetailTables table: an integer id, a table name, a key-fields string,
' a level count, a connection type id and a renewal-underwriting display flag. Each field carries
' both a DataField column name and a DataMember name, and every setter passes True as the last
' argument of the inherited SetFieldValue. The two string fields are kept non-null in memory. The
' constructor sets them to String.Empty, and the serialization hooks turn blank values into
' Nothing just before a write and back into String.Empty afterwards. Deserialization fills in
' String.Empty for any string that arrived missing.
#Region "Using directives"

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

#End Region

Namespace Objects.Policy

    '''<summary>
    '''This object contains info about the valid PDetailTables.
    '''</summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "PDetailTables", "pdetailtables_id", New String() {"pdetailtables_id"})>
    Public Class PDetailTables
        Inherits InsObject

#Region "Data elements"

        ''' <summary>
        ''' The DataTable attribute on the class names pdetailtables_id as the key column, matching
        ''' this field's DataField name.
        ''' </summary>
        <DataField("pdetailtables_id")>
        <DataMember(Name:="PDetailTablesId", EmitDefaultValue:=False)>
        Protected m_PDetailTablesId As Int32

        <DataField("tablename")>
        <DataMember(Name:="TableName", EmitDefaultValue:=False)>
        Protected m_TableName As String

        <DataField("keyfields")>
        <DataMember(Name:="KeyFields", EmitDefaultValue:=False)>
        Protected m_KeyFields As String

        <DataField("levelsunderpolicyimage")>
        <DataMember(Name:="LevelsUnderPolicyImage", EmitDefaultValue:=False)>
        Protected m_LevelsUnderPolicyImage As Int32

        <DataField("connectiontype_id")>
        <DataMember(Name:="ConnectionTypeId", EmitDefaultValue:=False)>
        Protected m_ConnectionTypeId As Int32

        <DataField("ru_do_not_display")>
        <DataMember(Name:="RenewalUnderwritingDoNotDisplay", EmitDefaultValue:=False)>
        Protected m_RenewalUnderwritingDoNotDisplay As Boolean

#End Region

        ''' <summary>
        ''' Starting both strings at String.Empty keeps a new object's TableName and KeyFields
        ''' getters from returning Nothing.
        ''' </summary>
        Public Sub New()
            m_TableName = String.Empty
            m_KeyFields = String.Empty
        End Sub

        Public Property PDetailTablesId As Int32
            Get
                Return m_PDetailTablesId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_PDetailTablesId, value, "PDetailTablesId", True)
            End Set
        End Property

        Public Property TableName As String
            Get
                Return m_TableName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_TableName, value, "TableName", True)
            End Set
        End Property

        Public Property KeyFields As String
            Get
                Return m_KeyFields
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_KeyFields, value, "KeyFields", True)
            End Set
        End Property

        Public Property LevelsUnderPolicyImage As Int32
            Get
                Return m_LevelsUnderPolicyImage
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_LevelsUnderPolicyImage, value, "LevelsUnderPolicyImage", True)
            End Set
        End Property

        Public Property ConnectionTypeId As Int32
            Get
                Return m_ConnectionTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_ConnectionTypeId, value, "ConnectionTypeId", True)
            End Set
        End Property

        Public Property RenewalUnderwritingDoNotDisplay As Boolean
            Get
                Return m_RenewalUnderwritingDoNotDisplay
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_RenewalUnderwritingDoNotDisplay, value, "RenewalUnderwritingDoNotDisplay", True)
            End Set
        End Property

#Region "Serialization Methods"
        ''' <summary>
        ''' OnSerializingAttribute() is called before serialization occurs.
        ''' If non-nullable values are used, populate the element with data.        
        ''' </summary>
        ''' <param name="context">StreamingContext</param>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'String.Empty to null values
            If String.IsNullOrWhiteSpace(m_TableName) Then
                ' Blank or whitespace-only text becomes Nothing so that, with EmitDefaultValue
                ' False, the element is left out of the output; for example, a TableName of three
                ' spaces is sent as absent.
                m_TableName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_KeyFields) Then
                m_KeyFields = Nothing
            End If

        End Sub

        ''' <summary>
        ''' OnSerializedAttribute() is called after serialization occurs.
        ''' if non-nullable values are used, set the element back to the default value.        
        ''' </summary>
        ''' <param name="context">StreamingContext</param>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'Null values to String.Empty
            If m_TableName Is Nothing Then
                ' Runs after the write and restores String.Empty. A value blanked before the write
                ' does not get its whitespace back, so the three-space TableName now reads as
                ' String.Empty.
                m_TableName = String.Empty
            End If
            If m_KeyFields Is Nothing Then
                m_KeyFields = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' OnDeserializedAttribute() is called after deserialization occurs.
        ''' If non-nullable values are used, set the element back to the default value.
        ''' </summary>
        ''' <param name="context">StreamingContext</param>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'Null values to String.Empty
            If m_TableName Is Nothing Then
                ' An element absent from the input leaves its field Nothing, and deserialization
                ' does not run the constructor, so String.Empty is filled in here to match the
                ' state a new object starts with.
                m_TableName = String.Empty
            End If
            If m_KeyFields Is Nothing Then
                m_KeyFields = String.Empty
            End If
        End Sub
#End Region

    End Class
End Namespace
