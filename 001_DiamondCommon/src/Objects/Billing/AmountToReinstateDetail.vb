' Carries the four parts of an amount to reinstate (premium, reinstatement fee, late fee and other
' fees) as a data-contract object derived from InsObject. Each setter is routed through the
' inherited SetFieldValue.
Imports System.Runtime.Serialization

Namespace Objects.Billing

    ''' <summary>
    ''' Has no DataTable or DataField attributes, unlike the table-backed billing records, so its
    ''' fields are described only by their DataMember names.
    ''' </summary>
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class AmountToReinstateDetail
        Inherits InsObject

#Region " Class Member Declarations "
        ''' <summary>
        ''' The parts are kept separately, and no total is computed here. A zero part is omitted
        ''' from serialized output and reads back as 0, so a reinstatement with only a 25.00 late
        ''' fee sends just LateFee.
        ''' </summary>
        <DataMember(Name:="ReinstatementPremium", EmitDefaultValue:=False)> _
        Protected m_ReinstatementPremium As Decimal

        <DataMember(Name:="ReinstatementFee", EmitDefaultValue:=False)> _
        Protected m_ReinstatementFee As Decimal

        <DataMember(Name:="LateFee", EmitDefaultValue:=False)> _
        Protected m_LateFee As Decimal

        <DataMember(Name:="OtherFees", EmitDefaultValue:=False)> _
        Protected m_OtherFees As Decimal

#End Region

#Region "Constructors"
        Public Sub New()
        End Sub
#End Region

#Region " Class Property Declarations "
        Public Property ReinstatementPremium() As Decimal
            Get
                Return m_ReinstatementPremium
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_ReinstatementPremium, value, "ReinstatementPremium", True)
            End Set
        End Property
        Public Property ReinstatementFee() As Decimal
            Get
                Return m_ReinstatementFee
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_ReinstatementFee, value, "ReinstatementFee", True)
            End Set
        End Property
        Public Property LateFee() As Decimal
            Get
                Return m_LateFee
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_LateFee, value, "LateFee", True)
            End Set
        End Property
        Public Property OtherFees() As Decimal
            Get
                Return m_OtherFees
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_OtherFees, value, "OtherFees", True)
            End Set
        End Property
#End Region

    End Class
End Namespace
