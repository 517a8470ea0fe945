' Carries a policy's balance figures as a serializable data-contract object built on InsObject: a
' policy id and four decimal amounts (current, future installments, future miscellaneous charges,
' total). Each getter returns its backing field directly. Each setter passes the field, the new
' value, the property name and True to the inherited SetFieldValue instead of assigning, so every
' write goes through the base class. Total is stored like the other amounts and is not computed
' from them here.
#Region "Usings"

Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

#End Region

Namespace Objects.Billing

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AccountBalance
        Inherits InsObject

        ''' <summary>
        ''' Only PolicyId carries a DataField column name; the four amounts have only DataMember
        ''' names. With EmitDefaultValue False, a data-contract serializer leaves out any of these
        ''' members whose value is 0. A zero id or amount is therefore absent from the output and
        ''' reads back as 0.
        ''' </summary>
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        <DataMember(Name:="Current", EmitDefaultValue:=False)> Protected m_Current As Decimal
        <DataMember(Name:="FutureInstallments", EmitDefaultValue:=False)> Protected m_FutureInstallments As Decimal
        <DataMember(Name:="FutureMiscCharges", EmitDefaultValue:=False)> Protected m_FutureMiscCharges As Decimal
        <DataMember(Name:="Total", EmitDefaultValue:=False)> Protected m_Total As Decimal

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        Public Property Current As Decimal
            Get
                Return m_Current
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Current, value, "Current", True)
            End Set
        End Property

        Public Property FutureInstallments As Decimal
            Get
                Return m_FutureInstallments
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_FutureInstallments, value, "FutureInstallments", True)
            End Set
        End Property

        Public Property FutureMiscCharges As Decimal
            Get
                Return m_FutureMiscCharges
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_FutureMiscCharges, value, "FutureMiscCharges", True)
            End Set
        End Property

        Public Property Total As Decimal
            Get
                Return m_Total
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Total, value, "Total", True)
            End Set
        End Property

    End Class

End Namespace
