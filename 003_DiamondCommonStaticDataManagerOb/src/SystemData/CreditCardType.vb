' Describes a credit card type: an id typed as the billing CreditCardType enum, plus account
' number and security code lengths, with the description inherited from the base. The class shares
' its name with that enum, so every mention of the enum here is fully qualified to keep the two
' apart.
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Billing
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable(), DataContract([Namespace]:="http://www.policyvendor.example/common/objects/1.0")>
    Public Class CreditCardType
        Inherits GenericDescriptionSystemObject

#Region "member variables"
        <DataMember(Name:="CreditCardTypeId")>
        Private m_CreditCardTypeId As Diamond.Common.Enums.Billing.CreditCardType

        ''' <summary>
        ''' Stored as Byte, so lengths are limited to 0 through 255.
        ''' </summary>
        <DataMember(Name:="AccountNumberLength")>
        Private m_AccountNumberLength As Byte

        <DataMember(Name:="CVSCodeLength")>
        Private m_CVSCodeLength As Byte

#End Region

#Region "public properties"
        Public Property CreditCardTypeId() As Diamond.Common.Enums.Billing.CreditCardType
            Get
                Return m_CreditCardTypeId
            End Get
            Set(ByVal value As Diamond.Common.Enums.Billing.CreditCardType)
                m_CreditCardTypeId = value
            End Set
        End Property

        Public Property AccountNumberLength() As Byte
            Get
                Return m_AccountNumberLength
            End Get
            Set(ByVal value As Byte)
                m_AccountNumberLength = value
            End Set
        End Property

        Public Property CVSCodeLength() As Byte
            Get
                Return m_CVSCodeLength
            End Get
            Set(ByVal value As Byte)
                m_CVSCodeLength = value
            End Set
        End Property
#End Region

#Region "constructor"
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

        ''' <summary>
        ''' Each column is converted implicitly. The id becomes an enum value even when no named
        ''' member matches it. The lengths must fit a Byte, so a value of 300 raises an
        ''' OverflowException while 16 loads as 16. A null in any of the three columns throws an
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            CreditCardTypeId = dr("creditcardtype_id")
            AccountNumberLength = dr("account_number_length")
            CVSCodeLength = dr("cvscode_length")
        End Sub
    End Class
End Namespace
