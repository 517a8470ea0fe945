Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Process.SR2226

    ''' <summary>
    ''' An account that SR22/SR26 filings are sent under.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable(),
        DataTable("Connection_Company", "SR2226Account", "sr2226account_id", {"sr2226account_id"})>
    Public Class Account
        Inherits InsTableObject

#Region " Fields "
        ''' <summary>
        ''' Maps to column sr2226account_id, the same name the class's DataTable attribute uses;
        ''' with EmitDefaultValue:=False, an id of 0 is left out of serialized output.
        ''' </summary>
        <DataField("sr2226account_id"), DataMember(Name:="SR2226AccountId", EmitDefaultValue:=False)>
        Protected m_SR2226AccountId As Integer

        ''' <summary>
        ''' Starts as String.Empty rather than Nothing, so a new object's getter returns "".
        ''' </summary>
        <DataField("account_number"), DataMember(Name:="AccountNumber", EmitDefaultValue:=False)>
        Protected m_AccountNumber As String = String.Empty

        <DataField("sender_name"), DataMember(Name:="SenderName", EmitDefaultValue:=False)>
        Protected m_SenderName As String = String.Empty

#End Region

#Region " Properties "
        Public Property SR2226AccountId() As Integer
            Get
                Return m_SR2226AccountId
            End Get
            Set(ByVal value As Integer)
                ' Writes go through the inherited SetFieldValue with the property's name, as in
                ' the other setters, rather than assigning the field directly.
                SetFieldValue(m_SR2226AccountId, value, "SR2226AccountId")
            End Set
        End Property

        Public Property AccountNumber() As String
            Get
                Return m_AccountNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AccountNumber, value, "AccountNumber")
            End Set
        End Property

        Public Property SenderName() As String
            Get
                Return m_SenderName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SenderName, value, "SenderName")
            End Set
        End Property

#End Region

#Region " Serialization Methods "
        ''' <summary>
        ''' Blank strings go out as Nothing, so EmitDefaultValue:=False leaves them out; they read back as "".
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only text also counts as blank, so "  " is sent as Nothing, omitted, and
            ' read back as "" rather than "  ".
            If String.IsNullOrWhiteSpace(m_AccountNumber) Then m_AccountNumber = Nothing
            If String.IsNullOrWhiteSpace(m_SenderName) Then m_SenderName = Nothing
        End Sub

        ''' <summary>
        ''' Runs after the object is written and puts "" back into fields that OnSerializingMethod
        ''' set to Nothing, so the live object keeps non-Nothing strings; whitespace such as "  " is
        ''' not restored.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_AccountNumber Is Nothing Then m_AccountNumber = String.Empty
            If m_SenderName Is Nothing Then m_SenderName = String.Empty
        End Sub

        ''' <summary>
        ''' When a member is absent from the incoming data, its field is left Nothing, and this step
        ''' turns it into "".
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_AccountNumber Is Nothing Then m_AccountNumber = String.Empty
            If m_SenderName Is Nothing Then m_SenderName = String.Empty
        End Sub
#End Region
    End Class

End Namespace
