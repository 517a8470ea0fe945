' Carries two integer ids and a decimal amount for a link row between an agency-bill commission
' payment and an agency-bill commission, built on the InsTableObject base. Each getter returns its
' protected field directly. Each setter passes the field, the new value and the property name to
' the inherited SetFieldValue instead of assigning the field itself. DataField attributes give
' each field a column name, and DataMember attributes fix its serialized name.
Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Namespace Objects.Commission

''' <summary>
''' The string array given to DataTable holds exactly the column names of the two id fields below.
''' DataLoader names AgencyBillCommissionPayment, not this class's own table name.
''' </summary>
<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
<DataLoader("Connection_Company", "AgencyBillCommissionPayment")>
<DataTable("connection_company", "AgencyBillCommissionPaymentLink", "",
New String() {"agencybillcommissionpayment_id", "agencybillcommission_id"})>
Public Class AgencyBillCommissionPaymentLink
    Inherits InsTableObject

    ''' <summary>
    ''' The constructor only calls the base, so all three fields start at 0.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

#Region " Class Methods "
#End Region

#Region " Public Methods "
#End Region

#Region " Friend Methods "
#End Region

#Region " Protected Methods "
#End Region

#Region " Private Methods "
#End Region


#Region "Class Data"

    ''' <summary>
    ''' DataContractSerializer writes Protected fields because they carry DataMember, so renaming a
    ''' field does not change the wire name, but changing Name does.
    ''' </summary>
    <DataField("agencybillcommissionpayment_id")>
    <DataMember(Name:="AgencyBillCommissionPaymentId", EmitDefaultValue:=False)> Protected m_AgencyBillCommissionPaymentId As Integer
    <DataField("agencybillcommission_id")>
    <DataMember(Name:="AgencyBillCommissionId", EmitDefaultValue:=False)> Protected m_AgencyBillCommissionId As Integer
    ''' <summary>
    ''' With EmitDefaultValue off, a PaymentAmount of 0 is left out of the serialized data. A reader
    ''' still ends up with 0 because that is the Decimal default, so the round trip keeps the value.
    ''' </summary>
    <DataField("payment_amt")>
    <DataMember(Name:="PaymentAmount", EmitDefaultValue:=False)> Protected m_PaymentAmount As Decimal
#End Region


#Region "Class Properties"
    Public Property AgencyBillCommissionPaymentId() As Integer
        Get
            Return m_AgencyBillCommissionPaymentId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_AgencyBillCommissionPaymentId, Value, "AgencyBillCommissionPaymentId", True)
        End Set
    End Property

    Public Property AgencyBillCommissionId() As Integer
        Get
            Return m_AgencyBillCommissionId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_AgencyBillCommissionId, Value, "AgencyBillCommissionId", True)
        End Set
    End Property

    Public Property PaymentAmount() As Decimal
        Get
            Return m_PaymentAmount
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_PaymentAmount, Value, "PaymentAmount", True)
        End Set
    End Property

#End Region


#Region " Working Storage: OnSerializing, OnSerialized, OnDeserialized "
    <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

    End Sub
    <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

    End Sub
    <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

    End Sub
#End Region

End Class
End Namespace
