' Turns one data row into a contact source type. It keeps the integer from the contactsource_id
' column next to whatever GenericDescriptionSystemObject holds. The row-taking constructors hand
' the row, or the view's Row, to the base constructor. The overridden
' LoadObjectSpecificFromDataRow fills the id.
Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace ContactManagement
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ContactSourceType
        Inherits Diamond.Common.StaticDataManager.Objects.GenericDescriptionSystemObject
#Region "   Private Variables"
        ''' <summary>
        ''' Serialized as ContactSourceTypeId, not as the contactsource_id column name it is loaded
        ''' from.
        ''' </summary>
        <DataMember(Name:="ContactSourceTypeId")> Private m_ContactSourceTypeId As Integer
#End Region
#Region "   Constructors"
        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region
#Region "   Private/Protected Methods"
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Convert.ToInt32 throws InvalidCastException on a DBNull, so every row must carry a
            ' value in contactsource_id.
            m_ContactSourceTypeId = Convert.ToInt32(dr("contactsource_id"))
        End Sub
#End Region

#Region "   Public Properites"
        ''' <summary>
        ''' This property has no setter, so within this class only the row load or deserialization
        ''' can change the id.
        ''' </summary>
        Public ReadOnly Property ContactSourceTypeId() As Integer
            Get
                Return m_ContactSourceTypeId
            End Get
        End Property

#End Region

    End Class
End Namespace
