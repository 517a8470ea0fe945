' Carries three Boolean flags about filings for a billing object under the shared data-contract
' namespace. The fields have no data-field tags, so they exist only as serialized contract
' members. Each setter passes its value and the property name to the inherited SetFieldValue.
Imports System.Runtime.Serialization

Namespace Objects.Billing

    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class BillingFilingInfo
        Inherits InsObject

#Region "Class Fields"

        ''' <summary>
        ''' With EmitDefaultValue:=False, a False flag is not written at all. Reading a payload
        ''' without the flag leaves the field at its default of False, so a round trip still returns
        ''' False.
        ''' </summary>
        <DataMember(Name:="HasFMCSAFiling", EmitDefaultValue:=False)>
        Protected m_HasFMCSAFiling As Boolean

        <DataMember(Name:="HasStateFederalFiling", EmitDefaultValue:=False)>
        Protected m_HasStateFederalFiling As Boolean

        <DataMember(Name:="AddedNew", EmitDefaultValue:=False)>
        Protected m_AddedNew As Boolean

#End Region

        Public Property HasFMCSAFiling As Boolean
            Get
                Return m_HasFMCSAFiling
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_HasFMCSAFiling, value, "HasFMCSAFiling")
            End Set
        End Property

        Public Property HasStateFederalFiling As Boolean
            Get
                Return m_HasStateFederalFiling
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_HasStateFederalFiling, value, "HasStateFederalFiling")
            End Set
        End Property

        Public Property AddedNew As Boolean
            Get
                Return m_AddedNew
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_AddedNew, value, "AddedNew")
            End Set
        End Property

    End Class
End Namespace
