' Holds one farm barn building category: a Short id plus its own description string, alongside the
' description members it inherits. The row constructors give a DataRow to the base, and
' LoadObjectSpecificFromDataRow fills the two class-specific properties from their columns.
Imports System.Xml.Serialization


Namespace SystemData
    ''' <summary>
    ''' Defines the Database entity object FarmBarnBuildingCategory.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class FarmBarnBuildingCategory : Inherits GenericDescriptionSystemObject

        <System.Runtime.Serialization.DataMember(name:="FarmBarnBuildingCategoryId")> _
        Private m_FarmBarnBuildingCategoryId As Short

        <System.Runtime.Serialization.DataMember(name:="FarmBarnBuildingCategoryDescription")> _
        Private m_FarmBarnBuildingCategoryDescription As String


        Sub New()
            MyBase.new()
        End Sub


        Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.new(drv.Row)
        End Sub

        Sub New(ByVal dr As System.Data.DataRow)
            MyBase.new(dr)
        End Sub


        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' CShort accepts -32768 to 32767, so an id of 40000 raises OverflowException; DBNull
            ' raises InvalidCastException.
            FarmBarnBuildingCategoryId = CShort(dr("FarmBarnBuildingCategory_id"))

            ' The dscr text goes into FarmBarnBuildingCategoryDescription, this class's own field,
            ' not the inherited Description property; ToString turns a DBNull cell into an empty
            ' string.
            FarmBarnBuildingCategoryDescription = dr("dscr").ToString

        End Sub

        Public Property FarmBarnBuildingCategoryId() As Short
            Set(ByVal Value As Short)
                m_FarmBarnBuildingCategoryId = Value
            End Set
            Get
                Return m_FarmBarnBuildingCategoryId
            End Get
        End Property

        Public Property FarmBarnBuildingCategoryDescription() As String
            Set(ByVal Value As String)
                m_FarmBarnBuildingCategoryDescription = Value
            End Set
            Get
                Return m_FarmBarnBuildingCategoryDescription
            End Get
        End Property

    End Class
End Namespace
