' Describes a salvage yard: its id, description, street address, two phone numbers, added date,
' third-party id and branch number. Each field is bound to a column by DataField and exposed by a
' property. Every setter assigns its field directly, without SetFieldValue. The string fields
' start as String.Empty, and the three serialization callbacks keep that convention around
' serialization. Blank strings become Nothing before writing so EmitDefaultValue:=False drops
' them, and Nothing becomes String.Empty again after writing and after reading.
Option Strict On
Imports System.Runtime.Serialization
Imports Ralrolor.RuleEngine.Common.Attributes
Imports Ralrolor.RuleEngine.Common.Models
Imports System.ServiceModel
Imports System.Web.Services
Imports Newtonsoft.Json
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Salvage
    ''' <summary>
    ''' Represents a salvage yard
    ''' </summary>
    <Serializable(), DataContract(Name:="SalvageYard", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "SalvageYard", "", "salvageyard_id")> _
    Public Class SalvageYard
        Inherits InsObject

#Region " Column Mappings "

        ''' <summary>
        ''' The id is a Short, and salvageyard_id is the only column named after the table name in
        ''' the DataTable attribute. An id of 0 is omitted when serialized.
        ''' </summary>
        <DataMember(Name:="SalvageYardId", EmitDefaultValue:=False), DataField("salvageyard_id")> _
        Protected m_SalvageYardId As Short

        ''' <summary>
        ''' This initializer runs only when the object is constructed, not during deserialization,
        ''' which is why OnDeserializedMethod restores String.Empty.
        ''' </summary>
        <DataMember(Name:="SalvageYardDscr", EmitDefaultValue:=False), DataField("salvage_yard_dscr")> _
        Protected m_SalvageYardDscr As String = String.Empty

        <DataMember(Name:="Street", EmitDefaultValue:=False), DataField("street")> _
        Protected m_Street As String = String.Empty

        <DataMember(Name:="City", EmitDefaultValue:=False), DataField("city")> _
        Protected m_City As String = String.Empty

        <DataMember(Name:="StateAbbreviation", EmitDefaultValue:=False), DataField("state_abbreviation")> _
        Protected m_StateAbbreviation As String = String.Empty

        <DataMember(Name:="Zip", EmitDefaultValue:=False), DataField("zip")> _
        Protected m_Zip As String = String.Empty

        <DataMember(Name:="Country", EmitDefaultValue:=False), DataField("country")> _
        Protected m_Country As String = String.Empty

        <DataMember(Name:="Phone1", EmitDefaultValue:=False), DataField("phone1")> _
        Protected m_Phone1 As String = String.Empty

        <DataMember(Name:="Phone2", EmitDefaultValue:=False), DataField("phone2")> _
        Protected m_Phone2 As String = String.Empty

        ''' <summary>
        ''' The serialized member name is lowercase to match the column, unlike the PascalCase names
        ''' used elsewhere in the class. An unset DateTime holds its default value and is omitted
        ''' under EmitDefaultValue:=False.
        ''' </summary>
        <DataMember(Name:="pcadded_date", EmitDefaultValue:=False), DataField("pcadded_date")> _
        Protected m_PCAdded_Date As DateTime

        ''' <summary>
        ''' For ThirdPartyId and BranchNumber, a value of zero is omitted on write and reads back as
        ''' zero.
        ''' </summary>
        <DataMember(Name:="ThirdPartyId", EmitDefaultValue:=False), DataField("thirdparty_id")> _
        Protected m_ThirdPartyId As Integer

        <DataMember(Name:="BranchNumber", EmitDefaultValue:=False), DataField("branch_number")> _
        Protected m_BranchNumber As Integer

