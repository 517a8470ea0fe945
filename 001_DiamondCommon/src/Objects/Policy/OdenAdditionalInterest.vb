' Holds one additional interest's name, address and a few other text values as eleven string
' fields, each exposed through a property whose setter hands the new value and the property's name
' to the inherited SetFieldValue. The fields start as String.Empty, and the three serialization
' callbacks keep that state at the edges of a data-contract write or read. Before a write, blank
' or whitespace-only strings become Nothing, so EmitDefaultValue:=False drops them from the
' output. After the write, or after a read, every Nothing is turned back into String.Empty.
Imports System.Data.SqlClient
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
''' <summary>
''' The data-contract namespace is part of each serialized element's identity, so payloads written
''' under one namespace are not read into this type under another.
''' </summary>
<Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class OdenAdditionalInterest
    Inherits InsPolicyObject

#Region "Fields"

    ''' <summary>
    ''' Each DataMember Name fixes the element name used on the wire, so a field can be renamed
    ''' freely but changing a Name string stops existing payloads from filling it. With
    ''' EmitDefaultValue:=False, a member whose field is Nothing at write time is left out of the
    ''' output entirely.
    ''' </summary>
    <DataMember(Name:="Type", EmitDefaultValue:=False)> _
    Protected m_Type As String = String.Empty

    <DataMember(Name:="Name", EmitDefaultValue:=False)> _
    Protected m_Name As String = String.Empty


    <DataMember(Name:="Address1", EmitDefaultValue:=False)> _
    Protected m_Address1 As String = String.Empty

    <DataMember(Name:="Address2", EmitDefaultValue:=False)> _
    Protected m_Address2 As String = String.Empty


    <DataMember(Name:="City", EmitDefaultValue:=False)> _
    Protected m_City As String = String.Empty

    <DataMember(Name:="State", EmitDefaultValue:=False)> _
    Protected m_State As String = String.Empty

    <DataMember(Name:="Zip", EmitDefaultValue:=False)> _
    Protected m_Zip As String = String.Empty

    <DataMember(Name:="Country", EmitDefaultValue:=False)> _
    Protected m_Country As String = String.Empty

    <DataMember(Name:="C_YESNO", EmitDefaultValue:=False)> _
    Protected m_C_YESNO As String = String.Empty

    <DataMember(Name:="N_YESNO", EmitDefaultValue:=False)> _
    Protected m_N_YESNO As String = String.Empty

    <DataMember(Name:="Atimaisaoa", EmitDefaultValue:=False)> _
    Protected m_Atimaisaoa As String = String.Empty

#End Region

#Region "Properties"
    Public Property Type() As String
        Get
            Return m_Type
        End Get
        Set(value As String)
            ' Every setter in this class assigns through SetFieldValue with its own property name
            ' instead of writing the field directly, and a new property should follow the same
            ' pattern.
            SetFieldValue(Of String)(m_Type, value, "Type")
        End Set
    End Property

    Public Property Name() As String
        Get
            Return m_Name
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_Name, value, "Name")
        End Set
    End Property

    Public Property Address1() As String
        Get
            Return m_Address1
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_Address1, value, "Address1")
        End Set
    End Property
    Public Property Address2() As String
        Get
            Return m_Address2
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_Address2, value, "Address2")
        End Set
    End Property
    Public Property City() As String
        Get
            Return m_City
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_City, value, "City")
        End Set
    End Property
    Public Property State() As String
        Get
            Return m_State
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_State, value, "State")
        End Set
    End Property
    Public Property Zip() As String
        Get
            Return m_Zip
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_Zip, value, "Zip")
        End Set
    End Property

    Public Property Country() As String
        Get
            Return m_Country
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_Country, value, "Country")
        End Set
    End Property
    Public Property C_YESNO() As String
        Get
            Return m_C_YESNO
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_C_YESNO, value, "C_YESNO")
        End Set
    End Property
    Public Property N_YESNO() As String
        Get
            Return m_N_YESNO
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_N_YESNO, value, "N_YESNO")
        End Set
    End Property
    Public Property Atimaisaoa() As String
        Get
            Return m_Atimaisaoa
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_Atimaisaoa, value, "Atimaisaoa")
        End Set
    End Property

#End Region

#Region "Serialization"

    ''' <summary>
    ''' Runs just before a data-contract write and touches only the backing fields. Example: with
    ''' m_Zip = "12345" and m_City = "   ", Zip is written, while City becomes Nothing and is
    ''' omitted from the output.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)

        'Watch out to not set property and field to nothing here (inf. loop) 

        If String.IsNullOrWhiteSpace(m_Type) Then m_Type = Nothing
        ' IsNullOrWhiteSpace treats empty and whitespace-only text alike, so a value of three
        ' spaces is dropped exactly like an empty one.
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
    ''' Runs once the write has finished and puts String.Empty back into every field the previous
    ''' callback set to Nothing, returning the live object to its no-null state. Whitespace is not
    ''' restored: a City of "   " is Nothing during the write and String.Empty afterwards.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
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
    ''' The data-contract serializer builds the object without running field initializers, so any
    ''' member absent from the input leaves its field Nothing. This includes every member the
    ''' writing side omitted as blank. This pass restores String.Empty so that reads match a freshly
    ''' constructed object.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        ' All three callbacks list the same eleven fields; a string field added to the class but
        ' not here can stay Nothing after a read.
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
