Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Lookup.Advanced
    ''' <summary>
    ''' The <see cref="Input"/> model class provides item level properties that can be used to process a query.
    ''' </summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")>
    Public Class Input
        Inherits InsObject

#Region "Objects"
        ''' <summary>
        ''' The internal variable for holding a setting to ignore the limit on returned records
        ''' </summary>
        <DataMember(Name:="IgnoreLimit", EmitDefaultValue:=False)>
        Protected m_IgnoreLimit As Boolean
        ''' <summary>
        ''' The internal variable for holding the setting for loading all records
        ''' </summary>
        <DataMember(Name:="DateSqlAll", EmitDefaultValue:=False)>
        Protected m_DateSqlAll As Boolean
        ''' <summary>
        ''' The internal variable for holding the current date for retrieving records
        ''' </summary>
        <DataMember(Name:="DateSqlCurrentDate", EmitDefaultValue:=False)> _
        Protected m_DateSqlCurrentDate As Date
        ''' <summary>
        ''' The internal variable for holding the date to use to retrieve records
        ''' </summary>
        <DataMember(Name:="DateSqlLookupDate", EmitDefaultValue:=False)> _
        Protected m_DateSqlLookupDate As Date
        ''' <summary>
        ''' The internal variable for setting the records to be retrieved by using the effective date
        ''' </summary>
        <DataMember(Name:="DateSqlLookupByEffDate", EmitDefaultValue:=False)> _
        Protected m_DateSqlLookupByEffDate As Boolean
        ''' <summary>
        ''' The internal variable for setting the records to be retrieved by using the expiration date
        ''' </summary>
        <DataMember(Name:="DateSqlLookupByExpDate", EmitDefaultValue:=False)> _
        Protected m_DateSqlLookupByExpDate As Boolean
        ''' <summary>
        ''' The internal variable for holding the descriptive field 
        ''' </summary>
        <DataMember(Name:="DscrField", EmitDefaultValue:=False)>
        Protected m_DscrField As [String]
        ''' <summary>
        ''' The internal variable for holding the field name of the data to be lookedup
        ''' </summary>
        <DataMember(Name:="FieldName", EmitDefaultValue:=False)>
        Protected m_FieldName As [String]
        ''' <summary>
        ''' The internal variable for holding the key field
        ''' </summary>
        <DataMember(Name:="KeyField", EmitDefaultValue:=False)>
        Protected m_KeyField As [String]
        ''' <summary>
        ''' The internal variable for holding the field used to search for the data
        ''' </summary>
        <DataMember(Name:="SearchDscr", EmitDefaultValue:=False)>
        Protected m_SearchDscr As [String]
        ''' <summary>
        ''' The internal variable for holding the search field
        ''' </summary>
        <DataMember(Name:="SearchString", EmitDefaultValue:=False)>
        Protected m_SearchString As [String]
        ''' <summary>
        ''' The internal variable for holding the type of search to be performed
        ''' </summary>
        <DataMember(Name:="SearchType", EmitDefaultValue:=False)>
        Protected m_SearchType As [Int32]
        ''' <summary>
        ''' The internal variable for holding the status of the input constraint
        ''' </summary>
        <DataMember(Name:="Status", EmitDefaultValue:=False)>
        Protected m_Status As [Int32]
        ''' <summary>
        ''' The internal variable for holding the type number for this input constraint
        ''' </summary>
        <DataMember(Name:="TypeNum", EmitDefaultValue:=False)>
        Protected m_TypeNum As [Int32]
        ''' <summary>
        ''' The internal variable for holding the type of Sql for this input constraint
        ''' </summary>
        <DataMember(Name:="TypeSql", EmitDefaultValue:=False)>
        Protected m_TypeSql As [String]
        ''' <summary>
        ''' The internal variable for holding the data type id
        ''' </summary>
        <DataMember(Name:="DataTypeId", EmitDefaultValue:=False), DataField("datatype_id")>
        Protected m_DataTypeId As Integer

#End Region

#Region "Constructors"
        ''' <summary>
        ''' Creates a new instance of the <see cref="Input" /> class.
        ''' </summary>
        Public Sub New()

        End Sub

#End Region

