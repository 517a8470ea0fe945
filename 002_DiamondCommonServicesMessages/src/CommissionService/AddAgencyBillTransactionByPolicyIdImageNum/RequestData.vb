' Describes an agency bill transaction by policy id and policy image number instead of by an Image
' object, together with the agency bill type, gross amount, accounting date and an optional
' description. All members are data members with EmitDefaultValue off. Zero ids, a zero amount,
' the enum's zero member and Nothing references are left out and read back as those defaults.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.AgencyBill

Namespace CommissionService.AddAgencyBillTransactionByPolicyIdImageNum
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' PolicyId and PolicyImageNum travel as separate integers, and a 0 in either is not
        ''' written. For example, PolicyImageNum = 0 arrives as an absent member and deserializes as
        ''' 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyId = Value
            End Set
        End Property


        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Private m_PolicyImageNum As Integer
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                m_PolicyImageNum = Value
            End Set
        End Property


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
        ''' GrossAmount is carried as given; no sign or range check is made here.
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

        <DataMember(Name:="AccountingDate", EmitDefaultValue:=False)>
        Private m_AccountingDate As InsDateTime
        Public Property AccountingDate() As InsDateTime
            Get
                Return m_AccountingDate
            End Get
            Set(ByVal Value As InsDateTime)
                m_AccountingDate = Value
            End Set
        End Property

        ''' <summary>
        ''' Nothing is omitted, but an empty string is written, since only Nothing is the String
        ''' default.
        ''' </summary>
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Private m_Description As String
        ''' <summary>
        ''' Optional Note for transaction
        ''' </summary>
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                m_Description = Value
            End Set
        End Property

#End Region


    End Class
End Namespace
