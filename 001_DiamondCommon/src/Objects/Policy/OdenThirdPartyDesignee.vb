' Carries a designee's type, name, address parts and three further string fields, C_YESNO, N_YESNO
' and Atimaisaoa, as a policy object serialized through its data contract only, with no DataField
' or DataTable mapping. All eleven members are strings that start as String.Empty and are set
' through the inherited SetFieldValue with their member names. The three callbacks in the Data
' Contract region keep those strings non-null in memory: blanks become Nothing while the object is
' written, so they are left out, and are returned to String.Empty after writing and after reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization


Namespace Objects.Policy

    ''' <summary>
    ''' Inherits InsPolicyObject rather than InsPolicyDetailTableObject and carries no DataTable
    ''' attribute or unit number, unlike MobileHome.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class OdenThirdPartyDesignee
        Inherits InsPolicyObject

        ''' <summary>
        ''' Contract member names equal the property names, so a payload uses Type, Name, Address1
        ''' and so on; changing a Name argument here breaks compatibility with payloads already
        ''' written.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Type")> _
        Protected m_Type As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="Name")> _
        Protected m_Name As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="Address1")> _
        Protected m_Address1 As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="Address2")> _
        Protected m_Address2 As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="City")> _
        Protected m_City As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="State")> _
        Protected m_State As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="Zip")> _
        Protected m_Zip As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="Country")> _
        Protected m_Country As String = String.Empty
        ''' <summary>
        ''' C_YESNO and N_YESNO are free strings, not Booleans; no set of allowed values is enforced
        ''' here, and an all-whitespace value is dropped on serialization like any other blank.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="C_YESNO")> _
        Protected m_C_YESNO As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="N_YESNO")> _
        Protected m_N_YESNO As String = String.Empty
        <DataMember(EmitDefaultValue:=False, Name:="Atimaisaoa")> _
        Protected m_Atimaisaoa As String = String.Empty


        ''' <summary>
        ''' Every property here reads the field directly and writes through Me.SetFieldValue with
        ''' the field, the new value, the matching member name and True.
        ''' </summary>
        Public Property Type() As String
            Get
                Return m_Type
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_Type, Value, "Type", True)
            End Set
        End Property

        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_Name, Value, "Name", True)
            End Set
        End Property

        Public Property Address1() As String
            Get
                Return m_Address1
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_Address1, Value, "Address1", True)
            End Set
        End Property

        Public Property Address2() As String
            Get
                Return m_Address2
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_Address2, Value, "Address2", True)
            End Set
        End Property

        Public Property City() As String
            Get
                Return m_City
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_City, Value, "City", True)
            End Set
        End Property

        ''' <summary>
        ''' State, Zip and Country are plain strings with no format check in this class; a Zip of
        ''' two spaces is written as absent.
        ''' </summary>
        Public Property State() As String
            Get
                Return m_State
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_State, Value, "State", True)
            End Set
        End Property

        Public Property Zip() As String
            Get
                Return m_Zip
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_Zip, Value, "Zip", True)
            End Set
        End Property

        Public Property Country() As String
            Get
                Return m_Country
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_Country, Value, "Country", True)
            End Set
        End Property

        Public Property C_YESNO() As String
            Get
                Return m_C_YESNO
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_C_YESNO, Value, "C_YESNO", True)
            End Set
        End Property

        Public Property N_YESNO() As String
            Get
                Return m_N_YESNO
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_N_YESNO, Value, "N_YESNO", True)
            End Set
        End Property

        Public Property Atimaisaoa() As String
            Get
                Return m_Atimaisaoa
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_Atimaisaoa, Value, "Atimaisaoa", True)
            End Set
        End Property

#Region " Data Contract "
        ''' <summary>
        ''' Runs before writing. Each of the eleven strings that is Nothing, empty or whitespace
        ''' becomes Nothing, and because every member has EmitDefaultValue False those members are
        ''' not written; a designee with only Name filled in writes just the Name member of this
        ''' class.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Type) Then m_Type = Nothing
            If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
            If String.IsNullOrWhiteSpace(m_Address1) Then m_Address1 = Nothing
            If String.IsNullOrWhiteSpace(m_Address2) Then m_Address2 = Nothing
            If String.IsNullOrWhiteSpace(m_City) Then m_City = Nothing
            If String.IsNullOrWhiteSpace(m_State) Then m_State = Nothing
            If String.IsNullOrWhiteSpace(m_Zip) Then m_Zip = Nothing
            If String.IsNullOrWhiteSpace(m_Country) Then m_Country = Nothing
            If String.IsNullOrWhiteSpace(m_C_YESNO) Then m_C_YESNO = Nothing
            If String.IsNullOrWhiteSpace(m_N_YESNO) Then m_N_YESNO = Nothing
            If String.IsNullOrWhiteSpace(m_Atimaisaoa) Then m_Atimaisaoa = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and resets the Nothing values from OnSerializingMethod to
        ''' String.Empty, so getters do not return Nothing after serialization; the original
        ''' whitespace text is not restored.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Type Is Nothing Then m_Type = String.Empty
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_Address1 Is Nothing Then m_Address1 = String.Empty
            If m_Address2 Is Nothing Then m_Address2 = String.Empty
            If m_City Is Nothing Then m_City = String.Empty
            If m_State Is Nothing Then m_State = String.Empty
            If m_Zip Is Nothing Then m_Zip = String.Empty
            If m_Country Is Nothing Then m_Country = String.Empty
            If m_C_YESNO Is Nothing Then m_C_YESNO = String.Empty
            If m_N_YESNO Is Nothing Then m_N_YESNO = String.Empty
            If m_Atimaisaoa Is Nothing Then m_Atimaisaoa = String.Empty
        End Sub

        ''' <summary>
        ''' Members missing from the input leave their fields Nothing because deserialization skips
        ''' the String.Empty initializers; each of the eleven is set back to String.Empty here.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Type Is Nothing Then m_Type = String.Empty
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_Address1 Is Nothing Then m_Address1 = String.Empty
            If m_Address2 Is Nothing Then m_Address2 = String.Empty
            If m_City Is Nothing Then m_City = String.Empty
            If m_State Is Nothing Then m_State = String.Empty
            If m_Zip Is Nothing Then m_Zip = String.Empty
            If m_Country Is Nothing Then m_Country = String.Empty
            If m_C_YESNO Is Nothing Then m_C_YESNO = String.Empty
            If m_N_YESNO Is Nothing Then m_N_YESNO = String.Empty
            If m_Atimaisaoa Is Nothing Then m_Atimaisaoa = String.Empty
        End Sub
#End Region

    End Class
End Namespace
