' A serializable object holding a policy id, a non-renew date and flag, a HurricaneBlackoutId and
' a futureevents_num value. Unlike most sibling classes it has no DataTable attribute. Setters
' pass each change to the inherited SetFieldValue under the property name. The callbacks switch an
' empty NonRenewDate with SetToNothing before writing, then switch it back with SetToEmpty after
' writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    <Serializable, _
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class BlackoutNonRenewPolicies
        Inherits InsObject

        Public Sub New()

        End Sub

#Region " Private Members "

        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=false)> _
          Protected m_PolicyId As IdValue

        <DataField("nonrenew_date"), DataMember(Name:="NonRenewDate", EmitDefaultValue:=false)> _
              Protected m_NonRenewDate As InsDateTime

        ''' <summary>
        ''' NonRenew is stored as a Byte rather than a Boolean. With EmitDefaultValue:=False a value
        ''' of 0 is left out of serialized output.
        ''' </summary>
        <DataField("nonrenew"), DataMember(Name:="NonRenew", EmitDefaultValue:=false)> _
            Protected m_NonRenew As Byte

        <DataField("hurricaneblackout_id"), DataMember(Name:="HurricaneBlackoutId", EmitDefaultValue:=false)> _
        Protected m_HurricaneBlackoutId As Integer

        ''' <summary>
        ''' The wire name keeps the lowercase field style instead of the PascalCase used for the
        ''' other members, so clients see futureevents_num.
        ''' </summary>
        <DataField("futureevents_num"), DataMember(Name:="futureevents_num", EmitDefaultValue:=false)> _
        Protected m_futureevents_num As Integer

#End Region

#Region " Public Properties "

        Public Overridable Property PolicyId() As IdValue
            Get
                ' Creates an IdValue on first read, so this getter never returns Nothing. Reading
                ' the property therefore changes the object, and code that reads m_PolicyId
                ' directly can still see Nothing.
                If Me.m_PolicyId Is Nothing Then Me.m_PolicyId = New IdValue
                Return Me.m_PolicyId
            End Get
            Set(Value As IdValue)
                Me.SetFieldValue(Me.m_PolicyId, Value, "PolicyId", True)
            End Set
        End Property

        Public Property NonRenewDate() As InsDateTime
            Get
                Return Me.m_NonRenewDate
            End Get
            Set(Value As InsDateTime)
                Me.SetFieldValue(Me.m_NonRenewDate, Value, "NonRenewDate", True)
            End Set
        End Property

        Public Property NonRenew() As Byte
            Get
                Return Me.m_NonRenew
            End Get
            Set(Value As Byte)
                Me.SetFieldValue(Me.m_NonRenew, Value, "NonRenew", True)
            End Set
        End Property

        Public Property HurricaneBlackoutId() As Integer
            Get
                Return Me.m_HurricaneBlackoutId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Me.m_HurricaneBlackoutId, Value, "HurricaneBlackoutId", True)
            End Set
        End Property

        Public Property futureevents_num() As Integer
            Get
                Return Me.m_futureevents_num
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Me.m_futureevents_num, Value, "futureevents_num", True)
            End Set
        End Property
#End Region

#Region "Serialization Callbacks "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Before writing, an empty date is moved to the state that IsNothing reports. The next
            ' two callbacks return it to empty, so after serialization the live object ends
            ' unchanged.
            If Me.m_NonRenewDate.IsEmpty Then Me.m_NonRenewDate.SetToNothing()
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If Me.m_NonRenewDate.IsNothing Then Me.m_NonRenewDate.SetToEmpty()
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If Me.m_NonRenewDate.IsNothing Then Me.m_NonRenewDate.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
