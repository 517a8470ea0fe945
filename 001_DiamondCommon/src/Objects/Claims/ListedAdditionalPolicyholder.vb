Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims

    ''' <summary>
    ''' Represents an additional policyholder (not the primary) who is listed on a claim
    ''' </summary>
    <Serializable(), DataContract(Name:="ClaimListedAdditionalPolicyholder", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ListedAdditionalPolicyholder
        Inherits Entity

#Region " Column Mappings "

        ''' <summary>
        ''' EmitDefaultValue is False on all three members, so a zero value is left out of the
        ''' serialized output and reads back as zero. A receiver cannot tell zero from a value that
        ''' was never sent.
        ''' </summary>
        <DataMember(Name:="AdditionalPolicyholderNum", EmitDefaultValue:=False), DataField("additionalpolicyholder_num")> _
        Protected m_AdditionalPolicyholderNum As Integer


        ''' <summary>
        ''' The DataMember name fixes the service contract and the DataField name fixes the column.
        ''' They change independently, and renaming either one affects only the side that uses it.
        ''' </summary>
        <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False), DataField("claimpayee_id")> _
        Protected m_ClaimPayeeId As Integer


        ''' <summary>
        ''' With only integer members there is no blank string to convert, so the serializing subs
        ''' below do nothing.
        ''' </summary>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False), DataField("claimant_num")> _
        Protected m_ClaimantNum As Integer


#End Region

#Region " Public Properties "

        ''' Number identifying the additional policyholder
        '''<alias>AdditionalPolicyholderNum</alias>
        Public Property AdditionalPolicyholderNum As Integer
            Get
                Return m_AdditionalPolicyholderNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_AdditionalPolicyholderNum, value, "AdditionalPolicyholderNum", True)
            End Set
        End Property

        ''' Claim payee ID
        '''<alias>ClaimPayeeId</alias>
        Public Property ClaimPayeeId As Integer
            Get
                Return m_ClaimPayeeId
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ClaimPayeeId, value, "ClaimPayeeId", True)
            End Set
        End Property

        ''' Claimant number
        '''<alias>ClaimantNum</alias>
        Public Property ClaimantNum As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

#End Region

#Region "Serializing Subs"
        ' Used to set any member variables that cannot be serialized to default values and convert any values reference types to value type defaults
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        End Sub

        ' Used to reset to original values after serialization
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        End Sub

        ' Used to clean up state after deserialization
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        End Sub

#End Region

    End Class

End Namespace
