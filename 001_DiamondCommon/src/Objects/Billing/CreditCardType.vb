' Describes one credit card type as a numeric id and a description, with each setter going through
' the inherited SetFieldValue. Its serialization hooks treat the description the same way: blank
' text becomes Nothing before writing so it is omitted, and Nothing becomes String.Empty after
' writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Billing
<Serializable(),
DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class CreditCardType
    Inherits InsObject

#Region " Member Variables "
    <DataField("creditcardtype_id")> _
    <DataMember(Name:="CreditCardTypeID", EmitDefaultValue:=False)> _
    Protected m_CreditCardTypeID As Integer
    ''' <summary>
    ''' This field has no initializer, so on a new instance it stays Nothing until it is set,
    ''' serialized or deserialized.
    ''' </summary>
    <DataField("dscr")> _
    <DataMember(Name:="Description", EmitDefaultValue:=False)> _
    Protected m_Description As String
#End Region

#Region " Properties "
    Public Property CreditCardTypeID() As Integer
        Get
            Return m_CreditCardTypeID
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_CreditCardTypeID, Value, "CreditCardTypeID", True)
        End Set
    End Property

    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_Description, Value, "Description", True)
        End Set
    End Property

#End Region

#Region " Serialization "
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' A whitespace-only description such as "  " becomes Nothing here and then "" once
        ' OnSerializedMethod runs.
        If String.IsNullOrWhiteSpace(m_Description) Then
            m_Description = Nothing
        End If
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Deserialization skips field initialization, so a description missing from the input stays
    ''' Nothing until this reset.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If
    End Sub

#End Region

End Class
End Namespace
