' Holds one additional-interest record on a claim: two integer identifiers and a loan number, each
' in a protected field that carries both a DataField name and a DataContract member name. Every
' setter passes the new value and the property name to the inherited SetFieldValue with True. The
' three serialization callbacks work around each write so that a blank loan number is left out of
' the serialized form but reads back as an empty string.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.DC
<Serializable()> _
<DataContract(Name:="DCAdditionalInterest", Namespace:="http://www.claimsplatform.example/common/objects/1.0")> _
Public Class DCAdditionalInterest
    Inherits ClaimEntity

    ''' <summary>
    ''' With EmitDefaultValue:=False, a value of 0 is omitted when serialized and stays 0 when read
    ''' back, so 0 and absent look the same.
    ''' </summary>
    <DataField("additionalinterest_num")>
    <DataMember(Name:="AdditionalInterestNum", EmitDefaultValue:=False)>
    Protected m_AdditionalInterestNum As Integer

    Public Property AdditionalInterestNum As Integer
        Get
            Return m_AdditionalInterestNum
        End Get
        Set(value As Integer)
            SetFieldValue(m_AdditionalInterestNum, value, "AdditionalInterestNum", True)
        End Set
    End Property

    <DataField("additionalinteresttype_id")>
    <DataMember(Name:="AdditionalInterestTypeId", EmitDefaultValue:=False)>
    Protected m_AdditionalInterestTypeId As Integer

    Public Property AdditionalInterestTypeId As Integer
        Get
            Return m_AdditionalInterestTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(m_AdditionalInterestTypeId, value, "AdditionalInterestTypeId", True)
        End Set
    End Property

    <DataField("loan_number")>
    <DataMember(Name:="LoanNumber", EmitDefaultValue:=False)>
    Protected m_LoanNumber As String

    Public Property LoanNumber As String
        Get
            Return m_LoanNumber
        End Get
        Set(value As String)
            SetFieldValue(m_LoanNumber, value, "LoanNumber", True)
        End Set
    End Property

    ''' <summary>
    ''' Runs just before serialization: a Nothing, empty or whitespace-only loan number becomes
    ''' Nothing so the serializer drops it, e.g. "  " produces no LoanNumber element.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
        If String.IsNullOrWhiteSpace(Me.m_LoanNumber) Then Me.m_LoanNumber = Nothing
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
        If m_LoanNumber Is Nothing Then Me.m_LoanNumber = String.Empty
    End Sub

    ''' <summary>
    ''' A read with no LoanNumber element leaves the field Nothing, and this turns it into an empty
    ''' string.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
        If m_LoanNumber Is Nothing Then Me.m_LoanNumber = String.Empty
    End Sub

End Class
End Namespace
