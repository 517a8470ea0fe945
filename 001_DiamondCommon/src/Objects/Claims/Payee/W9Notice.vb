' W9Notice maps one row of the ClaimPayeeWNine table, keyed by claimpayeewnine_id. It holds its
' own id, the id of the payee it belongs to, and a received date and a sent date. Setters go
' through the inherited SetFieldValue with the property name. Three DataContract callbacks switch
' empty dates to the nothing form for a write, then back to the empty form after the write and
' after a read.
#Region " Using "

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Common
Imports Diamond.Common.Attributes

#End Region

Namespace Objects.Claims.Payee

    <Serializable()>
    <DataContract(Name:="ClaimPayeeWNine", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimPayeeWNine", "claimpayeewnine_id", "claimpayeewnine_id")>
    Public Class W9Notice
        Inherits InsObject

        Sub New()
        End Sub

#Region "Fields"
        <DataField("claimpayeewnine_id"), DataMember(Name:="ClaimPayeeW9", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeW9 As Integer

        ''' <summary>
        ''' This is a plain Integer, unlike the IdValue key that Payee keeps.
        ''' </summary>
        <DataField("claimpayee_id"), DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
        Protected m_ClaimPayeeId As Integer

        <DataField("date_received"), DataMember(Name:="DateReceived", EmitDefaultValue:=False)>
        Protected m_DateReceived As InsDateTime

        <DataField("date_sent"), DataMember(Name:="DateSent", EmitDefaultValue:=False)>
        Protected m_DateSent As InsDateTime

#End Region

#Region "Properites"

        Public Property ClaimPayeeW9 As Integer
            Get
                Return m_ClaimPayeeW9
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayeeW9, value, "ClaimPayeeW9", True)
            End Set
        End Property

        Public Property ClaimPayeeId As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayeeId, value, "ClaimPayeeId", True)
            End Set
        End Property

        Public Property DateReceived As InsDateTime
            Get
                Return m_DateReceived
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DateReceived, value, "DateReceived", True)
            End Set
        End Property

        Public Property DateSent As InsDateTime
            Get
                Return m_DateSent
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DateSent, value, "DateSent", True)
            End Set
        End Property

#End Region

#Region "Serialization"

        ''' <summary>
        ''' This swaps the dates the same way Payee's callbacks do, one line per date. A new date
        ''' field must be added to all three methods, or it will hold a different form from the
        ''' other dates after a read or write.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If m_DateReceived.IsEmpty() Then m_DateReceived.SetToNothing()
            If m_DateSent.IsEmpty() Then m_DateSent.SetToNothing()
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Any date in the nothing form becomes empty here, including one that was already
            ' nothing before the write.
            If m_DateReceived.IsNothing() Then m_DateReceived.SetToEmpty()
            If m_DateSent.IsNothing() Then m_DateSent.SetToEmpty()
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' After a read, a date left as nothing is given the empty form, the same state
            ' OnSerializedMethod restores.
            If m_DateReceived.IsNothing() Then m_DateReceived.SetToEmpty()
            If m_DateSent.IsNothing() Then m_DateSent.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
