' Represents one Medicare beneficiary type lookup row: an integer id and two text codes,
' MedicareBeneficiaryCode and IsoBeneficiaryCode, over the inherited description fields. The row
' constructors forward the row to the base, and the load override reads these three columns.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable()> _
    <DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class MedicareBeneficiaryType
        Inherits GenericDescriptionSystemObject


        <DataMemberAttribute(Name:="MedicareBeneficiaryTypeId")> _
        Private m_MedicareBeneficiaryTypeId As Integer


        <DataMemberAttribute(Name:="MedicareBeneficiaryCode")> _
        Private m_MedicareBeneficiaryCode As String

        <DataMemberAttribute(Name:="IsoBeneficiaryCode")> _
        Private m_IsoBeneficiaryCode As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Both codes use CType directly instead of ToString, so a DBNull code throws
        ''' InvalidCastException rather than becoming an empty string.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            MedicareBeneficiaryTypeId = CType(dr("medicarebeneficiarytype_id"), Integer)
            ' A column holding a number rather than text is converted to its string form; for
            ' example, 7 becomes "7".
            MedicareBeneficiaryCode = CType(dr("medicare_beneficiary_code"), String)
            IsoBeneficiaryCode = CType(dr("iso_beneficiary_code"), String)
        End Sub

        Public Property MedicareBeneficiaryTypeId() As Integer
            Get
                Return m_MedicareBeneficiaryTypeId
            End Get
            Set(ByVal value As Integer)
                m_MedicareBeneficiaryTypeId = value
            End Set
        End Property

        Public Property MedicareBeneficiaryCode() As String
            Get
                Return m_MedicareBeneficiaryCode
            End Get
            Set(ByVal value As String)
                m_MedicareBeneficiaryCode = value
            End Set
        End Property

        Public Property IsoBeneficiaryCode() As String
            Get
                Return m_IsoBeneficiaryCode
            End Get
            Set(ByVal value As String)
                m_IsoBeneficiaryCode = value
            End Set
        End Property
    End Class
End Namespace
