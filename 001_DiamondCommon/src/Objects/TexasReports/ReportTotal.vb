' Holds a set of report totals as a mutable InsObject with one property per protected field:
' decimal premium, loss and ALAE amounts plus integer year counts. Nothing in the class computes
' the values or relates them to each other; callers fill and read them.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Objects.TexasReports
    <Serializable()> _
    <DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ReportTotal : Inherits InsObject

#Region " Data Elements "
        ''' <summary>
        ''' Fields are Protected, so derived classes can change them without going through the
        ''' setters. Because the class has a DataContract attribute, only fields marked DataMember
        ''' take part in data contract serialization. m_IncurredLoss is the one such field: it is
        ''' written under the member name CoverageCodeId and omitted when 0. The untagged fields are
        ''' carried only by formatters that honor the Serializable attribute.
        ''' </summary>
        Protected m_EarnedPremium As Decimal
        Protected m_PaidLoss As Decimal
        ''' <summary>
        ''' Incurred Loss
        ''' </summary>
        <DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)> _
        Protected m_IncurredLoss As Decimal
        Protected m_IncurredLossCurrent As Decimal
        Protected m_PaidAlae As Decimal
        Protected m_IncurredALAE As Decimal
        ''' <summary>
        ''' Year counts are stored apart from the amounts, and nothing here updates a count when its
        ''' amount changes.
        ''' </summary>
        Protected m_NumEarnedPremiumYears As Integer
        Protected m_NumPaidLossYears As Integer
        Protected m_NumIncurredLossYears As Integer
        Protected m_NumAlaeYears As Integer
        Protected m_IncurredAlaeCurrent As Decimal
#End Region

#Region " Constructor(s) "

        ''' <summary>
        ''' Explicitly chains to the InsObject constructor; every amount and count starts at its
        ''' default of 0.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            ' Does nothing here...
        End Sub
#End Region

#Region " Properties "
        ''' <summary>
        ''' Unlike every other setter here, this one assigns its field directly instead of calling
        ''' SetFieldValue. It is also the only Overridable property, so a derived class may replace
        ''' how earned premium is stored or returned.
        ''' </summary>
        Public Overridable Property EarnedPremium() As Decimal
            Get
                Return m_EarnedPremium
            End Get
            Set(ByVal value As Decimal)
                m_EarnedPremium = value
            End Set
        End Property

        Public Property PaidLoss() As Decimal
            Get
                Return m_PaidLoss
            End Get
            Set(ByVal value As Decimal)
                ' The remaining setters all hand the field, the value, the property name and True
                ' to the inherited SetFieldValue. The name string passed matches the property in
                ' each case, IncurredALAE included, whose casing differs from IncurredAlaeCurrent.
                SetFieldValue(m_PaidLoss, value, "PaidLoss", True)
            End Set
        End Property

        Public Property IncurredLoss() As Decimal
            Get
                Return m_IncurredLoss
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IncurredLoss, value, "IncurredLoss", True)
            End Set
        End Property

        Public Property IncurredLossCurrent() As Decimal
            Get
                Return m_IncurredLossCurrent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IncurredLossCurrent, value, "IncurredLossCurrent", True)
            End Set
        End Property

        Public Property PaidAlae() As Decimal
            Get
                Return m_PaidAlae
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PaidAlae, value, "PaidAlae", True)
            End Set
        End Property

        Public Property IncurredALAE() As Decimal
            Get
                Return m_IncurredALAE
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IncurredALAE, value, "IncurredALAE", True)
            End Set
        End Property

        Public Property NumEarnedPremiumYears() As Integer
            Get
                Return m_NumEarnedPremiumYears
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NumEarnedPremiumYears, value, "NumEarnedPremiumYears", True)
            End Set
        End Property

        Public Property NumPaidLossYears() As Integer
            Get
                Return m_NumPaidLossYears
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NumPaidLossYears, value, "NumPaidLossYears", True)
            End Set
        End Property

        Public Property NumIncurredLossYears() As Integer
            Get
                Return m_NumIncurredLossYears
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NumIncurredLossYears, value, "NumIncurredLossYears", True)
            End Set
        End Property

        Public Property NumAlaeYears() As Integer
            Get
                Return m_NumAlaeYears
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NumAlaeYears, value, "NumAlaeYears", True)
            End Set
        End Property

        Public Property IncurredAlaeCurrent() As Decimal
            Get
                Return m_IncurredAlaeCurrent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IncurredAlaeCurrent, value, "IncurredAlaeCurrent", True)
            End Set
        End Property

#End Region

    End Class
End Namespace
