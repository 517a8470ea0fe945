' Represents one interface type row: its code, its vendor and category ids, a class name and
' assembly name, and three flags. A DataRow or DataRowView goes to the base constructor.
' LoadObjectSpecificFromDataRow then fills all nine fields from named columns, converting each
' Object value to the property's type. The contract name InterfaceType_SystemData differs from the
' class name, and the DataMember names fix the serialized field names.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="InterfaceType_SystemData")>
    Public Class InterfaceType
        Inherits GenericDescriptionSystemObject

#Region " Private Members "
        <DataMember(Name:="InterfaceTypeId")> Private m_InterfaceTypeId As Integer
        <DataMember(Name:="InterfaceCode")> Private m_InterfaceCode As String
        <DataMember(Name:="InterfaceVendorId")> Private m_InterfaceVendorId As Integer
        <DataMember(Name:="InterfaceCategoryId")> Private m_InterfaceCategoryId As Integer
        ''' <summary>
        ''' ClassName and AssemblyName are held as plain strings; nothing in this class loads,
        ''' resolves or checks them.
        ''' </summary>
        <DataMember(Name:="ClassName")> Private m_ClassName As String
        <DataMember(Name:="AssemblyName")> Private m_AssemblyName As String
        ''' <summary>
        ''' AllowMultiCSL, Active and IsImplementation are False for an object built with the
        ''' parameterless constructor until they are set.
        ''' </summary>
        <DataMember(Name:="AllowMultiCSL")> Private m_AllowMultiCSL As Boolean
        <DataMember(Name:="Active")> Private m_Active As Boolean
        <DataMember(Name:="IsImplementation")> Private m_IsImplementation As Boolean
#End Region

#Region " Interface "
        ''' <summary>
        ''' Leaves every id at 0, every string at Nothing and every flag False.
        ''' </summary>
        Public Sub New()
        End Sub

#Region "Constructors by DataRowView/DataRow"
        ''' <summary>
        ''' Uses the view's Row, so it yields the same object as the DataRow overload.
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
            ' Only interfacecode goes through ToString, so it alone turns DBNull into an empty
            ' string. class_name, assembly_name and all the id columns are converted implicitly
            ' and throw InvalidCastException on DBNull.
            Me.InterfaceTypeId = dr.Item("interfacetype_id")
            Me.InterfaceCode = dr.Item("interfacecode").ToString()
            Me.InterfaceVendorId = dr.Item("interfacevendor_id")
            Me.InterfaceCategoryId = dr.Item("interfacecategory_id")
            Me.ClassName = dr.Item("class_name")
            Me.AssemblyName = dr.Item("assembly_name")
            ' The three flag columns convert implicitly to Boolean. A boolean or bit column maps
            ' directly, a numeric value maps 0 to False and any other number to True, and DBNull
            ' throws InvalidCastException.
            Me.AllowMultiCSL = dr.Item("allow_multi_csl")
            Me.Active = dr.Item("active")
            Me.IsImplementation = dr.Item("is_implementation")
        End Sub

#Region " Public Properties "

        Public Property InterfaceTypeId() As Integer
            Get
                Return m_InterfaceTypeId
            End Get
            Set(ByVal Value As Integer)
                m_InterfaceTypeId = Value
            End Set
        End Property

        Public Property InterfaceCode() As String
            Get
                Return m_InterfaceCode
            End Get
            Set(ByVal Value As String)
                m_InterfaceCode = Value
            End Set
        End Property

        Public Property InterfaceVendorId() As Integer
            Get
                Return m_InterfaceVendorId
            End Get
            Set(ByVal Value As Integer)
                m_InterfaceVendorId = Value
            End Set
        End Property

        Public Property InterfaceCategoryId() As Integer
            Get
                Return m_InterfaceCategoryId
            End Get
            Set(ByVal Value As Integer)
                m_InterfaceCategoryId = Value
            End Set
        End Property

        Public Property ClassName() As String
            Get
                Return m_ClassName
            End Get
            Set(ByVal Value As String)
                m_ClassName = Value
            End Set
        End Property

        Public Property AssemblyName() As String
            Get
                Return m_AssemblyName
            End Get
            Set(ByVal Value As String)
                m_AssemblyName = Value
            End Set
        End Property

        Public Property AllowMultiCSL() As Boolean
            Get
                Return m_AllowMultiCSL
            End Get
            Set(ByVal Value As Boolean)
                m_AllowMultiCSL = Value
            End Set
        End Property

        Public Property Active() As Boolean
            Get
                Return m_Active
            End Get
            Set(ByVal Value As Boolean)
                m_Active = Value
            End Set
        End Property

        Public Property IsImplementation() As Boolean
            Get
                Return m_IsImplementation
            End Get
            Set(ByVal Value As Boolean)
                m_IsImplementation = Value
            End Set
        End Property

#End Region

#End Region
    End Class
End Namespace
