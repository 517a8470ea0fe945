' Represents an extend farm income option as a serializable versioned object whose own state is a
' single integer id read from a data row.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ExtendFarmIncomeOptionType
        Inherits GenericVersionObject

        ''' <summary>
        ''' The contract name drops the Type suffix that the class name carries, so serialized data
        ''' uses ExtendFarmIncomeOptionId.
        ''' </summary>
        <DataMember(Name:="ExtendFarmIncomeOptionId")> _
        Private m_ExtendFarmIncomeOptionId As Integer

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
        ''' The column extendfarmincomeoption_id also lacks the type suffix; a missing column throws
        ''' ArgumentException and a DBNull throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.ExtendFarmIncomeOptionId = CType(dr("extendfarmincomeoption_id"), Integer)
        End Sub


        Public Property ExtendFarmIncomeOptionId() As Integer
            Get
                Return m_ExtendFarmIncomeOptionId
            End Get
            Set(ByVal value As Integer)
                m_ExtendFarmIncomeOptionId = value
            End Set
        End Property

    End Class

End Namespace
