' Represents one combination lock type row as a serializable version object holding only its id.
' The load override reads that id from combinationlocktype_id after the constructors pass the row
' to GenericVersionObject.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class CombinationLockType
        Inherits GenericVersionObject

#Region " Data Transfer Properties "
        <DataMember(Name:="CombinationLockTypeId")> _
        Private m_CombinationLockTypeId As Integer
#End Region

        ''' <summary>
        ''' Without a row the id stays 0, which is the same value a load produces from a 0 in the
        ''' column.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A DBNull id throws InvalidCastException.
            CombinationLockTypeId = dr("combinationlocktype_id")
        End Sub

        ''' <summary>
        ''' Value of the CombinationLockTypeId
        ''' </summary>
        Public Property CombinationLockTypeId() As Integer
            Get
                Return m_CombinationLockTypeId
            End Get
            Set(ByVal Value As Integer)
                m_CombinationLockTypeId = Value
            End Set
        End Property

    End Class
End Namespace
