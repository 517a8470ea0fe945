' Represents an exclusion type as a serializable versioned object carrying one integer id taken
' from the exclusiontype_id column.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ExclusionType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Remains 0 after the parameterless constructor, since only a row load or the setter
        ''' assigns it.
        ''' </summary>
        <DataMember(Name:="ExclusionTypeId")> _
        Private m_ExclusionTypeId As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Assigns through the property; a missing exclusiontype_id column throws ArgumentException
        ''' and a DBNull throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ExclusionTypeId = CType(dr("exclusiontype_id"), Integer)
        End Sub

        Public Property ExclusionTypeId() As Integer
            Get
                Return m_ExclusionTypeId
            End Get
            Set(ByVal value As Integer)
                m_ExclusionTypeId = value
            End Set
        End Property


    End Class

End Namespace
