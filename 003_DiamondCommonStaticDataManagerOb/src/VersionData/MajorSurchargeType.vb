' Carries a single integer id from the majorsurchargetype_id column, and its constructors all
' delegate to GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class MajorSurchargeType
        Inherits GenericVersionObject

#Region "Member Variables"
        ''' <summary>
        ''' The contract name equals the property name, but it is the private field that is read and
        ''' written.
        ''' </summary>
        <DataMember(Name:="MajorSurchargeTypeId")>
        Private m_MajorSurchargeTypeId As Integer
#End Region


#Region " Constructors "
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

#Region " Methods "
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Assigns through the property, and a DBNull value throws InvalidCastException,
            ' leaving the previous id in place.
            MajorSurchargeTypeId = CInt(dr("majorsurchargetype_id"))
        End Sub
#End Region

        ''' <summary>
        ''' Public by default, because no modifier is written.
        ''' </summary>
        Property MajorSurchargeTypeId() As Integer
            Get
                Return m_MajorSurchargeTypeId
            End Get
            Set(ByVal value As Integer)
                m_MajorSurchargeTypeId = value
            End Set
        End Property

    End Class
End Namespace
