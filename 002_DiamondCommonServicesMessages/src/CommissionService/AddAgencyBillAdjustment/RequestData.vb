' Describes one agency bill adjustment: the agency, the CompanyStateLobId, the agency bill type, a
' gross amount and an accounting date. Each member is omitted from the message when it holds its
' type's default, so the receiver cannot tell a zero from an absent value.
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.AgencyBill
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace CommissionService.AddAgencyBillAdjustment
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' For example, AgencyId = 0 is never written and deserializes as 0.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Private m_AgencyId As Integer
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal Value As Integer)
                m_AgencyId = Value
            End Set
        End Property

        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
        Private m_CompanyStateLobId As Integer
        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyStateLobId = Value
            End Set
        End Property


        ''' <summary>
        ''' The property shares its name with the AgencyBillType enum it returns. The enum member
        ''' with value 0 is the default and is not sent.
        ''' </summary>
        <DataMember(Name:="AgencyBillType", EmitDefaultValue:=False)> _
        Private m_AgencyBillType As AgencyBillType
        Public Property AgencyBillType() As AgencyBillType
            Get
                Return m_AgencyBillType
            End Get
            Set(ByVal Value As AgencyBillType)
                m_AgencyBillType = Value
            End Set
        End Property

        ''' <summary>
        ''' A GrossAmount of 0 is left out of the message and deserializes as 0. Nothing here
        ''' constrains the sign, so negative amounts pass through unchanged.
        ''' </summary>
        <DataMember(Name:="GrossAmount", EmitDefaultValue:=False)> _
        Private m_GrossAmount As Decimal
        ''' <summary>
        ''' Gross amount of this transaction
        ''' </summary>
        Public Property GrossAmount() As Decimal
            Get
                Return m_GrossAmount
            End Get
            Set(ByVal Value As Decimal)
                m_GrossAmount = Value
            End Set
        End Property

        ''' <summary>
        ''' AccountingDate uses the library's InsDateTime type and is carried as given, with no
        ''' check against any other date.
        ''' </summary>
        <DataMember(Name:="AccountingDate", EmitDefaultValue:=False)> _
        Private m_AccountingDate As InsDateTime
        Public Property AccountingDate() As InsDateTime
            Get
                Return m_AccountingDate
            End Get
            Set(ByVal Value As InsDateTime)
                m_AccountingDate = Value
            End Set
        End Property

#End Region
    End Class
End Namespace
