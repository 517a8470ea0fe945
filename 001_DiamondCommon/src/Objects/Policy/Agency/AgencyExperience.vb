' Holds one agency's experience figures: premiums, incurred amounts, reserve, paid and loss
' ratios. Every field is a Decimal mapped to a column by DataField and named for serialization by
' DataMember. Properties read fields directly and write through the inherited SetFieldValue
' helper. There are no string fields, so there are no serialization callbacks. With
' EmitDefaultValue:=False, any figure equal to 0 is left out of the output and reads back as 0.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyExperience
        Inherits InsObject

        <DataField("writtenpremium"), DataMember(Name:="WrittenPremium", EmitDefaultValue:=False)> Protected m_Writtenpremium As Decimal
        <DataField("gross_incurred"), DataMember(Name:="GrossIncurred", EmitDefaultValue:=False)> Protected m_GrossIncurred As Decimal
        <DataField("net_incurred"), DataMember(Name:="NetIncurred", EmitDefaultValue:=False)> Protected m_NetIncurred As Decimal
        <DataField("reserve"), DataMember(Name:="Reserve", EmitDefaultValue:=False)> Protected m_Reserve As Decimal
        <DataField("paid"), DataMember(Name:="Paid", EmitDefaultValue:=False)> Protected m_Paid As Decimal
        <DataField("earnedpremium"), DataMember(Name:="EarnedPremium", EmitDefaultValue:=False)> Protected m_Earnedpremium As Decimal
        ''' <summary>
        ''' The loss ratios are stored as supplied. Nothing in this class computes them from the
        ''' other figures, so changing a premium or incurred value does not update them.
        ''' </summary>
        <DataField("gross_loss_ratio"), DataMember(Name:="GrossLossRatio", EmitDefaultValue:=False)> Protected m_GrossLossRatio As Decimal
        <DataField("net_loss_ratio"), DataMember(Name:="NetLossRatio", EmitDefaultValue:=False)> Protected m_NetLossRatio As Decimal


        Public Property WrittenPremium As Decimal
            Get
                Return m_Writtenpremium
            End Get
            Set(ByVal value As Decimal)
                ' Like every setter in this class, this one hands the field by reference, the
                ' value and the property name to SetFieldValue rather than assigning it.
                SetFieldValue(Of Decimal)(m_Writtenpremium, value, "WrittenPremium", True)
            End Set
        End Property


        Public Property GrossIncurred As Decimal
            Get
                Return m_GrossIncurred
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_GrossIncurred, value, "GrossIncurred", True)
            End Set
        End Property

        Public Property NetIncurred As Decimal
            Get
                Return m_NetIncurred
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_NetIncurred, value, "NetIncurred", True)
            End Set
        End Property

        Public Property Reserve As Decimal
            Get
                Return m_Reserve
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_Reserve, value, "Reserve", True)
            End Set
        End Property

        Public Property Paid As Decimal
            Get
                Return m_Paid
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_Paid, value, "Paid", True)
            End Set
        End Property

        Public Property EarnedPremium As Decimal
            Get
                Return m_Earnedpremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_Earnedpremium, value, "EarnedPremium", True)
            End Set
        End Property

        Public Property GrossLossRatio As Decimal
            Get
                Return m_GrossLossRatio
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_GrossLossRatio, value, "GrossLossRatio", True)
            End Set
        End Property

        Public Property NetLossRatio As Decimal
            Get
                Return m_NetLossRatio
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_NetLossRatio, value, "NetLossRatio", True)
            End Set
        End Property
    End Class
End Namespace
