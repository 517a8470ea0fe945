' Holds a billing addressee's loan number on top of the inherited policy entity. It keeps that
' string non-null in memory, but leaves it out of the serialized output when it is blank. The
' serialization callbacks set a blank value to Nothing just before writing, then set it back to
' String.Empty after writing and after reading.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' Represents a Billing Addressee.
    ''' </summary>
    <DataTable("connection_company", Nothing, Nothing, New String() {"policy_id", "policyimage_num"}),
      Entity("policyimagenamelink", "policyimageaddresslink", "policyimagephonelink", "policyimageemaillink", True, False, True, True, False)>
    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class BillingAddressee
        Inherits InsPolicyEntity


        Public Sub New()

            ' Starts non-null so callers can use the loan number without a null check; the
            ' serialization callbacks keep this true after each round trip.
            m_LoanNumber = String.Empty

        End Sub

#Region " Fields "


        <DataField("loan_number")>
        <DataMember(Name:="LoanNumber", EmitDefaultValue:=False)>
        Protected m_LoanNumber As String

#End Region


        Public Overloads Property LoanNumber() As String
            Get
                Return m_LoanNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_LoanNumber, value, "LoanNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Both get and set delegate straight to the base implementation, so behaviour is the same
        ''' as the inherited property.
        ''' </summary>
        Public Overrides Property Address() As Address
            Get
                Return MyBase.Address
            End Get
            Set(value As Address)
                MyBase.Address = value
            End Set
        End Property

#Region " Shadows Methods and Attributes "

#Region " BEGIN ALL STRING HEADER "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' With EmitDefaultValue False a Nothing member is left out of the output, so a blank
            ' or whitespace-only loan number, e.g. "  ", is not written.
            If String.IsNullOrWhiteSpace(m_LoanNumber) Then m_LoanNumber = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' Restores the non-null rule after writing; a value that was only whitespace comes
            ' back as String.Empty, not its original spaces.
            If m_LoanNumber Is Nothing Then m_LoanNumber = String.Empty

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' Deserialization does not run New, so an omitted member leaves the field Nothing;
            ' this puts String.Empty back.
            If m_LoanNumber Is Nothing Then m_LoanNumber = String.Empty

        End Sub

#End Region

#End Region

    End Class

End Namespace
