' Represents one injury-type-category row with a Byte id. The override also sets the inherited
' Description from dscr after the constructor has passed the row to the base class.
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects
Imports System.Data.SqlClient
Imports Diamond.Common.Services
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class InjuryTypeCategory : Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' The Byte field limits ids to 0 through 255, and it is serialized under
        ''' InjuryTypeCategoryId.
        ''' </summary>
        <DataMember(Name:="InjuryTypeCategoryId")> _
        Private m_InjuryTypeCategoryId As Byte

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' An id above 255 throws OverflowException, and DBNull throws InvalidCastException.
            InjuryTypeCategoryId = dr("injurytypecategory_id")
            ' ToString maps a DBNull dscr to an empty string, so a row without a description still
            ' loads.
            Description = dr("dscr").ToString()
        End Sub

        Public Property InjuryTypeCategoryId() As Byte
            Get
                Return m_InjuryTypeCategoryId
            End Get
            Set(ByVal value As Byte)
                m_InjuryTypeCategoryId = value
            End Set
        End Property

    End Class

End Namespace
