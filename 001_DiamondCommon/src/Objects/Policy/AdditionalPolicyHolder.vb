' Defines a serializable record for an additional policy holder, holding an identifier and two
' text values behind properties whose setters all pass the inherited SetFieldValue the property
' name and True. The class attributes tie it to the AdditionalPolicyHolder table and list three
' column names on it, while the data contract decides how each field is serialized.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <Entity("AdditionalPolicyHolderNameLink", "AdditionalPolicyHolderAddressLink", "AdditionalPolicyHolderPhoneLink", "AdditionalPolicyHolderEmailLink", False, True, True, True, False)>
    <DataTable("Connection_Company", "AdditionalPolicyHolder", "", New String() {"policy_id", "policyimage_num", "additionalpolicyholder_num"})>
    Public Class AdditionalPolicyHolder
        Inherits InsPolicyEntity


#Region "Fields"

        <DataField("additionalpolicyholder_num"), DataMember(Name:="AdditionalPolicyHolderNum", EmitDefaultValue:=False)>
        Protected m_AdditionalPolicyHolderNum As IdValue

        ''' <summary>
        ''' Unlike the identifier, Number and TaxNumber have no DataField attribute. Their
        ''' EmitDefaultValue is True, so a Nothing value is still written to the serialized output.
        ''' </summary>
        <DataMember(Name:="Number", EmitDefaultValue:=True)>
        Protected m_Number As String

        <DataMember(Name:="TaxNumber", EmitDefaultValue:=True)>
        Protected m_TaxNumber As String

#End Region

#Region "Constructors"

        Public Sub New()

        End Sub


#End Region

#Region "Properties"

        Public Property AdditionalPolicyHolderNum As IdValue
            Get
                ' Creates an empty IdValue on first read, so callers never get Nothing back; this
                ' assignment does not go through SetFieldValue.
                If m_AdditionalPolicyHolderNum Is Nothing Then m_AdditionalPolicyHolderNum = New IdValue
                Return m_AdditionalPolicyHolderNum
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_AdditionalPolicyHolderNum, value, "AdditionalPolicyHolderNum", True)
            End Set
        End Property

        Public Property Number As String
            Get
                Return m_Number
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Number, value, "Number", True)
            End Set
        End Property

        Public Property TaxNumber As String
            Get
                Return m_TaxNumber
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_TaxNumber, value, "TaxNumber", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
