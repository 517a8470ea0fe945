' Defines four inspection lookup objects (action taken, inspected by, reason and status) that are
' all built the same way. A DataRow is handed to the base constructor, and each
' LoadObjectSpecificFromDataRow override copies an id, the dscr text and a companystatelob_id into
' private fields behind properties. Descriptions pass through ToString, so a DBNull dscr becomes
' an empty string. The ids are converted implicitly and throw on DBNull. The reason and status ids
' are Short, so their source columns must hold values in the Short range. DataMember names set
' each field's serialized name under the shared contract namespace.
Imports System.Runtime.Serialization

Namespace SystemData
    ''' <summary>
    ''' Lookup row keyed by inspectiontype_id-style columns. Its DataContract gives no Name, so the
    ''' serialized type name defaults to the class name.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class InspectionActionTakenType
        Inherits GenericDescriptionSystemObject

#Region " Private Members "
        <DataMember(Name:="InspectionActionTypeId")> Private m_InspectionActiontypeId As Integer
        <DataMember(Name:="InspectionActionTypeDescription")> Private m_InspectionActionTypeDescription As String
        <DataMember(Name:="CompanyStateLobId")> Private m_CompanyStateLobId As Integer
#End Region

#Region " Interface "
        ''' <summary>
        ''' Leaves the ids at 0 and the description at Nothing, so callers using this constructor
        ''' must set the properties themselves.
        ''' </summary>
        Public Sub New()
        End Sub

#Region "Constructors by DataRowView/DataRow"
        ''' <summary>
        ''' Passes the view's underlying Row, so this overload produces the same object as the
        ''' DataRow overload.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' Loads object values from DataRow
        ''' </summary>
        ''' <param name="dr"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' inspectionactiontype_id and companystatelob_id are converted implicitly to Integer,
            ' so DBNull in either throws InvalidCastException. dscr goes through ToString, so a
            ' DBNull description becomes an empty string. A column absent from the row's table
            ' throws ArgumentException.
            Me.InspectionActionTypeId = dr.Item("inspectionactiontype_id")
            Me.InspectionActionTypeDescription = dr.Item("dscr").ToString
            Me.CompanyStateLobId = dr.Item("companystatelob_id")
        End Sub

#Region " Public Properties "

        Public Property InspectionActionTypeId() As Integer
            Get
                Return m_InspectionActiontypeId
            End Get
            Set(ByVal Value As Integer)
                m_InspectionActiontypeId = Value
            End Set
        End Property

        Public Property InspectionActionTypeDescription() As String
            Get
                Return m_InspectionActionTypeDescription
            End Get
            Set(ByVal Value As String)
                m_InspectionActionTypeDescription = Value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyStateLobId = Value
            End Set
        End Property

#End Region

#End Region
    End Class

    ''' <summary>
    ''' Same shape as InspectionActionTakenType, keyed by the inspectioninspectedby_id column.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class InspectionInspectedBy
        Inherits GenericDescriptionSystemObject

#Region " Private Members "
        <DataMember(Name:="InspectionInspectedById")> Private m_InspectionInspectedById As Integer
        <DataMember(Name:="InspectionInspectedByDescription")> Private m_InspectionInspectedByDescription As String
        ''' <summary>
        ''' CompanyStateLobId has the same serialized name in all four classes here, so each payload
        ''' carries it identically.
        ''' </summary>
        <DataMember(Name:="CompanyStateLobId")> Private m_CompanyStateLobId As Integer
#End Region

#Region " Interface "
        Public Sub New()
        End Sub

#Region "Constructors by DataRowView/DataRow"
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' Loads object values from DataRow
        ''' </summary>
        ''' <param name="dr"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Same conversion rules as the action type loader: the two ids throw on DBNull, while
            ' dscr becomes an empty string.
            Me.InspectionInspectedById = dr.Item("inspectioninspectedby_id")
            Me.InspectionInspectedByDescription = dr.Item("dscr").ToString
            Me.CompanyStateLobId = dr.Item("companystatelob_id")
        End Sub

