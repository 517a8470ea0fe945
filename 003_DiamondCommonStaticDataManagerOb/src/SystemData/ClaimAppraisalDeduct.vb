' Holds one claim appraisal deduct row as a serializable object: the base fields plus the integer
' id read from claimappraisaldeduct_id.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace SystemData
    <Serializable()> _
<DataContract(Namespace:="http://www.vendor.example/common/objects/1.0")> _
    Public Class ClaimAppraisalDeduct
        Inherits GenericDescriptionSystemObject

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' A DBNull or non-numeric id makes the implicit Integer conversion throw
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ClaimAppraisalDeductId = dr("claimappraisaldeduct_id")
        End Sub

        ''' <summary>
        ''' The private field is the data member, serialized under ClaimAppraisalDeductId, and a
        ''' parameterless instance holds 0.
        ''' </summary>
        <DataMember(Name:="ClaimAppraisalDeductId")> _
        Private m_ClaimAppraisalDeductId As Integer
        ''' <summary>
        ''' get/set the claimappraisaldeduct id
        ''' </summary>
        Public Property ClaimAppraisalDeductId() As Integer
            Get
                Return m_ClaimAppraisalDeductId
            End Get
            Set(ByVal Value As Integer)
                m_ClaimAppraisalDeductId = Value
            End Set
        End Property


    End Class
End Namespace
