' Holds a mobile home contents coverage type as a serializable version object whose only own data
' is an integer id. It is filled from a DataRow or DataRowView passed to GenericVersionObject.
Imports System.Runtime.Serialization

Namespace VersionData
    <Serializable(), DataContractAttribute(Namespace:="http://schemas.example/common/objects/1.0")>
    Public Class MobileHomeContentsCoverageType
        Inherits GenericVersionObject

#Region "DataMembers"

        <DataMember(Name:="MobileHomeContentsCoverageTypeId")> Private m_MobileHomeContentsCoverageTypeId As Integer

#End Region

#Region "Constructors"


        Public Sub New()
        End Sub

        Public Sub New(drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region "Methods"

        ''' <summary>
        ''' Assigns the id through its property, which stores it unchanged. A DBNull or absent
        ''' column throws from CInt or the row indexer.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            Me.MobileHomeContentsCoverageTypeId = CInt(dr("mobilehomecontentscoveragetype_id"))
        End Sub

#End Region

#Region "Properties"

        Public Property MobileHomeContentsCoverageTypeId() As Integer
            Get
                Return m_MobileHomeContentsCoverageTypeId
            End Get
            Set
                m_MobileHomeContentsCoverageTypeId = Value
            End Set
        End Property


#End Region


    End Class
End Namespace
