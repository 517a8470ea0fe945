' Holds a set of text values describing one endorsement change as a data contract on InsObject,
' with no numeric or date members. Properties read their field and write through SetFieldValue
' with the property name. The serialization hooks turn blank strings into Nothing before writing,
' so EmitDefaultValue:=False omits them. They then turn Nothing into String.Empty after writing
' and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums

Namespace Objects.Transactions

    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"),
     Serializable()>
    Public Class EndorsementChange
        Inherits InsObject

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' These fields have no initializer, unlike the strings in CancelStatus. A newly
        ''' constructed EndorsementChange therefore returns Nothing from every property until
        ''' something is assigned or the object passes through serialization.
        ''' </summary>
        <DataMember(Name:="ChangeAddDelete", EmitDefaultValue:=False)>
        Protected m_ChangeAddDelete As String
        Public Property ChangeAddDelete As String
            Get
                Return m_ChangeAddDelete
            End Get
            Set(value As String)
                ' Setters pass through the inherited SetFieldValue with the property name. The
                ' members carry only a DataMember name, with no DataField attribute.
                SetFieldValue(m_ChangeAddDelete, value, "ChangeAddDelete", True)
            End Set
        End Property

        <DataMember(Name:="TableName", EmitDefaultValue:=False)>
        Protected m_TableName As String
        Public Property TableName As String
            Get
                Return m_TableName
            End Get
            Set(value As String)
                SetFieldValue(m_TableName, value, "TableName", True)
            End Set
        End Property

        <DataMember(Name:="FieldName", EmitDefaultValue:=False)>
        Protected m_FieldName As String
        Public Property FieldName As String
            Get
                Return m_FieldName
            End Get
            Set(value As String)
                SetFieldValue(m_FieldName, value, "FieldName", True)
            End Set
        End Property

        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String
        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        <DataMember(Name:="PolicyStatusCode", EmitDefaultValue:=False)>
        Protected m_PolicyStatusCode As String
        Public Property PolicyStatusCode As String
            Get
                Return m_PolicyStatusCode
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyStatusCode, value, "PolicyStatusCode", True)
            End Set
        End Property

        <DataMember(Name:="NewValue", EmitDefaultValue:=False)>
        Protected m_NewValue As String
        Public Property NewValue As String
            Get
                Return m_NewValue
            End Get
            Set(value As String)
                SetFieldValue(m_NewValue, value, "NewValue", True)
            End Set
        End Property

        <DataMember(Name:="CoverageCodeDesc", EmitDefaultValue:=False)>
        Protected m_CoverageCodeDesc As String
        Public Property CoverageCodeDesc As String
            Get
                Return m_CoverageCodeDesc
            End Get
            Set(value As String)
                SetFieldValue(m_CoverageCodeDesc, value, "CoverageCodeDesc", True)
            End Set
        End Property

        <DataMember(Name:="Level", EmitDefaultValue:=False)>
        Protected m_Level As String
        Public Property Level As String
            Get
                Return m_Level
            End Get
            Set(value As String)
                SetFieldValue(m_Level, value, "Level", True)
            End Set
        End Property

#Region "Serialization Event Handlers"

        'Serialization does not properly handle zero-length strings.
        'So we need to instead use Nothing when possible.

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only values count as blank here. A TableName of " " is set to Nothing and
            ' so is left out of the output because of EmitDefaultValue:=False.
            If String.IsNullOrWhiteSpace(m_ChangeAddDelete) Then m_ChangeAddDelete = Nothing
            If String.IsNullOrWhiteSpace(m_TableName) Then m_TableName = Nothing
            If String.IsNullOrWhiteSpace(m_FieldName) Then m_FieldName = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyStatusCode) Then m_PolicyStatusCode = Nothing
            If String.IsNullOrWhiteSpace(m_NewValue) Then m_NewValue = Nothing
            If String.IsNullOrWhiteSpace(m_CoverageCodeDesc) Then m_CoverageCodeDesc = Nothing
            If String.IsNullOrWhiteSpace(m_Level) Then m_Level = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores String.Empty after writing. Because the fields start as Nothing,
            ' serializing a freshly built instance changes every untouched property from Nothing
            ' to String.Empty, and a value like " " ends up as String.Empty too.
            If m_ChangeAddDelete Is Nothing Then m_ChangeAddDelete = String.Empty
            If m_TableName Is Nothing Then m_TableName = String.Empty
            If m_FieldName Is Nothing Then m_FieldName = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_PolicyStatusCode Is Nothing Then m_PolicyStatusCode = String.Empty
            If m_NewValue Is Nothing Then m_NewValue = String.Empty
            If m_CoverageCodeDesc Is Nothing Then m_CoverageCodeDesc = String.Empty
            If m_Level Is Nothing Then m_Level = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Members absent from the input arrive as Nothing, including every blank value dropped
            ' by OnSerializingMethod. Each is reset to String.Empty, so right after
            ' deserialization none of the eight properties returns Nothing.
            If m_ChangeAddDelete Is Nothing Then m_ChangeAddDelete = String.Empty
            If m_TableName Is Nothing Then m_TableName = String.Empty
            If m_FieldName Is Nothing Then m_FieldName = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_PolicyStatusCode Is Nothing Then m_PolicyStatusCode = String.Empty
            If m_NewValue Is Nothing Then m_NewValue = String.Empty
            If m_CoverageCodeDesc Is Nothing Then m_CoverageCodeDesc = String.Empty
            If m_Level Is Nothing Then m_Level = String.Empty
        End Sub

#End Region

    End Class

End Namespace
