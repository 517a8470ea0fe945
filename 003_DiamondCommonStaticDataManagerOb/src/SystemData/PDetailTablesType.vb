Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' Data contract for one policy detail table row. Wire names come from the DataMember
    ''' attributes, not the field names, so changing a Name breaks existing service clients.
    ''' </summary>
    <Serializable(), _
        DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class PDetailTablesType
        Inherits GenericSystemObject

        ''' <summary>
        ''' Gets or sets the PDetailTables id value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="PDetailTablesId")> _
        Private m_PDetailTablesId As Integer

        ''' <summary>
        ''' Gets or sets the TableName value
        ''' </summary>
        ''' <value>A string</value>
        <DataMember(Name:="TableName")> _
        Private m_TableName As String

        ''' <summary>
        ''' Gets or sets the KeyFields value
        ''' </summary>
        ''' <value>A string</value>
        <DataMember(Name:="KeyFields")> _
        Private m_KeyFields As String

        ''' <summary>
        ''' Gets or sets the LevelsUnderPolicyImage value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="LevelsUnderPolicyImage")> _
        Private m_LevelsUnderPolicyImage As Integer

        ''' <summary>
        ''' Gets or sets the ConnectionType value
        ''' </summary>
        ''' <value>An integer</value>
        <DataMember(Name:="ConnectionTypeId")> _
        Private m_ConnectionTypeId As Integer

        ''' <summary>
        ''' Gets or sets the Ru_Do_Not_Display value
        ''' </summary>
        ''' <value>A Boolean</value>
        <DataMember(Name:="RuDoNotDisplay")> _
        Private m_RuDoNotDisplay As Boolean


        ''' <summary>
        ''' Initializes a new instance of the PDetailTablesType class
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PDetailTablesType class with the specified DataRowView
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="drv">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' Initializes a new instance of the PDetailTablesType class with the specified DataRow
        ''' containing the values for the properties of the new object.
        ''' </summary>
        ''' <param name="dr">Used as the initial values for the properties of the new object.</param>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Columns are read by exact name, and a missing one throws ArgumentException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CInt rounds a non-integer numeric value to the nearest whole number, with halves
            ' going to even, instead of truncating. For example, 2.5 loads as 2 and 3.5 loads as
            ' 4.
            PDetailTablesId = CInt(dr("pdetailtables_id"))
            TableName = dr("tablename").ToString()
            ' KeyFields is kept as one unsplit string, exactly as the column holds it. A null
            ' column gives an empty string.
            KeyFields = dr("keyfields").ToString()
            ' There is no default for a missing value, because CInt on a null throws
            ' InvalidCastException.
            LevelsUnderPolicyImage = CInt(dr("levelsunderpolicyimage"))
            ConnectionTypeId = CInt(dr("connectiontype_id"))
            ' Convert.ToBoolean treats any nonzero number as True. A null throws
            ' InvalidCastException instead of defaulting to False.
            RuDoNotDisplay = Convert.ToBoolean(dr("ru_do_not_display"))
        End Sub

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
        ''' Gets or sets the TableName value
        ''' </summary>
        ''' <value>A string</value>
        Public Property TableName() As String
            Get
                Return m_TableName
            End Get
            Set(ByVal value As String)
                m_TableName = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the KeyFields value
        ''' </summary>
        ''' <value>A string</value>
        Public Property KeyFields() As String
            Get
                Return m_KeyFields
            End Get
            Set(ByVal value As String)
                m_KeyFields = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the LevelsUnderPolicyImage value
        ''' </summary>
        ''' <value>An integer</value>
        Public Property LevelsUnderPolicyImage() As Integer
            Get
                Return m_LevelsUnderPolicyImage
            End Get
            Set(value As Integer)
                m_LevelsUnderPolicyImage = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the ConnectionType value
        ''' </summary>
        ''' <value>An integer</value>
        Public Property ConnectionTypeId() As Integer
            Get
                Return m_ConnectionTypeId
            End Get
            Set(ByVal value As Integer)
                m_ConnectionTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the Ru_Do_Not_Display value
        ''' </summary>
        ''' <value>A Boolean</value>
        Public Property RuDoNotDisplay() As Boolean
            Get
                Return m_RuDoNotDisplay
            End Get
            Set(ByVal value As Boolean)
                m_RuDoNotDisplay = value
            End Set
        End Property

    End Class
End Namespace