#Region "Serialization Handler"
        ''' <summary>
        ''' The serialization handler for null string values.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank or whitespace-only strings become Nothing so EmitDefaultValue:=False leaves
            ' them out of the payload. A SearchString made only of spaces is therefore sent as
            ' absent. The receiver sees String.Empty, not the spaces that were entered.
            If String.IsNullOrWhiteSpace(Me.m_DscrField) Then
                Me.m_DscrField = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_FieldName) Then
                Me.m_FieldName = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_KeyField) Then
                Me.m_KeyField = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_SearchDscr) Then
                Me.m_SearchDscr = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_SearchString) Then
                Me.m_SearchString = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_TypeSql) Then
                Me.m_TypeSql = Nothing
            End If
        End Sub

        ''' <summary>
        ''' The serialization handler for null string values.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This runs on this instance after writing and turns every Nothing among the six
            ' string fields into String.Empty, including fields never assigned since New.
            ' Serializing an Input therefore changes what those getters return.
            If Me.m_DscrField Is Nothing Then
                Me.m_DscrField = String.Empty
            End If
            If Me.m_FieldName Is Nothing Then
                Me.m_FieldName = String.Empty
            End If
            If Me.m_KeyField Is Nothing Then
                Me.m_KeyField = String.Empty
            End If
            If Me.m_SearchDscr Is Nothing Then
                Me.m_SearchDscr = String.Empty
            End If
            If Me.m_SearchString Is Nothing Then
                Me.m_SearchString = String.Empty
            End If
            If Me.m_TypeSql Is Nothing Then
                Me.m_TypeSql = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' The serialization handler for null string values.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' The serializer does not run New, so string members left out of the payload arrive as
            ' Nothing. This restores all six to String.Empty, so a received Input never returns
            ' Nothing from its string properties.
            If Me.m_DscrField Is Nothing Then
                Me.m_DscrField = String.Empty
            End If
            If Me.m_FieldName Is Nothing Then
                Me.m_FieldName = String.Empty
            End If
            If Me.m_KeyField Is Nothing Then
                Me.m_KeyField = String.Empty
            End If
            If Me.m_SearchDscr Is Nothing Then
                Me.m_SearchDscr = String.Empty
            End If
            If Me.m_SearchString Is Nothing Then
                Me.m_SearchString = String.Empty
            End If
            If Me.m_TypeSql Is Nothing Then
                Me.m_TypeSql = String.Empty
            End If
        End Sub

#End Region

