' Represents one configuration row for a third-party interface type, holding two ids, an assembly
' name, a class name, an active flag and a description string. Row data arrives through the
' constructors, which pass the DataRow to the base, and the override copies six columns into the
' properties. Every backing field is a data member, so a deserialized copy keeps them all, and
' ToString shows the inherited Description.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ThirdPartyInterfaceTypeConfig
        Inherits GenericDescriptionSystemObject

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' CInt on a DBNull id throws InvalidCastException, so both id columns must be filled.
            Me.ThirdPartyInterfaceTypeConfigId = CInt(dr("thirdpartyinterfacetypeconfig_id"))
            Me.ThirdPartyInterfaceTypeId = CInt(dr("thirdpartyinterfacetype_id"))
            ' The assembly and class names are kept only as text; nothing in this class loads or
            ' instantiates them.
            Me.AssemblyName = dr("assemblyname").ToString
            Me.ClassName = dr("classname").ToString
            ' Convert.ToBoolean maps a numeric value to True when it is nonzero, for example 1 to
            ' True and 0 to False, and throws on DBNull.
            Me.Active = Convert.ToBoolean(dr("active"))
            Me.Dscr = dr("dscr").ToString()

        End Sub

        ''' <summary>
        ''' Returns the inherited Description, not the Dscr value read from the dscr column, so
        ''' displayed text and Dscr can differ.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Me.Description
        End Function

        <DataMember(Name:="ThirdPartyInterfaceTypeConfigId")> Private m_ThirdPartyInterfaceTypeConfigId As Integer
        Public Property ThirdPartyInterfaceTypeConfigId() As Integer
            Get
                Return m_ThirdPartyInterfaceTypeConfigId
            End Get
            Set(ByVal value As Integer)
                m_ThirdPartyInterfaceTypeConfigId = value
            End Set
        End Property

        <DataMember(Name:="ThirdPartyInterfaceTypeId")> Private m_ThirdPartyInterfaceTypeId As Integer
        Public Property ThirdPartyInterfaceTypeId() As Integer
            Get
                Return m_ThirdPartyInterfaceTypeId
            End Get
            Set(ByVal value As Integer)
                m_ThirdPartyInterfaceTypeId = value
            End Set
        End Property

        <DataMember(Name:="Active")> Private m_Active As Boolean
        Public Property Active() As Boolean
            Get
                Return m_Active
            End Get
            Set(ByVal value As Boolean)
                m_Active = value
            End Set
        End Property

        <DataMember(Name:="AssemblyName")> Private m_AssemblyName As String
        Public Property AssemblyName() As String
            Get
                Return m_AssemblyName
            End Get
            Set(ByVal value As String)
                m_AssemblyName = value
            End Set
        End Property

        <DataMember(Name:="ClassName")> Private m_ClassName As String
        Public Property ClassName() As String
            Get
                Return m_ClassName
            End Get
            Set(ByVal value As String)
                m_ClassName = value
            End Set
        End Property

        <DataMember(Name:="Dscr")> Private m_Dscr As String
        Public Property Dscr() As String
            Get
                Return m_Dscr
            End Get
            Set(ByVal value As String)
                m_Dscr = value
            End Set
        End Property

    End Class
End Namespace
