' Represents an extended period type as a serializable versioned object carrying one integer id
' from the extendedperiodtype_id column.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ExtendedPeriodType
        Inherits GenericVersionObject

        ''' <summary>
        ''' Keeps the Integer default 0 until a row is loaded or the property is set.
        ''' </summary>
        <DataMember(Name:="ExtendedPeriodTypeId")> _
        Private m_ExtendedPeriodTypeId As Integer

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
        ''' The column is required; a missing extendedperiodtype_id throws ArgumentException, and a
        ''' string "1" converts to 1.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.ExtendedPeriodTypeId = CType(dr("extendedperiodtype_id"), Integer)
        End Sub


        Public Property ExtendedPeriodTypeId() As Integer
            Get
                Return m_ExtendedPeriodTypeId
            End Get
            Set(ByVal value As Integer)
                m_ExtendedPeriodTypeId = value
            End Set
        End Property


    End Class

End Namespace