#Region " Public Properties "

        Public Property InspectionInspectedById() As Integer
            Get
                Return m_InspectionInspectedById
            End Get
            Set(ByVal Value As Integer)
                m_InspectionInspectedById = Value
            End Set
        End Property

        Public Property InspectionInspectedByDescription() As String
            Get
                Return m_InspectionInspectedByDescription
            End Get
            Set(ByVal Value As String)
                m_InspectionInspectedByDescription = Value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyStateLobId = Value
            End Set
        End Property

#End Region

#End Region
    End Class

    ''' <summary>
    ''' Same shape as the classes above, except that its id is a Short rather than an Integer.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class InspectionReasonType
        Inherits GenericDescriptionSystemObject

#Region " Private Members "
        ''' <summary>
        ''' Because the field is Short, the serialized InspectionReasonTypeId can only carry values
        ''' from -32768 to 32767.
        ''' </summary>
        <DataMember(Name:="InspectionReasonTypeId")> Private m_InspectionReasonTypeId As Short
        <DataMember(Name:="InspectionReasonTypeDescription")> Private m_InspectionReasonTypeDescription As String
        <DataMember(Name:="CompanyStateLobId")> Private m_CompanyStateLobId As Integer
#End Region

#Region " Interface "
        Public Sub New()
        End Sub

#Region "Constructors by DataRowView/DataRow"
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' Loads object values from DataRow
        ''' </summary>
        ''' <param name="dr"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' inspectionreasontype_id is narrowed to Short on assignment. For example, 40000
            ' exceeds 32767 and throws OverflowException, and DBNull throws InvalidCastException.
            ' companystatelob_id stays an Integer.
            Me.InspectionReasonTypeId = dr.Item("inspectionreasontype_id")
            Me.InspectionReasonTypeDescription = dr.Item("dscr").ToString
            Me.CompanyStateLobId = dr.Item("companystatelob_id")
        End Sub

#Region " Public Properties "

        Public Property InspectionReasonTypeId() As Short
            Get
                Return m_InspectionReasonTypeId
            End Get
            Set(ByVal Value As Short)
                m_InspectionReasonTypeId = Value
            End Set
        End Property

        Public Property InspectionReasonTypeDescription() As String
            Get
                Return m_InspectionReasonTypeDescription
            End Get
            Set(ByVal Value As String)
                m_InspectionReasonTypeDescription = Value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyStateLobId = Value
            End Set
        End Property

#End Region

#End Region
    End Class

    ''' <summary>
    ''' Status counterpart of InspectionReasonType, also keyed by a Short id.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class InspectionStatusType
        Inherits GenericDescriptionSystemObject

#Region " Private Members "
        <DataMember(Name:="InspectionStatusTypeId")> Private m_InspectionStatusTypeId As Short
        <DataMember(Name:="InspectionStatusTypeDescription")> Private m_InspectionStatusTypeDescription As String
        <DataMember(Name:="CompanyStateLobId")> Private m_CompanyStateLobId As Integer
#End Region

#Region " Interface "
        Public Sub New()
        End Sub

#Region "Constructors by DataRowView/DataRow"
        ''' <summary>
        ''' Forwards the view's Row to the same base constructor as the DataRow overload.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' Loads object values from DataRow
        ''' </summary>
        ''' <param name="dr"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' inspectionstatustype_id must also fit in a Short, so a value such as 70000 throws
            ' OverflowException. dscr tolerates DBNull through ToString.
            Me.InspectionStatusTypeId = dr.Item("inspectionstatustype_id")
            Me.InspectionStatusTypeDescription = dr.Item("dscr").ToString
            Me.CompanyStateLobId = dr.Item("companystatelob_id")
        End Sub

#Region " Public Properties "

        Public Property InspectionStatusTypeId() As Short
            Get
                Return m_InspectionStatusTypeId
            End Get
            Set(ByVal Value As Short)
                m_InspectionStatusTypeId = Value
            End Set
        End Property

        Public Property InspectionStatusTypeDescription() As String
            Get
                Return m_InspectionStatusTypeDescription
            End Get
            Set(ByVal Value As String)
                m_InspectionStatusTypeDescription = Value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyStateLobId = Value
            End Set
        End Property

#End Region

#End Region
    End Class
End Namespace
