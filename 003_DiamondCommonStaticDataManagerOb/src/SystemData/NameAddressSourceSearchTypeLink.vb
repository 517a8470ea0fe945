' Pairs a name/address source with a search type, carrying both descriptions and a default-checked
' flag alongside the two ids. The DataRow constructors hand the row to the base class, and the
' override reads all five columns, every one of them required. The setters store values without
' checks.
Imports System.Data
Imports System.Runtime.Serialization

Namespace SystemData
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <Serializable()> _
    Public Class NameAddressSourceSearchTypeLink
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"

        <DataMember(Name:="NameAddressSourceId")> Private m_NameAddressSourceId As Integer
        <DataMember(Name:="SearchTypeId")> Private m_SearchTypeId As Integer
        <DataMember(Name:="DefaultFieldAsChecked")> Private m_DefaultFieldAsChecked As Boolean
        <DataMember(Name:="SearchTypeDescription")> Private m_SearchTypeDescription As String
        <DataMember(Name:="NameAddressSourceDescription")> Private m_NameAddressSourceDescription As String

#End Region

#Region "Constructors"

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Hands the view's underlying row to the base class.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region


#Region "Public methods"

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' The ids arrive through implicit Integer conversion, so a NULL id throws before the
            ' remaining columns are read.
            NameAddressSourceId = dr("nameaddresssource_id")
            SearchTypeId = dr("searchtype_id")
            ' Implicit Object-to-Boolean conversion: bit, numeric and "True"/"False" string values
            ' convert, while DBNull throws InvalidCastException.
            DefaultFieldAsChecked = dr("default_field_as_checked")
            ' This is an implicit conversion to String, not ToString(), so a DBNull description
            ' throws InvalidCastException instead of becoming an empty string.
            SearchTypeDescription = dr("search_type_dscr")
            ' The source's description is kept here, separate from the Description held by the
            ' base class.
            NameAddressSourceDescription = dr("nameaddresssource_dscr")
        End Sub

#End Region

#Region "Public properties"

        Public Property NameAddressSourceId() As Integer
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal value As Integer)
                m_NameAddressSourceId = value
            End Set
        End Property

        Public Property SearchTypeId() As Integer
            Get
                Return m_SearchTypeId
            End Get
            Set(ByVal value As Integer)
                m_SearchTypeId = value
            End Set
        End Property

        Public Property DefaultFieldAsChecked() As Boolean
            Get
                Return m_DefaultFieldAsChecked
            End Get
            Set(ByVal value As Boolean)
                m_DefaultFieldAsChecked = value
            End Set
        End Property

        Public Property SearchTypeDescription() As String
            Get
                Return m_SearchTypeDescription
            End Get
            Set(ByVal value As String)
                m_SearchTypeDescription = value
            End Set
        End Property

        Public Property NameAddressSourceDescription() As String
            Get
                Return m_NameAddressSourceDescription
            End Get
            Set(ByVal value As String)
                m_NameAddressSourceDescription = value
            End Set
        End Property

#End Region

    End Class

End Namespace
