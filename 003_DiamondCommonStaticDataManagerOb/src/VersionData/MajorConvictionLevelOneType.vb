' Wraps one integer id read from the majorconvictionlevelonetype_id column of a DataRow, and every
' constructor passes straight to GenericVersionObject.
Imports Diamond.Common.StaticDataManager.Objects.Interfaces
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace VersionData
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class MajorConvictionLevelOneType
        Inherits GenericVersionObject

#Region "Member Variables"
        ''' <summary>
        ''' Serialized from the field under this name, and since constructors are not run during
        ''' deserialization, a missing element leaves 0.
        ''' </summary>
        <DataMember(Name:="MajorConvictionLevelOneTypeId")>
        Private m_MajorConvictionLevelOneTypeId As Integer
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
            ' CInt rounds halves to even, so a Double 0.5 becomes 0 and 1.5 becomes 2, while
            ' DBNull throws InvalidCastException.
            MajorConvictionLevelOneTypeId = CInt(dr("majorconvictionlevelonetype_id"))
        End Sub
#End Region

        Property MajorConvictionLevelOneTypeId() As Integer
            Get
                Return m_MajorConvictionLevelOneTypeId
            End Get
            Set(ByVal value As Integer)
                m_MajorConvictionLevelOneTypeId = value
            End Set
        End Property

    End Class
End Namespace
