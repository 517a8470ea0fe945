' Maps a payroll deduction type row to its id plus its own copy of the dscr text. ToString returns
' that copy for display instead of the inherited Description.
Imports System.Data
Imports System.Runtime.Serialization


Namespace SystemData
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <Serializable()> _
    Public Class PayrollDeductionType
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"

        <DataMember(Name:="PayrollDeductionTypeId")> Private m_PayrollDeductionTypeId As Integer
        ''' <summary>
        ''' Kept separately from the inherited Description; the loader fills only this field from
        ''' dscr.
        ''' </summary>
        <DataMember(Name:="PayrollTypeDescription")> Private m_PayrollTypeDescription As String

#End Region

#Region "Constructors"

        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region


#Region "Public methods"

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' DataRow column lookup falls back to a case-insensitive match, so this mixed-case
            ' name still finds a lower-case payrolldeductiontype_id column.
            PayrollDeductionTypeId = dr("PayrollDeductionType_id")
            ' ToString maps a NULL dscr to an empty string, so this object's ToString never
            ' returns Nothing after loading.
            PayrollTypeDescription = dr("dscr").ToString()
        End Sub

        Public Overrides Function ToString() As String
            Return PayrollTypeDescription
        End Function

#End Region

#Region "Public properties"

        Public Property PayrollDeductionTypeId() As Integer
            Get
                Return m_PayrollDeductionTypeId
            End Get
            Set(ByVal value As Integer)
                m_PayrollDeductionTypeId = value
            End Set
        End Property


        Public Property PayrollTypeDescription() As String
            Get
                Return m_PayrollTypeDescription
            End Get
            Set(ByVal value As String)
                m_PayrollTypeDescription = value
            End Set
        End Property
#End Region

    End Class

End Namespace
