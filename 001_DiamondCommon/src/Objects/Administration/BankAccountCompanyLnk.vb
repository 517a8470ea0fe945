' A serializable link object holding exactly three integer ids, BankAccountId, CompanyStateLobId
' and BankAccountUseId, and no other data. Where single-id classes such as Authority name one id
' column, its DataTable attribute passes Nothing and instead lists all three id columns. Each
' setter hands the change to the inherited SetFieldValue under the property name.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
    <Serializable(), _
    DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
    DataTable("Connection_Company", "BankAccountCompanyLnk", Nothing, {"bankaccount_id", "companystatelob_id", "bankaccountuse_id"})> _
    Public Class BankAccountCompanyLnk
        Inherits InsObject


        Public Sub New()

        End Sub

#Region "Private Members"

        ''' <summary>
        ''' These fields are Private, unlike the Protected fields in the sibling classes, so derived
        ''' types must go through the properties. An id of 0 is left out when serialized and reads
        ''' back as 0.
        ''' </summary>
        <DataField("bankaccount_id"), DataMember(Name:="BankAccountId", EmitDefaultValue:=false)> _
        Private m_BankAccountId As Integer

        <DataField("companystatelob_id"), DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=false)> _
        Private m_CompanyStateLobId As Integer

        <DataField("bankaccountuse_id"), DataMember(Name:="BankAccountUseId", EmitDefaultValue:=false)> _
        Private m_BankAccountUseId As Integer

#End Region

#Region "Public Properties"

        Public Property BankAccountId() As Integer
            Get
                Return m_BankAccountId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BankAccountId, value, "BankAccountId", True)
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property

        Public Property BankAccountUseId() As Integer
            Get
                Return m_BankAccountUseId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BankAccountUseId, value, "BankAccountUseId", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