#Region "Properties"
        ''' <summary>
        ''' The property for ignoring the maximum amount of records to receive from the query.
        ''' </summary>
        Public Property IgnoreLimit() As [Boolean]
            Get
                Return Me.m_IgnoreLimit
            End Get
            Set(ByVal value As [Boolean])
                ' IgnoreLimit set to False is left out of the payload and reads back as False, so
                ' the receiver cannot tell an explicit False from an unset flag.
                SetFieldValue(Of [Boolean])(Me.m_IgnoreLimit, value, "IgnoreLimit", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for loading all records
        ''' </summary>
        Public Property DateSqlAll As Boolean
            Get
                Return Me.m_DateSqlAll
            End Get
            Set(value As Boolean)
                SetFieldValue(Of [Boolean])(Me.m_DateSqlAll, value, "DateSqlAll", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for retrieving the current date
        ''' </summary>
        Public Property DateSqlCurrentDate As Date
            Get
                ' This is a plain Date, not an InsDateTime, so none of the handlers touch it. With
                ' EmitDefaultValue:=False, an unset Date (DateTime.MinValue, 1/1/0001 00:00) is
                ' left out of the payload and reads back as DateTime.MinValue. On both sides,
                ' MinValue is the only "not set" marker.
                Return Me.m_DateSqlCurrentDate
            End Get
            Set(value As Date)
                ' Date and DateTime are the same type in Visual Basic, so SetFieldValue(Of
                ' DateTime) matches the Date property.
                SetFieldValue(Of DateTime)(Me.m_DateSqlCurrentDate, value, "DateSqlCurrentDate", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for retrieving the date to base the records by
        ''' </summary>
        Public Property DateSqlLookupDate As Date
            Get
                ' The same default rule applies as for DateSqlCurrentDate: an unset lookup date
                ' travels as absent and reads back as DateTime.MinValue.
                Return Me.m_DateSqlLookupDate
            End Get
            Set(value As Date)
                SetFieldValue(Of DateTime)(Me.m_DateSqlLookupDate, value, "DateSqlLookupDate", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for retrieving the records based on the effective date
        ''' </summary>
        Public Property DateSqlLookupByEffDate As Boolean
            Get
                ' This class keeps no rule between DateSqlAll, DateSqlLookupByEffDate and
                ' DateSqlLookupByExpDate. Any combination may be True at once, and each flag is
                ' sent independently. A False flag is left out of the payload and reads back as
                ' False.
                Return Me.m_DateSqlLookupByEffDate
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(Me.m_DateSqlLookupByEffDate, value, "DateSqlLookupByEffDate", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for retrieving the records based on the expiration date
        ''' </summary>
        Public Property DateSqlLookupByExpDate As Boolean
            Get
                Return Me.m_DateSqlLookupByExpDate
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(Me.m_DateSqlLookupByExpDate, value, "DateSqlLookupByExpDate", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for retrieving and setting the DscrField
        ''' </summary>
        Public Property DscrField() As [String]
            Get
                Return Me.m_DscrField
            End Get

            Set(ByVal value As [String])
                SetFieldValue(Of String)(Me.m_DscrField, value, "DscrField", True)
            End Set
        End Property
        ''' <summary>
        ''' The property to retrieve or set the Field Name
        ''' </summary>
        Public Property FieldName() As [String]
            Get
                Return Me.m_FieldName
            End Get

            Set(ByVal value As [String])
                ' The property name is passed as literal text, like in every setter here. Renaming
                ' the property does not update this string.
                SetFieldValue(Of String)(Me.m_FieldName, value, "FieldName", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for retrieving and setting the key field
        ''' </summary>
        Public Property KeyField() As [String]
            Get
                Return Me.m_KeyField
            End Get

            Set(ByVal value As [String])
                SetFieldValue(Of String)(Me.m_KeyField, value, "KeyField", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for holding the field to be searched on
        ''' </summary>
        Public Property SearchDscr() As [String]
            Get
                Return Me.m_SearchDscr
            End Get

            Set(ByVal value As [String])
                SetFieldValue(Of String)(Me.m_SearchDscr, value, "SearchDscr", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for holding the value being searched for
        ''' </summary>
        Public Property SearchString() As [String]
            Get
                Return Me.m_SearchString
            End Get

            Set(ByVal value As [String])
                SetFieldValue(Of String)(Me.m_SearchString, value, "SearchString", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the search type of data to be processed
        ''' </summary>
        Public Property SearchType() As [Int32]
            Get
                Return Me.m_SearchType
            End Get

            Set(ByVal value As [Int32])
                ' A SearchType of 0 is left out of the payload and reads back as 0, and Status and
                ' TypeNum behave the same way. Zero cannot be sent as a value distinct from "not
                ' set".
                SetFieldValue(Of Integer)(Me.m_SearchType, value, "SearchType", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the status of the data to be processed
        ''' </summary>
        Public Property Status() As [Int32]
            Get
                Return Me.m_Status
            End Get

            Set(ByVal value As [Int32])
                SetFieldValue(Of Integer)(Me.m_Status, value, "Status", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the type number of the data to be processed
        ''' </summary>
        Public Property TypeNum() As [Int32]
            Get
                Return Me.m_TypeNum
            End Get

            Set(ByVal value As [Int32])
                SetFieldValue(Of Integer)(Me.m_TypeNum, value, "TypeNum", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the TypeSql of this input constraint
        ''' </summary>
        Public Property TypeSql() As [String]
            Get
                Return Me.m_TypeSql
            End Get
            Set(ByVal value As [String])
                SetFieldValue(Of String)(Me.m_TypeSql, value, "TypeSql", True)
            End Set
        End Property
        ''' <summary>
        ''' The property for the Data Type Id
        ''' </summary>
        Public Property DataTypeId As Integer
            Get
                Return Me.m_DataTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(Me.m_DataTypeId, value, "DataTypeId", True)
            End Set
        End Property

#End Region

    End Class
End Namespace
