' Represents one Medicare plan insurance type lookup row, adding only the
' medicareplaninsurancetype_id column to the inherited description fields. The load override reads
' it once the row reaches the base.
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class MedicarePlanInsuranceType
        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' Serialized under the contract name MedicarePlanInsuranceTypeId. It stays 0 on an object
        ''' built with the parameterless constructor until set.
        ''' </summary>
        <DataMemberAttribute(Name:="MedicarePlanInsuranceTypeId")> _
        Private m_MedicarePlanInsuranceTypeId As Integer

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A DBNull id throws InvalidCastException, and a missing column throws
            ' ArgumentException.
            MedicarePlanInsuranceTypeId = CType(dr("medicareplaninsurancetype_id"), Integer)
        End Sub

#Region " Property Definitions "

        Public Property MedicarePlanInsuranceTypeId() As Integer
            Get
                Return m_MedicarePlanInsuranceTypeId
            End Get
            Set(ByVal value As Integer)
                m_MedicarePlanInsuranceTypeId = value
            End Set
        End Property

#End Region

    End Class
End Namespace
