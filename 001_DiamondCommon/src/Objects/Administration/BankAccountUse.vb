' A serializable lookup object that pairs a BankAccountUseId with a Dscr text, and its setters go
' through the inherited SetFieldValue. The serialization callbacks drop a blank Dscr from the
' output, then put back String.Empty both after writing and after reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Administration
    <Serializable(), _
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("Connection_Company_Static", "bankaccountuse", "bankaccountuse_id", {"Dscr"})> _
    Public Class BankAccountUse
        Inherits InsObject


        Public Sub New()

        End Sub

#Region "Private Members"

        <DataField("bankaccountuse_id"), DataMember(Name:="BankAccountUseId", EmitDefaultValue:=false)> _
        Private m_BankAccountUseId As Integer

        ''' <summary>
        ''' This field has no initializer, so Dscr returns Nothing on a freshly constructed object
        ''' until it is set, serialized or deserialized. After either of the last two it holds at
        ''' least String.Empty until it is set again.
        ''' </summary>
        <DataField("dscr"), DataMember(Name:="Dscr", EmitDefaultValue:=false)> _
        Private m_Dscr As String

#End Region

#Region "Properties"


        Public Property BankAccountUseId() As Integer
            Get
                Return m_BankAccountUseId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BankAccountUseId, value, "BankAccountUseId", True)
            End Set
        End Property


        Public Property Dscr() As String
            Get
                Return m_Dscr
            End Get
            Set(value As String)
                SetFieldValue(m_Dscr, value, "Dscr", True)
            End Set
        End Property

#End Region

#Region "Serialization Callbacks"

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' A whitespace-only Dscr such as "  " is written as absent and afterwards reads as
            ' String.Empty.
            If String.IsNullOrWhiteSpace(m_Dscr) Then m_Dscr = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Dscr Is Nothing Then m_Dscr = String.Empty
        End Sub

#End Region
    End Class

End Namespace
