' Holds one claim carrier record as a data-contract object derived from ClaimEntity. The carrier
' id, payee id and active flag carry DataField names. The adjuster array, remark, policy number
' and claim number appear only as DataMembers. Every writable property passes its value, its
' NameOf name and True to the inherited SetFieldValue instead of assigning the field directly.
' Three serialization callbacks share the three string fields: blank text is set to Nothing before
' writing so EmitDefaultValue omits it, and Nothing is turned back into an empty string after
' writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims

    ''' <summary>
    ''' Claim carrier object
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimCarrier"), Serializable()>
    <DataTable("connection_company", "ClaimCarrier", "claimcarrier_id", "claimcarrier_id")>
    <Entity("ClaimCarrierNameLink", "ClaimCarrierAddressLink", "ClaimCarrierPhoneLink", "ClaimCarrierEmailLink", True, False, False, False, False)>
    Public Class ClaimCarrier : Inherits ClaimEntity

#Region " Fields "

#Region " Protected "

        <DataField("claimcarrier_id")>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimCarrierId")>
        Protected m_ClaimCarrierId As Int32

        <DataField("claimpayee_id")>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPayeeId")>
        Protected m_ClaimPayeeId As Int32

        <DataField("active")>
        <DataMember(EmitDefaultValue:=False, Name:="Active")>
        Protected m_Active As Boolean

        ''' <summary>
        ''' Has no DataField name and, below, no setter, so within this class only deserialization
        ''' fills it; it stays Nothing otherwise.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Adjusters")>
        Protected m_Adjusters As Int32()

        <DataMember(EmitDefaultValue:=False, Name:="Remark")>
        Protected m_Remark As [String]

        <DataMember(EmitDefaultValue:=False, Name:="PolicyNumber")>
        Protected m_PolicyNumber As [String]

        <DataMember(EmitDefaultValue:=False, Name:="ClaimNumber")>
        Protected m_ClaimNumber As [String]

#End Region

#End Region

#Region " Constructors "

        Public Sub New()
        End Sub

#End Region

#Region " Properties "

        Public Property ClaimCarrierId As Int32
            Get
                Return m_ClaimCarrierId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimCarrierId, value, NameOf(ClaimCarrierId), True)
            End Set
        End Property

        Public Property ClaimPayeeId As Int32
            Get
                Return m_ClaimPayeeId
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimPayeeId, value, NameOf(ClaimPayeeId), True)
            End Set
        End Property

        Public Property Active As Boolean
            Get
                Return m_Active
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Active, value, NameOf(Active), True)
            End Set
        End Property

        Public ReadOnly Property Adjusters As Int32()
            Get
                Return m_Adjusters
            End Get
        End Property

        Public Property Remark As [String]
            Get
                Return m_Remark
            End Get
            Set(value As [String])
                SetFieldValue(m_Remark, value, NameOf(Remark), True)
            End Set
        End Property

        Public Property PolicyNumber As [String]
            Get
                Return m_PolicyNumber
            End Get
            Set(value As [String])
                SetFieldValue(m_PolicyNumber, value, NameOf(PolicyNumber), True)
            End Set
        End Property

        Public Property ClaimNumber As [String]
            Get
                Return m_ClaimNumber
            End Get
            Set(value As [String])
                SetFieldValue(m_ClaimNumber, value, NameOf(ClaimNumber), True)
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Runs just before writing. Empty or whitespace-only strings become Nothing so that, with
        ''' EmitDefaultValue False, the member is left out instead of being sent as blank text; for
        ''' example, a Remark of three spaces is not emitted at all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If [String].IsNullOrWhiteSpace(m_Remark) Then
                m_Remark = Nothing
            End If
            If [String].IsNullOrWhiteSpace(m_PolicyNumber) Then
                m_PolicyNumber = Nothing
            End If
            If [String].IsNullOrWhiteSpace(m_ClaimNumber) Then
                m_ClaimNumber = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back in any field nulled above, so the live
        ''' object does not keep Nothing. The whitespace is not restored, so that three-space Remark
        ''' now reads as an empty string.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Remark Is Nothing Then
                m_Remark = [String].Empty
            End If
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = [String].Empty
            End If
            If m_ClaimNumber Is Nothing Then
                m_ClaimNumber = [String].Empty
            End If
        End Sub

        ''' <summary>
        ''' Members omitted by the sender arrive as Nothing, so each of the three strings is set to
        ''' String.Empty, matching what OnSerializedMethod leaves on the sending side.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Remark Is Nothing Then
                m_Remark = [String].Empty
            End If
            If m_PolicyNumber Is Nothing Then
                m_PolicyNumber = [String].Empty
            End If
            If m_ClaimNumber Is Nothing Then
                m_ClaimNumber = [String].Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
