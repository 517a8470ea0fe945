' Holds an extended period of indemnity option type as a serializable versioned object whose
' single own value is an integer id read from a data row.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ExtendedPeriodOfIndemnityOptionType
        Inherits GenericVersionObject

        ''' <summary>
        ''' The contract name ExtendedPeriodOfIndemnityOptionTypeId fixes the serialized element
        ''' name regardless of later renames of the field or property.
        ''' </summary>
        <DataMember(Name:="ExtendedPeriodOfIndemnityOptionTypeId")> _
        Private m_ExtendedPeriodOfIndemnityOptionTypeId As Integer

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
        ''' A value of 3.5 in extendedperiodofindemnityoptiontype_id is rounded to even by CType,
        ''' giving 4; DBNull throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            Me.ExtendedPeriodOfIndemnityOptionTypeId = CType(dr("extendedperiodofindemnityoptiontype_id"), Integer)
        End Sub


        Public Property ExtendedPeriodOfIndemnityOptionTypeId() As Integer
            Get
                Return m_ExtendedPeriodOfIndemnityOptionTypeId
            End Get
            Set(ByVal value As Integer)
                m_ExtendedPeriodOfIndemnityOptionTypeId = value
            End Set
        End Property


    End Class

End Namespace
