' Carries an agency code and three external agency numbers for a claim, each in a protected field
' exposed by a property whose setter assigns the field directly rather than calling SetFieldValue.
' Only the agency code is normalized by the serialization callbacks: a blank code is nulled before
' writing and set to an empty string after writing or reading. The three external numbers are
' serialized as they stand, so a Nothing one is omitted and stays Nothing after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.DC
<Serializable()> _
<DataContract(Name:="DCAgency", Namespace:="http://www.claimsplatform.example/common/objects/1.0")> _
Public Class DCAgency
    Inherits ClaimEntity

    <DataField("agency_code")>
    <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)>
    Protected m_AgencyCode As String

    Public Property AgencyCode As String
        Get
            Return m_AgencyCode
        End Get
        Set(value As String)
            Me.m_AgencyCode = value
        End Set
    End Property

    <DataField("external_agency_number_1")>
    <DataMember(Name:="ExternalAgencyNumber1", EmitDefaultValue:=False)>
    Protected m_ExternalAgencyNumber1 As String

    Public Property ExternalAgencyNumber1 As String
        Get
            Return m_ExternalAgencyNumber1
        End Get
        Set(value As String)
            Me.m_ExternalAgencyNumber1 = value
        End Set
    End Property

    <DataField("external_agency_number_2")>
    <DataMember(Name:="ExternalAgencyNumber2", EmitDefaultValue:=False)>
    Protected m_ExternalAgencyNumber2 As String

    Public Property ExternalAgencyNumber2 As String
        Get
            Return m_ExternalAgencyNumber2
        End Get
        Set(value As String)
            Me.m_ExternalAgencyNumber2 = value
        End Set
    End Property

    <DataField("external_agency_number_3")>
    <DataMember(Name:="ExternalAgencyNumber3", EmitDefaultValue:=False)>
    Protected m_ExternalAgencyNumber3 As String

    Public Property ExternalAgencyNumber3 As String
        Get
            Return m_ExternalAgencyNumber3
        End Get
        Set(value As String)
            Me.m_ExternalAgencyNumber3 = value
        End Set
    End Property

    ''' <summary>
    ''' A whitespace-only code such as " " becomes Nothing here and is left out of the output;
    ''' OnSerializedMethod then sets it to an empty string, not back to " ".
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
        If String.IsNullOrWhiteSpace(Me.m_AgencyCode) Then Me.m_AgencyCode = Nothing
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
        If m_AgencyCode Is Nothing Then Me.m_AgencyCode = String.Empty
    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
        If m_AgencyCode Is Nothing Then Me.m_AgencyCode = String.Empty
    End Sub

End Class
End Namespace
