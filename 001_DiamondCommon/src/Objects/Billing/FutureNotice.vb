' Holds one row of the BillingFutureNotice table for data-contract transport. It maps its fields
' to columns with DataField and exposes them through properties whose setters go through the
' inherited SetFieldValue. The serialization callbacks handle only m_DueDate: before a write they
' set an empty date to Nothing so it is omitted, and after a write or read they set it back to
' empty.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Billing
    <Serializable>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "BillingFutureNotice", "", New String() {"policy_id", "billingfuturenotice_num"})>
    Public Class FutureNotice
        Inherits InsTableObject
        Implements IStatusCode

#Region " Class Level Variables "

        <DataField("policy_id")> <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As Integer
        <DataField("billingfuturenotice_num")> <DataMember(Name:="BillingFutureNoticeNum", EmitDefaultValue:=False)> Private m_BillingFutureNoticeNum As Integer
        <DataField("billingnoticetype_id")> <DataMember(Name:="BillingNoticeTypeId", EmitDefaultValue:=False)> Private m_BillingNoticeTypeId As Integer
        <DataField("due_date")> <DataMember(Name:="DueDate", EmitDefaultValue:=False)> Private m_DueDate As InsDateTime
        ''' <summary>
        ''' Has a DataMember but no DataField, so unlike the other fields no column mapping is
        ''' declared for it here. It travels only in the data contract, and a value of zero is
        ''' omitted there.
        ''' </summary>
        <DataMember(Name:="StatusCode", EmitDefaultValue:=False)> Private m_StatusCode As Integer
#End Region

#Region " Public Properties "

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyId, value, NameOf(PolicyId), True)
            End Set
        End Property

        Public Property BillingFutureNoticeNum As Integer
            Get
                Return m_BillingFutureNoticeNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingFutureNoticeNum, value, NameOf(BillingFutureNoticeNum), True)
            End Set
        End Property

        Public Property BillingNoticeTypeId As Integer
            Get
                Return m_BillingNoticeTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BillingNoticeTypeId, value, NameOf(BillingNoticeTypeId), True)
            End Set
        End Property

        Public Property DueDate As InsDateTime
            Get
                Return m_DueDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_DueDate, value, NameOf(DueDate), True)
            End Set
        End Property

        Public Property StatusCode As Integer Implements IStatusCode.StatusCode
            Get
                Return m_StatusCode
            End Get
            Set(value As Integer)
                SetFieldValue(m_StatusCode, value, NameOf(StatusCode), True)
            End Set
        End Property
#End Region

#Region " Serialization Event Handlers "

        ''' <summary>
        ''' Setting an empty DueDate to Nothing lets EmitDefaultValue:=False skip it.
        ''' OnSerializedMethod must follow to put the live object back in its empty state.
        ''' </summary>
        <OnSerializing> Friend Sub OnSerializingMethod(context As StreamingContext)
            If m_DueDate.IsEmpty Then m_DueDate.SetToNothing()
        End Sub

        <OnSerialized> Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' A DueDate the sender omitted arrives in its Nothing state, so this switches it to the
        ''' same empty form that OnSerializedMethod restores after a write.
        ''' </summary>
        <OnDeserialized> Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_DueDate.IsNothing Then m_DueDate.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
