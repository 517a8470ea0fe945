' Describes one agency bill transaction against a policy Image: the Image object, the agency bill
' type, a gross amount, an accounting date and an optional description. Every member uses
' EmitDefaultValue off, so Nothing references, a zero amount and the enum's zero member are
' dropped from the message.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.AgencyBill
Imports Diamond.Common.Objects.Policy

Namespace CommissionService.AddAgencyBillTransaction
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' Image is the type from the imported Diamond.Common.Objects.Policy namespace and is
        ''' passed whole. A Nothing image is not sent.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)> _
        Private m_Image As Image
        Public Property Image() As Image
            Get
                Return m_Image
            End Get
            Set(ByVal Value As Image)
                m_Image = Value
            End Set
        End Property

        ''' <summary>
        ''' The enum member with value 0 is its default and is not sent.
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
        ''' A zero GrossAmount is omitted and comes back as 0.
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
        ''' Optional Note for transaction
        ''' </summary>
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Private m_Description As String
        ''' <summary>
        ''' Description is optional. Nothing is omitted, while an empty string is still written
        ''' because only Nothing is the String default.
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
