' Carries one phone number of a claimant in the detail tree, keyed by claimant number and phone
' type, with a primary-number flag. The three serialization callbacks keep the phone number as a
' non-null string in memory while leaving blank numbers out of the serialized form.
#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Claims.ClaimControl.DetailTreeDriverInvolvement
Imports Diamond.Common.Enums

#End Region

Namespace Objects.Claims.ClaimControl

#Region " DetailTreeClaimantPhone "
    <Serializable()> _
    <DataContract()> _
    <KnownType(GetType(DetailTreeTransactionItem))> _
    Public Class DetailTreeClaimantPhoneItem : Inherits InsObject

#Region " Member Variables "

        <DataField("claimant_num")> _
        <DataMember([EmitDefaultValue]:=False, Name:="ClaimantNum")> _
        Protected m_ClaimantNum As Integer

        <DataField("phone_num")> _
        <DataMember([EmitDefaultValue]:=False, Name:="PhoneNum")> _
        Protected m_PhoneNum As String

        <DataField("phonetype_id")> _
        <DataMember([EmitDefaultValue]:=False, Name:="PhoneType")> _
        Protected m_PhoneType As PhoneType

        <DataField("is_primary_number")> _
        <DataMember([EmitDefaultValue]:=False, Name:="IsPrimaryNumber")> _
        Protected m_IsPrimaryNumber As Boolean
#End Region

#Region " Constructor "

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Sets the claimant, the type and the number; IsPrimaryNumber keeps its default False
        ''' until it is set through the property.
        ''' </summary>
        Public Sub New(claimantNum As Integer, phoneType As Common.Enums.PhoneType, phoneNum As String)
            m_ClaimantNum = claimantNum
            m_PhoneType = phoneType
            m_PhoneNum = phoneNum

        End Sub

#End Region

#Region " Public Interface "

        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        Public Property PhoneNum As String
            Get
                Return m_PhoneNum
            End Get
            Set(value As String)
                m_PhoneNum = value
            End Set
        End Property

        Public Property PhoneType As Common.Enums.PhoneType
            Get
                Return m_PhoneType
            End Get
            Set(value As Common.Enums.PhoneType)
                m_PhoneType = value
            End Set
        End Property

        Public Property IsPrimaryNumber As Boolean
            Get
                Return m_IsPrimaryNumber
            End Get
            Set(value As Boolean)
                m_IsPrimaryNumber = value
            End Set
        End Property


        ''' <summary>
        ''' Runs before writing: a null, empty or whitespace-only number becomes Nothing, which
        ''' EmitDefaultValue:=False then omits from the output.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_PhoneNum) Then
                m_PhoneNum = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and turns Nothing back into an empty string, so a blank number such
        ''' as three spaces ends up as an empty string rather than its original value.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_PhoneNum Is Nothing Then
                m_PhoneNum = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A number omitted from the input leaves the field Nothing, because data contract
        ''' deserialization does not run the constructor; this turns it into an empty string.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_PhoneNum Is Nothing Then
                m_PhoneNum = String.Empty
            End If
        End Sub


#End Region

    End Class
#End Region

End Namespace
