' Represents a pay-plan usage type as a Byte id, so 0 to 255, plus a description. It is tagged
' with the BillingPayPlanUsageType table and its key column under Connection_Company. The
' serialization callbacks keep Description non-null in memory and omit blank text from the written
' contract. Whitespace becomes Nothing before writing, and Nothing becomes String.Empty after
' writing and after reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Billing

    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "BillingPayPlanUsageType", "billingpayplanusagetype_id", New String() {"billingpayplanusagetype_id"})>
    <DataLoader("Connection_Company", "BillingPayPlanUsageType")>
    Public Class BillingPayPlanUsageType
        Inherits InsObject

#Region "Class Fields"

        ''' <summary>
        ''' A zero id is omitted on write because of EmitDefaultValue:=False, and it reads back as
        ''' zero.
        ''' </summary>
        <DataField("billingpayplanusagetype_id")>
        <DataMember(Name:="BillingPayPlanUsageTypeId", EmitDefaultValue:=False)>
        Private m_BillingPayPlanUsageTypeId As Byte

        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Private m_Description As String = String.Empty

#End Region

        ''' <summary>
        ''' Example: Description " " becomes Nothing here and is not written. Afterwards it becomes
        ''' String.Empty, not " ", so the original whitespace is lost.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Deserialization runs no initializer, so a missing Description arrives as Nothing; this
        ''' callback sets it to String.Empty.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

#Region "Class Properties"

        Public Property BillingPayPlanUsageTypeId() As Byte
            Get
                Return m_BillingPayPlanUsageTypeId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(Of Byte)(m_BillingPayPlanUsageTypeId, value, "BillingPayPlanUsageTypeId")
            End Set
        End Property


        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Description, value, "Description")
            End Set
        End Property

#End Region

    End Class
End Namespace
