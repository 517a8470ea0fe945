Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' The transaction a form is added or printed with. It travels in the data contract only and
    ''' maps to no table.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()>
    Public Class PolicyFormTransactionInfo
        Inherits InsObject

#Region " Fields "
        ''' <summary>
        ''' An id of 0 is the Integer default, so EmitDefaultValue:=False leaves it out of the
        ''' message. A reader that finds no element leaves the field at 0, so an explicit 0 and a
        ''' missing id come back the same.
        ''' </summary>
        <DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)>
        Protected m_TransactionTypeId As Integer

        <DataMember(Name:="TransactionReasonId", EmitDefaultValue:=False)>
        Protected m_TransactionReasonId As Integer

        ''' <summary>
        ''' DataContractSerializer does not run field initializers when it builds an object from a
        ''' message. This String.Empty therefore applies only to objects made with New, and
        ''' OnDeserializedMethod covers the other case.
        ''' </summary>
        <DataMember(Name:="TransactionRemark", EmitDefaultValue:=False)>
        Protected m_TransactionRemark As String = String.Empty

        <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)>
        Protected m_TransactionEffectiveDate As InsDateTime

#End Region

#Region " Properties "
        Public Property TransactionTypeId() As Integer
            Get
                Return m_TransactionTypeId
            End Get
            Set(ByVal value As Integer)
                ' Each setter hands the field, the new value and a name string to SetFieldValue
                ' instead of assigning the field itself. The name string matches the field's
                ' DataMember name.
                SetFieldValue(m_TransactionTypeId, value, "TransactionTypeId")
            End Set
        End Property

        Public Property TransactionReasonId() As Integer
            Get
                Return m_TransactionReasonId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_TransactionReasonId, value, "TransactionReasonId")
            End Set
        End Property

        Public Property TransactionRemark() As String
            Get
                Return m_TransactionRemark
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_TransactionRemark, value, "TransactionRemark")
            End Set
        End Property

        Public Property TransactionEffectiveDate() As InsDateTime
            Get
                Return m_TransactionEffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_TransactionEffectiveDate, value, "TransactionEffectiveDate")
            End Set
        End Property

#End Region

#Region " Serialization Methods "
        ''' <summary>
        ''' Blank strings go out as Nothing, so EmitDefaultValue:=False leaves them out; they read back as "".
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace counts as blank here, so a remark of three spaces also becomes Nothing
            ' and is dropped from the message. These callbacks assign the field directly and never
            ' go through SetFieldValue.
            If String.IsNullOrWhiteSpace(m_TransactionRemark) Then m_TransactionRemark = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Serializing must not leave the live object holding Nothing, so the empty string is
            ' put back. A remark that held only spaces is now also empty on the sending side.
            If m_TransactionRemark Is Nothing Then m_TransactionRemark = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A message with no TransactionRemark leaves the field Nothing, because no initializer
            ' ran. This puts back the empty string, so a freshly read object returns "" instead of
            ' Nothing.
            If m_TransactionRemark Is Nothing Then m_TransactionRemark = String.Empty
        End Sub
#End Region
    End Class

End Namespace
