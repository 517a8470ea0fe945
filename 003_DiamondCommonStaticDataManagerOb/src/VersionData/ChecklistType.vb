' Holds one checklist type record as a versioned static-data object, which can be built empty or
' from a DataRow or DataRowView through the base class. The override copies four columns into
' properties with explicit Convert calls. The data contract serializes the private fields under
' fixed names.
Imports Diamond.Common.StaticDataManager.Objects.VersionObject
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ChecklistType
        Inherits GenericVersionObject

        ''' <summary>
        ''' The contract name ChecklistTypeId differs in case from the property ChecklistTypeID, and
        ''' serialized data follows this attribute rather than the property.
        ''' </summary>
        <DataMember(Name:="ChecklistTypeId")> Private m_ChecklistTypeID As Integer
        <DataMember(Name:="RulesId")> Private m_RulesId As Integer
        <DataMember(Name:="Guidelines")> Private m_Guidelines As String
        <DataMember(Name:="SystemVerifiable")> Private m_SystemVerifiable As Boolean

#Region "Public Constructors..."

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

        ''' <summary>
        ''' Convert.ToString turns a DBNull guidelines value into an empty string. Convert.ToInt32
        ''' and Convert.ToBoolean throw on DBNull, so the id, rules and flag columns must hold
        ''' values. A missing column throws too.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ChecklistTypeID = Convert.ToInt32(dr.Item("checklisttype_id"))
            RulesId = Convert.ToInt32(dr.Item("rules_id"))
            Guidelines = Convert.ToString(dr.Item("guidelines"))
            ' The column is named is_system_verifiable, while both the property and the contract
            ' name drop the "is_" prefix.
            SystemVerifiable = Convert.ToBoolean(dr.Item("is_system_verifiable"))
        End Sub

#Region "Properties"


        Public Property ChecklistTypeID As Integer
            Get
                Return m_ChecklistTypeID
            End Get
            Set(ByVal value As Integer)
                m_ChecklistTypeID = value
            End Set
        End Property

        Public Property RulesId As Integer
            Get
                Return m_RulesId
            End Get
            Set(ByVal value As Integer)
                m_RulesId = value
            End Set
        End Property

        Public Property Guidelines As String
            Get
                Return m_Guidelines
            End Get
            Set(ByVal value As String)
                m_Guidelines = value
            End Set
        End Property

        Public Property SystemVerifiable As Boolean
            Get
                Return m_SystemVerifiable
            End Get
            Set(ByVal value As Boolean)
                m_SystemVerifiable = value
            End Set
        End Property

#End Region

    End Class

End Namespace
