Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' The HurricaneBlackoutPolicyHistory class.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "HurricaneBlackoutPolicyHistory", "", "policy_id", "hurricaneblackout_id")> _
    Public Class HurricaneBlackoutPolicyHistory
        Inherits InsTableObject

#Region " Members "

        ''' <summary>
        ''' The ID for the Policy associated with the HurricaneBlackout.
        ''' </summary>
        <DataField("policy_id")> _
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer

        ''' <summary>
        ''' The ID for the HurricaneBlackout. This is a LUT consisting of a code and description.
        ''' </summary>
        <DataField("hurricaneblackout_id")> _
        <DataMember(Name:="HurricaneBlackoutId", EmitDefaultValue:=False)> _
        Protected m_HurricaneBlackoutId As Integer

        ''' <summary>
        ''' The date the Policy first entered the HurricaneBlackout.
        ''' </summary>
        <DataField("date_entered")> _
        <DataMember(Name:="DateEntered", EmitDefaultValue:=False)> _
        Protected m_DateEntered As Date

        ''' <summary>
        ''' The date the Policy exited the HurricaneBlackout.
        ''' </summary>
        <DataField("date_exited")> _
        <DataMember(Name:="DateExited", EmitDefaultValue:=False)> _
        Protected m_DateExited As Date

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' The ID for the Policy associated with the HurricaneBlackout.
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                ' 0 is the default and, with EmitDefaultValue False, is not sent. It reads back as
                ' 0 on the other side.
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(Me.m_PolicyId, value, "PolicyId", True)
            End Set
        End Property

        ''' <summary>
        ''' The ID for the HurricaneBlackout. This is a LUT consisting of a code and description.
        ''' </summary>
        Public Property HurricaneBlackoutId() As Integer
            Get
                Return m_HurricaneBlackoutId
            End Get
            Set(ByVal value As Integer)
                ' Refers to a lookup entry. An id of 0 is left out of the message, the same as the
                ' other ids.
                SetFieldValue(Of Integer)(Me.m_HurricaneBlackoutId, value, "HurricaneBlackoutId", True)
            End Set
        End Property

        ''' <summary>
        ''' The date the Policy first entered the HurricaneBlackout.
        ''' </summary>
        Public Property DateEntered() As Date
            Get
                ' Date is a value type, so an unset date is Date.MinValue (midnight, 1 January of
                ' year 1), not Nothing.
                Return m_DateEntered
            End Get
            Set(ByVal value As Date)
                SetFieldValue(Of Date)(Me.m_DateEntered, value, "DateEntered", True)
            End Set
        End Property

        ''' <summary>
        ''' The date the Policy exited the HurricaneBlackout.
        ''' </summary>
        Public Property DateExited() As Date
            Get
                Return m_DateExited
            End Get
            Set(ByVal value As Date)
                ' Because Date cannot be Nothing, an exit date that is not yet set is
                ' Date.MinValue. EmitDefaultValue False leaves that value out of the message, and
                ' the receiver sees Date.MinValue again. Test against Date.MinValue rather than
                ' Nothing.
                SetFieldValue(Of Date)(Me.m_DateExited, value, "DateExited", True)
            End Set
        End Property

#End Region

#Region " On Serializing "

        ''' <summary>
        ''' <para>Called to prepare this instance of <see cref="HurricaneBlackoutPolicyHistory"/></para>
        ''' <para>This method is specifically called during serialization.</para>
        ''' <para>This method is called by WCF when serializing.</para>
        ''' </summary>
        ''' <param name="context">The <see cref="StreamingContext"/>.</param>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

#End Region

#Region " OnSerialized "

        ''' <summary>
        ''' <para>Called after serialization completes.</para>
        ''' <para>This method is called by WCF when serializing.</para>
        ''' </summary>
        ''' <param name="context">The <see cref="StreamingContext"/>.</param>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

#Region " OnDeserialized "

        ''' <summary>
        ''' <para>Called to prepare this instance of <see cref="HurricaneBlackoutPolicyHistory"/></para>
        ''' <para>This method is specifically called during deserialization.</para>
        ''' <para>This method is called by WCF when de-serializing.</para>
        ''' </summary>
        ''' <param name="context">The <see cref="StreamingContext"/>.</param>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

End Namespace
