' Abstract base for the request types, holding the fields they share: Account, BillingAccount,
' RequestDate, RequestID and an Original request of the same base type. Its three serialization
' callbacks blank whitespace-only strings to Nothing before writing, restore String.Empty
' afterward, and replace missing strings with String.Empty after reading. The serializer runs
' these base callbacks before a derived class's own callbacks. It also writes these inherited
' members ahead of the derived class's members, with each level in alphabetical order of data
' member name because no Order is set.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.Metro
    <Serializable()>
    <DataContract([Namespace]:="http://www.metroreporting.com", Name:="MetroRequestBase")>
    <KnownType(GetType(MetroRequestBase))>
    Public MustInherit Class MetroRequestBase
        ''' <summary>
        ''' Protected, so only derived classes can construct an instance; deserialization creates
        ''' the concrete type without calling this constructor.
        ''' </summary>
        Protected Sub New()
        End Sub

        <DataMember(Name:="Original", EmitDefaultValue:=False)>
        Protected m_Original As MetroRequestBase
        Public Property Original As MetroRequestBase
            Get
                Return m_Original
            End Get
            Set(value As MetroRequestBase)
                m_Original = value
            End Set
        End Property

        <DataMember(Name:="Account", EmitDefaultValue:=False)>
        Private m_Account As String = String.Empty
        Public Property Account As String
            Get
                Return m_Account
            End Get
            Set(value As String)
                m_Account = value
            End Set
        End Property

        <DataMember(Name:="BillingAccount", EmitDefaultValue:=False)>
        Private m_BillingAccount As String = String.Empty
        Public Property BillingAccount As String
            Get
                Return m_BillingAccount
            End Get
            Set(value As String)
                m_BillingAccount = value
            End Set
        End Property

        <DataMember(Name:="RequestDate", EmitDefaultValue:=False)>
        Private m_RequestDate As DateTime = New Date(1800, 1, 1)
        Public Property RequestDate As DateTime
            Get
                Return m_RequestDate
            End Get
            Set(value As DateTime)
                m_RequestDate = value
            End Set
        End Property

        <DataMember(Name:="RequestID", EmitDefaultValue:=False)>
        Private m_RequestID As String = String.Empty
        Public Property RequestID As String
            Get
                Return m_RequestID
            End Get
            Set(value As String)
                m_RequestID = value
            End Set
        End Property


#Region " OnSerializing "
        ''' <summary>
        ''' Example: RequestID = " " becomes Nothing here and is skipped on output, then comes back
        ''' from OnSerializedMethod as String.Empty rather than " ".
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Set Strings properties to Nothing so they won't be emitted
            If String.IsNullOrWhiteSpace(m_Account) Then m_Account = Nothing
            If String.IsNullOrWhiteSpace(m_BillingAccount) Then m_BillingAccount = Nothing
            If String.IsNullOrWhiteSpace(m_RequestID) Then m_RequestID = Nothing
        End Sub
#End Region

#Region " OnSerialized "
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Convert strings properties to String.Empty (after serialization)
            If m_Account Is Nothing Then m_Account = String.Empty
            If m_BillingAccount Is Nothing Then m_BillingAccount = String.Empty
            If m_RequestID Is Nothing Then m_RequestID = String.Empty
        End Sub
#End Region

#Region " OnDeserialized "
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Convert strings properties to String.Empty (after DEserialization)
            If m_Account Is Nothing Then m_Account = String.Empty
            If m_BillingAccount Is Nothing Then m_BillingAccount = String.Empty
            If m_RequestID Is Nothing Then m_RequestID = String.Empty
        End Sub
#End Region

    End Class
End Namespace
