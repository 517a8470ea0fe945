Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' Data contract for one policy detail field row. Each DataMember Name below is the wire name,
    ''' so renaming a private field leaves service clients unaffected. Serializable also writes
    ''' fields under their own names, so a field rename breaks binary-serialized copies.
    ''' </summary>
    <Serializable(), _
        DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PDetailFieldsType
        Inherits GenericSystemObject

        ''' <summary>
        ''' Gets or sets the PDetailFields id value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="PDetailFieldsId")> _
        Private m_PDetailFieldsId As Integer

        ''' <summary>
        ''' Gets or sets the FieldName value
        ''' </summary>
        ''' <value>A string</value>
        <DataMember(Name:="FieldName")> _
        Private m_FieldName As String

        ''' <summary>
        ''' Gets or sets the RuTable value
        ''' </summary>
        ''' <value>A string</value>
        <DataMember(Name:="RuTable")> _
        Private m_RuTable As String

        ''' <summary>
        ''' Gets or sets the ru_dscr_field value
        ''' </summary>
        ''' <value>A string</value>
        <DataMember(Name:="RuDescriptionField")> _
        Private m_RuDescriptionField As String

        ''' <summary>
        ''' Gets or sets the ru_connectiontype_id value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="RuConnectionTypeId")> _
        Private m_RuConnectionTypeId As Integer

        ''' <summary>
        ''' Gets or sets the PDetailTables id value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="PDetailTablesId")> _
        Private m_PDetailTablesId As Integer

        ''' <summary>
        ''' Gets or sets the ru_override value
        ''' </summary>
        ''' <value>A Boolean</value>
        <DataMember(Name:="RuOverride")> _
        Private m_RuOverride As Boolean


        ''' <summary>
        ''' Initializes a new instance of the PDetailFieldsType class
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PDetailFieldsType class with the specified DataRowView
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="drv">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal drv As DataRowView)
            ' Loads from the view's underlying DataRow. Values come from that row's default
            ' version rather than the view's RowVersion, so a deleted row throws when its columns
            ' are read.
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PDetailFieldsType class with the specified DataRow
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="dr">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Each column is read by exact name, and a missing column throws ArgumentException. The
        ''' row must hold every column listed here, even one the caller does not need.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CInt throws InvalidCastException on a null id and OverflowException on a value
            ' beyond the Integer range.
            PDetailFieldsId = CInt(dr("pdetailfields_id"))
            ' Null text columns load as empty strings, because DBNull.ToString returns an empty
            ' string. An object built with New() holds Nothing here instead, so callers should
            ' test for both.
            FieldName = dr("fieldname").ToString()
            RuTable = dr("ru_table").ToString()
            RuDescriptionField = dr("ru_dscr_field").ToString()
            RuConnectionTypeId = CInt(dr("ru_connectiontype_id"))
            PDetailTablesId = CInt(dr("pdetailtables_id"))
            ' Convert.ToBoolean accepts a bit column or a number, with nonzero meaning True. A
            ' null throws InvalidCastException, and text other than True or False throws
            ' FormatException.
            RuOverride = Convert.ToBoolean(dr("ru_override"))
        End Sub

        ''' <summary>
        ''' Gets or sets the PDetailFields id value
        ''' </summary>
        ''' <value>An integer</value>
        Public Property PDetailFieldsId() As Integer
            Get
                Return m_PDetailFieldsId
            End Get
            Set(ByVal value As Integer)
                m_PDetailFieldsId = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the FieldName value
        ''' </summary>
        ''' <value>A string</value>
        Public Property FieldName() As String
            Get
                Return m_FieldName
            End Get
            Set(ByVal value As String)
                m_FieldName = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the RuTable value
        ''' </summary>
        ''' <value>A string</value>
        Public Property RuTable() As String
            Get
                Return m_RuTable
            End Get
            Set(ByVal value As String)
                m_RuTable = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the ru_dscr_field value
        ''' </summary>
        ''' <value>A string</value>
        Public Property RuDescriptionField() As String
            Get
                Return m_RuDescriptionField
            End Get
            Set(ByVal value As String)
                m_RuDescriptionField = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the ru_connectiontype_id value
        ''' </summary>
        ''' <value>An integer</value>
        Public Property RuConnectionTypeId() As Integer
            Get
                Return m_RuConnectionTypeId
            End Get
            Set(ByVal value As Integer)
                m_RuConnectionTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the PDetailTables id value
        ''' </summary>
        ''' <value>An integer</value>
        Public Property PDetailTablesId() As Integer
            Get
                Return m_PDetailTablesId
            End Get
            Set(ByVal value As Integer)
                m_PDetailTablesId = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the ru_override value
        ''' </summary>
        ''' <value>A Boolean</value>
        Public Property RuOverride() As Boolean
            Get
                Return m_RuOverride
            End Get
            Set(ByVal value As Boolean)
                m_RuOverride = value
            End Set
        End Property

    End Class
End Namespace
