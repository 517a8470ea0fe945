' Represents one translator configuration row that pairs a provider code and operation with an
' assembly name, a class name and a LobId. The row constructors hand the DataRow to the
' description base, and the override fills all six properties from their columns. Every setter is
' Protected, so callers can only read these values, and the data member attributes on the fields
' let serialization carry them without the setters.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TranslatorConfiguration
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
            ' CType to Integer throws InvalidCastException on DBNull, so
            ' translatorconfiguration_id and lob_id must be set; the four text columns instead
            ' become empty strings through ToString.
            TranslatorConfigurationId = CType(dr("translatorconfiguration_id"), Integer)
            ProviderCode = dr("provider_code").ToString()
            Operation = dr("operation").ToString()
            ' These columns use underscores, assembly_name and class_name, unlike the assemblyname
            ' and classname columns read by ThirdPartyInterfaceTypeConfig.
            AssemblyName = dr("assembly_name").ToString()
            ClassName = dr("class_name").ToString()
            LobId = CType(dr("lob_id"), Integer)

        End Sub

        <DataMember(Name:="TranslatorConfigurationId")> Private m_TranslatorConfigurationId As Integer
        ''' <summary>
        ''' The ID for this record
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property TranslatorConfigurationId() As Integer
            Get
                Return m_TranslatorConfigurationId
            End Get
            Protected Set(ByVal value As Integer)
                m_TranslatorConfigurationId = value
            End Set
        End Property

        ''' <summary>
        ''' Provider code and operation are two plain strings; nothing here validates them or
        ''' normalizes their case.
        ''' </summary>
        <DataMember(Name:="ProviderCode")> Private m_ProviderCode As String
        ''' <summary>
        ''' The provider code.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ProviderCode() As String
            Get
                Return m_ProviderCode
            End Get
            Protected Set(ByVal value As String)
                m_ProviderCode = value
            End Set
        End Property

        <DataMember(Name:="Operation")> Private m_Operation As String
        ''' <summary>
        ''' The Operation.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property Operation() As String
            Get
                Return m_Operation
            End Get
            Protected Set(ByVal value As String)
                m_Operation = value
            End Set
        End Property

        ''' <summary>
        ''' Stored only as text; this class neither loads the assembly nor creates the class it
        ''' names.
        ''' </summary>
        <DataMember(Name:="AssemblyName")> Private m_AssemblyName As String
        ''' <summary>
        ''' Assembly Name.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property AssemblyName() As String
            Get
                Return m_AssemblyName
            End Get
            Protected Set(ByVal value As String)
                m_AssemblyName = value
            End Set
        End Property

        <DataMember(Name:="ClassName")> Private m_ClassName As String
        ''' <summary>
        ''' Class Name.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ClassName() As String
            Get
                Return m_ClassName
            End Get
            Protected Set(ByVal value As String)
                m_ClassName = value
            End Set
        End Property

        ''' <summary>
        ''' Read last, from the lob_id column; a value that does not fit in Integer raises
        ''' OverflowException.
        ''' </summary>
        <DataMember(Name:="LobId")> Private m_LobId As Integer
        ''' <summary>
        ''' The LobId
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property LobId() As Integer
            Get
                Return m_LobId
            End Get
            Protected Set(ByVal value As Integer)
                m_LobId = value
            End Set
        End Property

    End Class

End Namespace
