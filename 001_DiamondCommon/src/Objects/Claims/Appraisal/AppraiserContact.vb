' Serializable data contract for one contact of a claim appraiser, identified by the appraiser id
' together with a contact number. Its attributes map it to a database table and to name, address,
' phone and email link entities. Both property setters write through the inherited SetFieldValue
' instead of assigning the field directly.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Appraisal

    ''' <summary>
    ''' The table key pairs claimappraiser_id with claimappraisercontact_num, which are the columns
    ''' of the two fields below.
    ''' </summary>
    <Serializable(), DataContract(Name:="ClaimAppraiserContact", Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Diamond", "ClaimAppraiserContact", "", {"claimappraiser_id", "claimappraisercontact_num"}), _
    DataFieldMissing({"added_date"}), _
    Entity("ClaimAppraiserContactNameLink", _
           "ClaimAppraiserContactAddressLink", _
           "ClaimAppraiserContactPhoneLink", _
           "ClaimAppraiserContactEmailLink", True, False, False, False, False)> _
    Public Class AppraiserContact
        Inherits ClaimEntity

#Region " Protected Variables "

        ''' <summary>
        ''' With EmitDefaultValue False, a zero value is left out of the serialized contract.
        ''' </summary>
        <DataField("claimappraiser_id"), DataMember(Name:="ClaimAppraiserId", EmitDefaultValue:=False)> Protected m_ClaimAppraiserId As Integer
        <DataField("claimappraisercontact_num"), DataMember(Name:="ClaimAppraiserContactNum", EmitDefaultValue:=False)> Protected m_ClaimAppraiserContactNum As Integer

#End Region

        Public Property ClaimAppraiserId As Integer
            Get
                Return m_ClaimAppraiserId
            End Get
            Set(Value As Integer)
                SetFieldValue(m_ClaimAppraiserId, Value, NameOf(ClaimAppraiserId))
            End Set
        End Property
        Public Property ClaimAppraiserContactNum As Integer
            Get
                Return m_ClaimAppraiserContactNum
            End Get
            Set(Value As Integer)
                ' The name is passed as a string literal rather than NameOf, so renaming the
                ' property needs this string changed as well.
                SetFieldValue(m_ClaimAppraiserContactNum, Value, "ClaimAppraiserContactNum")
            End Set
        End Property

        ''' <summary>
        ''' All three serialization hooks have empty bodies, so serializing and deserializing run no
        ''' extra steps here.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
    End Class

End Namespace
