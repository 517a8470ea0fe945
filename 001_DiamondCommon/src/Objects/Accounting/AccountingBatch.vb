' Holds one accounting batch row as a serializable data object. Its attributes tie it to the
' AccountingBatch table, with accountingbatch_id as the key. Each backing field maps both to a
' column and to a data-contract name, and every property setter hands the field, the new value and
' the property name to the inherited SetFieldValue.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Accounting
<Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataLoader("Connection_Company", "AccountingBatch"), DataTable("Connection_Company", "AccountingBatch", "accountingbatch_id", "accountingbatch_id")>
Partial Public Class AccountingBatch
	Inherits Diamond.Common.Objects.InsTableObject

    Public Sub New()
    End Sub

    ''' <summary>
    ''' With EmitDefaultValue:=False, a UsersId of 0 is left out of serialized output, so readers
    ''' see the member as absent rather than as 0.
    ''' </summary>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False), DataField("users_id")>
    Protected m_UsersId As Integer

    <DataMember(Name:="AccountingBatchId", EmitDefaultValue:=False), DataField("accountingbatch_id")>
    Protected m_AccountingBatchId As Integer

    ''' <summary>
    ''' This field is Private, unlike the two Protected fields, so derived classes reach it only
    ''' through BatchTotal.
    ''' </summary>
    <DataMember(Name:="BatchTotal", EmitDefaultValue:=False), DataField("batch_total")>
    Private m_BatchTotal As Decimal

    Public Property UsersId() As Integer
        Get
            Return m_UsersId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_UsersId, value, "UsersId")
        End Set
    End Property
    Public Property AccountingBatchId() As Integer
        Get
            Return m_AccountingBatchId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_AccountingBatchId, value, "AccountingBatchId")
        End Set
    End Property
    Public Property BatchTotal() As Decimal
        Get
            Return m_BatchTotal
        End Get
        Set(ByVal value As Decimal)
            ' A total of 0D is the Decimal default, so it is omitted when serialized, just as a
            ' zero UsersId is.
            SetFieldValue(m_BatchTotal, value, "BatchTotal")
        End Set
    End Property

End Class
End Namespace
