' Holds one address row tied to a violation within a transmission, mapped to a database table
' through the DataField attributes and exchanged as a data contract under the DataMember names.
' Each property reads its protected field directly and writes through the inherited SetFieldValue,
' passing the property name. The three serialization callbacks work around each write. Before
' writing, whitespace-only strings become Nothing so they are left out of the output. Afterwards
' they are restored to String.Empty, and the same restore runs after a read, so callers see empty
' strings rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    ''' <summary>
    ''' The key array names three columns, so a row is identified by the transmission id, the
    ''' violation number and this address number together; two addresses on the same violation need
    ''' different address numbers.
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "DHITransmissionViolationAddress")>
    <DataTable("Connection_Company",
           "DHITransmissionViolationAddress",
           "",
           New String() {"dhitransmission_id", "dhitransmissionviolation_num", "dhitransmissionviolationaddress_num"})>
    <Serializable()> _
    Public Class DHITransmissionViolationAddress
        Inherits InsObject

#Region " Class Member Declarations "
        ''' <summary>
        ''' Has no initializer, so it stays Nothing until it is set or first read through the
        ''' property getter.
        ''' </summary>
        <DataField("dhitransmission_id"), DataMember(Name:="DHITransmissionId", EmitDefaultValue:=False)> _
        Protected m_DHITransmissionId As IdValue
        <DataField("dhitransmissionviolation_num"), DataMember(Name:="DHITransmissionViolationNum", EmitDefaultValue:=False)> _
        Protected m_DHITransmissionViolationNum As Integer
        <DataField("dhitransmissionviolationaddress_num"), DataMember(Name:="DHITransmissionViolationAddressNum", EmitDefaultValue:=False)> _
        Protected m_DHITransmissionViolationAddressNum As Integer
        <DataField("address1"), DataMember(Name:="Address1", EmitDefaultValue:=False)> _
        Protected m_Address1 As String = String.Empty
        <DataField("address2"), DataMember(Name:="Address2", EmitDefaultValue:=False)> _
        Protected m_Address2 As String = String.Empty
        <DataField("city"), DataMember(Name:="City", EmitDefaultValue:=False)> _
        Protected m_City As String = String.Empty
        <DataField("state_code"), DataMember(Name:="StateCode", EmitDefaultValue:=False)> _
        Protected m_StateCode As String = String.Empty
        <DataField("zip"), DataMember(Name:="Zip", EmitDefaultValue:=False)> _
        Protected m_Zip As String = String.Empty
        <DataField("zipplus4"), DataMember(Name:="ZipPlus4", EmitDefaultValue:=False)> _
        Protected m_ZipPlus4 As String = String.Empty
        <DataField("country_code"), DataMember(Name:="CountryCode", EmitDefaultValue:=False)> _
        Protected m_CountryCode As String = String.Empty
        ''' <summary>
        ''' Starts at 1 January 1800 rather than the DateTime default, so the value is still written
        ''' when serializing even though EmitDefaultValue is set to False.
        ''' </summary>
        <DataField("pcadded_date"), DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> _
        Protected m_PCAddedDate As DateTime = #1/1/1800#
#End Region

#Region " Class Property Declarations "

        Public Property DHITransmissionId As IdValue
            Get
                ' Creates an empty IdValue on first read so callers can use the result without a
                ' null check; a plain read therefore assigns the field, and that object is then
                ' serialized like any set value.
                If m_DHITransmissionId Is Nothing Then m_DHITransmissionId = New IdValue
                Return m_DHITransmissionId
            End Get
            Set(value As IdValue)
                ' Writes go through SetFieldValue with the property name, while the getter's lazy
                ' creation assigns the field directly and does not pass through it.
                SetFieldValue(Of IdValue)(m_DHITransmissionId, value, "DHITransmissionId", True)
            End Set
        End Property

        Public Property DHITransmissionViolationNum As Integer
            Get
                Return m_DHITransmissionViolationNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_DHITransmissionViolationNum, value, "DHITransmissionViolationNum", True)
            End Set
        End Property

        Public Property DHITransmissionViolationAddressNum As Integer
            Get
                Return m_DHITransmissionViolationAddressNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_DHITransmissionViolationAddressNum, value, "DHITransmissionViolationAddressNum", True)
            End Set
        End Property

        Public Property Address1 As String
            Get
                Return m_Address1
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Address1, value, "Address1", True)
            End Set
        End Property

        Public Property Address2 As String
            Get
                Return m_Address2
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Address2, value, "Address2", True)
            End Set
        End Property

        Public Property City As String
            Get
                Return m_City
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_City, value, "City", True)
            End Set
        End Property

        Public Property StateCode As String
            Get
                Return m_StateCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_StateCode, value, "StateCode", True)
            End Set
        End Property

        Public Property Zip As String
            Get
                Return m_Zip
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Zip, value, "Zip", True)
            End Set
        End Property

        Public Property ZipPlus4 As String
            Get
                Return m_ZipPlus4
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_ZipPlus4, value, "ZipPlus4", True)
            End Set
        End Property

        Public Property CountryCode As String
            Get
                Return m_CountryCode
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_CountryCode, value, "CountryCode", True)
            End Set
        End Property

        Public Property PCAddedDate As DateTime
            Get
                Return m_PCAddedDate
            End Get
            Set(value As DateTime)
                SetFieldValue(Of DateTime)(m_PCAddedDate, value, "PCAddedDate", True)
            End Set
        End Property

#End Region

#Region " Event Declarations "

        ''' <summary>
        ''' Runs just before DataContract serialization. With EmitDefaultValue set to False, a
        ''' member equal to Nothing is omitted, so blanking these seven strings keeps empty and
        ''' whitespace-only address parts out of the output; for example, a City of "   " becomes
        ''' Nothing here and is not written at all.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Address1) Then m_Address1 = Nothing
            If String.IsNullOrWhiteSpace(m_Address2) Then m_Address2 = Nothing
            If String.IsNullOrWhiteSpace(m_City) Then m_City = Nothing
            If String.IsNullOrWhiteSpace(m_StateCode) Then m_StateCode = Nothing
            If String.IsNullOrWhiteSpace(m_Zip) Then m_Zip = Nothing
            If String.IsNullOrWhiteSpace(m_ZipPlus4) Then m_ZipPlus4 = Nothing
            If String.IsNullOrWhiteSpace(m_CountryCode) Then m_CountryCode = Nothing
        End Sub

        ''' <summary>
        ''' Runs right after serialization finishes and turns every Nothing left by the step above
        ''' back into String.Empty, so the live object keeps non-null strings; a City of "   "
        ''' therefore ends up as String.Empty, not its original spaces.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Address1 Is Nothing Then m_Address1 = String.Empty
            If m_Address2 Is Nothing Then m_Address2 = String.Empty
            If m_City Is Nothing Then m_City = String.Empty
            If m_StateCode Is Nothing Then m_StateCode = String.Empty
            If m_Zip Is Nothing Then m_Zip = String.Empty
            If m_ZipPlus4 Is Nothing Then m_ZipPlus4 = String.Empty
            If m_CountryCode Is Nothing Then m_CountryCode = String.Empty
        End Sub

        ''' <summary>
        ''' Needed because the DataContract serializer builds the object without running field
        ''' initializers, so any string omitted from the input arrives as Nothing; this restores
        ''' String.Empty for all seven strings, while the id, integer and date fields are left as
        ''' read.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Address1 Is Nothing Then m_Address1 = String.Empty
            If m_Address2 Is Nothing Then m_Address2 = String.Empty
            If m_City Is Nothing Then m_City = String.Empty
            If m_StateCode Is Nothing Then m_StateCode = String.Empty
            If m_Zip Is Nothing Then m_Zip = String.Empty
            If m_ZipPlus4 Is Nothing Then m_ZipPlus4 = String.Empty
            If m_CountryCode Is Nothing Then m_CountryCode = String.Empty
        End Sub

#End Region

    End Class
End Namespace
