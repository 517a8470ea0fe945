' Lookup entry pairing an item category type id with its description. Both values are filled from
' a data row and exposed through plain properties. ToString combines them for display or logging.
Namespace UICoverageData

    <Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UICoverageItemCategoryType
        Inherits UICoverageObjectBase

#Region " Properties "

        <System.Runtime.Serialization.DataMember(Name:="UICoverageItemCategoryTypeId")> _
        Private m_UICoverageItemCategoryTypeId As Integer
        Public Property UICoverageItemCategoryTypeId() As Integer
            Get
                Return m_UICoverageItemCategoryTypeId
            End Get
            Set(ByVal value As Integer)
                m_UICoverageItemCategoryTypeId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="Description")> _
        Private m_Description As String
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property
#End Region

#Region " Constructors "
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv)
        End Sub
        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub
#End Region

#Region " Private Methods "
        ''' <summary>
        ''' The id goes through implicit Integer conversion, so DBNull or a non-numeric value in
        ''' uicoverageitemcategorytype_id throws. A null dscr becomes "" through DBNull.ToString.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            UICoverageItemCategoryTypeId = dr("uicoverageitemcategorytype_id")
            Description = dr("dscr").ToString()
        End Sub
#End Region

        ''' <summary>
        ''' Given id 3 and description "Limit", this returns "UICoverageItemCategoryTypeId(3),
        ''' Description(Limit)". A Nothing description leaves the parentheses empty.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return String.Format("UICoverageItemCategoryTypeId({0}), Description({1})", UICoverageItemCategoryTypeId, Description)
        End Function

    End Class

End Namespace