#End Region

        ''' <summary>
        ''' This constructor is empty; in VB the field initializers above still run as part of it.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' The salvage yard id
        '''<alias>SalvageYardId</alias>
        Public Property SalvageYardId As Short
            Get
                Return m_SalvageYardId
            End Get
            Set(value As Short)
                m_SalvageYardId = value
            End Set
        End Property

        ''' The salvage yard description
        '''<alias>SalvageYardDscr</alias>
        Public Property SalvageYardDscr As String
            Get
                Return m_SalvageYardDscr
            End Get
            Set(value As String)
                ' Direct assignment accepts Nothing. The field then stays Nothing until a
                ' serialization pass, and the OnSerialized step turns it into String.Empty.
                m_SalvageYardDscr = value
            End Set
        End Property

        ''' The street of the address
        '''<alias>Street</alias>
        Public Property Street As String
            Get
                Return m_Street
            End Get
            Set(value As String)
                m_Street = value
            End Set
        End Property

        ''' The city
        '''<alias>City</alias>
        Public Property City As String
            Get
                Return m_City
            End Get
            Set(value As String)
                m_City = value
            End Set
        End Property

        ''' The state
        '''<alias>StateAbbreviation</alias>
        Public Property StateAbbreviation As String
            Get
                Return m_StateAbbreviation
            End Get
            Set(value As String)
                m_StateAbbreviation = value
            End Set
        End Property

        ''' The zip code
        '''<alias>Zip</alias>
        Public Property Zip As String
            Get
                Return m_Zip
            End Get
            Set(value As String)
                m_Zip = value

            End Set
        End Property

        ''' The country
        '''<alias>Country</alias>
        Public Property Country As String
            Get
                Return m_Country
            End Get
            Set(value As String)
                m_Country = value
            End Set
        End Property

        ''' The main phone number
        '''<alias>Phone1</alias>
        Public Property Phone1 As String
            Get
                Return m_Phone1
            End Get
            Set(value As String)
                m_Phone1 = value
            End Set
        End Property

        ''' The alternate phone number
        '''<alias>Phone2</alias>
        Public Property Phone2 As String
            Get
                Return m_Phone2
            End Get
            Set(value As String)
                ' As with the other string setters, no trimming or validation is done, so
                ' whitespace is stored as given and only dropped at serialization time.
                m_Phone2 = value
            End Set
        End Property

        '''<alias>PCAdded_Date</alias>
        Public Property PCAdded_Date As DateTime
            Get
                ' If the date was never assigned, the getter returns DateTime's default value.
                Return m_PCAdded_Date
            End Get
            Set(value As DateTime)
                If Not String.IsNullOrWhiteSpace(value.ToString()) Then
                    m_PCAdded_Date = value
                Else
                    m_PCAdded_Date = DateTime.Now
                End If

            End Set
        End Property

        '''<alias>ThirdPartyId</alias>
        Public Property ThirdPartyId As Integer
            Get
                Return m_ThirdPartyId
            End Get
            Set(value As Integer)
                m_ThirdPartyId = value
            End Set
        End Property

        '''<alias>BranchNumber</alias>
        Public Property BranchNumber As Integer
            Get
                Return m_BranchNumber
            End Get
            Set(value As Integer)
                m_BranchNumber = value
            End Set
        End Property


#Region "Serializing Subs"
        ' Used to set any member variables that cannot be serialized to default values and convert any values reference types to value type defaults
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' This runs before writing and covers all eight string fields. Any empty or whitespace
            ' value becomes Nothing and is left out; for example, a Zip of a single space produces
            ' no Zip member.
            If String.IsNullOrWhiteSpace(m_SalvageYardDscr) Then
                m_SalvageYardDscr = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Street) Then
                m_Street = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_City) Then
                m_City = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_StateAbbreviation) Then
                m_StateAbbreviation = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Zip) Then
                m_Zip = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Country) Then
                m_Country = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Phone1) Then
                m_Phone1 = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Phone2) Then
                m_Phone2 = Nothing
            End If

        End Sub

        ' Used to reset to original values after serialization
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' After writing, every Nothing becomes String.Empty again. Whitespace that was dropped
            ' stays lost, and a field set to Nothing through its setter also ends up empty.
            If m_SalvageYardDscr Is Nothing Then
                m_SalvageYardDscr = String.Empty
            End If

            If m_Street Is Nothing Then
                m_Street = String.Empty
            End If

            If m_City Is Nothing Then
                m_City = String.Empty
            End If

            If m_StateAbbreviation Is Nothing Then
                m_StateAbbreviation = String.Empty
            End If

            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If

            If m_Country Is Nothing Then
                m_Country = String.Empty
            End If

            If m_Phone1 Is Nothing Then
                m_Phone1 = String.Empty
            End If

            If m_Phone2 Is Nothing Then
                m_Phone2 = String.Empty
            End If

        End Sub

        ' Used to clean up state after deserialization
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            ' On reading, fields that were absent or null become String.Empty. This restores the
            ' default that the skipped field initializers would have given.
            If m_SalvageYardDscr Is Nothing Then
                m_SalvageYardDscr = String.Empty
            End If

            If m_Street Is Nothing Then
                m_Street = String.Empty
            End If

            If m_City Is Nothing Then
                m_City = String.Empty
            End If

            If m_StateAbbreviation Is Nothing Then
                m_StateAbbreviation = String.Empty
            End If

            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If

            If m_Country Is Nothing Then
                m_Country = String.Empty
            End If

            If m_Phone1 Is Nothing Then
                m_Phone1 = String.Empty
            End If

            If m_Phone2 Is Nothing Then
                m_Phone2 = String.Empty
            End If

        End Sub
#End Region
    End Class
End Namespace
