' Wraps a single claim tracking-type id as a data contract, with one protected field behind a
' pass-through property.
Namespace Objects.Claims

    <Serializable()> _
    <System.Runtime.Serialization.DataContract(Name:="LegacyTrackingType", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class LegacyTrackingType
#Region " Public Class Member Variables "
#Region " Serialized Member Variables "
        ''' <summary>
        ''' An id of 0 is not written, and a reader that finds no member here also gets 0, so 0
        ''' round-trips unchanged.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimTrackingTypeId", EmitDefaultValue:=False)> _
        Protected m_ClaimTrackingTypeId As Integer
#End Region
#End Region

#Region " Public Class Methods "

#End Region

#Region " Public Class Properties "
        Public Property ClaimTrackingTypeId() As Integer
            Get
                Return m_ClaimTrackingTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimTrackingTypeId = value
            End Set
        End Property
#End Region

    End Class

End Namespace
