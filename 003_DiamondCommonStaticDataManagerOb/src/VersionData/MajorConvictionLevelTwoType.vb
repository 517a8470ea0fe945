' Holds the integer from the majorconvictionleveltwotype_id column of a DataRow as its only field
' beyond GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class MajorConvictionLevelTwoType
        Inherits GenericVersionObject

#Region "Member Variables"
        ''' <summary>
        ''' Because the class is marked Serializable, binary formatters also copy this field by its
        ''' field name, independent of the contract name.
        ''' </summary>
        <DataMember(Name:="MajorConvictionLevelTwoTypeId")>
        Private m_MajorConvictionLevelTwoTypeId As Integer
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
            ' A missing column raises ArgumentException from the indexer, and an Int64 value above
            ' Integer.MaxValue raises OverflowException from CInt.
            MajorConvictionLevelTwoTypeId = CInt(dr("majorconvictionleveltwotype_id"))
        End Sub
#End Region

        Property MajorConvictionLevelTwoTypeId() As Integer
            Get
                Return m_MajorConvictionLevelTwoTypeId
            End Get
            Set(ByVal value As Integer)
                m_MajorConvictionLevelTwoTypeId = value
            End Set
        End Property

    End Class
End Namespace
