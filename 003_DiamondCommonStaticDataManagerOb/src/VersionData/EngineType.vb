' Represents an engine type as a serializable versioned object whose only own value is an integer
' id read from the enginetype_id column.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class EngineType
        Inherits GenericVersionObject

        ''' <summary>
        ''' The contract name EngineTypeId fixes the serialized element name regardless of how the
        ''' field or property is later renamed.
        ''' </summary>
        <DataMember(Name:="EngineTypeId")> _
        Private m_EngineTypeId As Integer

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
        ''' A string "4" in the column converts to 4; a DBNull or a missing column throws, and no
        ''' fallback id is used.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            EngineTypeId = CType(dr("enginetype_id"), Integer)
        End Sub

        Public Property EngineTypeId() As Integer
            Get
                Return m_EngineTypeId
            End Get
            Set(ByVal value As Integer)
                m_EngineTypeId = value
            End Set
        End Property


    End Class

End Namespace
