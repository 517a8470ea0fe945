' Models a country record with its id, name, two abbreviations, a zip mask with its default text,
' and an ISO value, each exposed as a DataContract member for serialization. It derives from
' GenericSystemObject rather than GenericDescriptionSystemObject, the base used by most other
' types in this namespace, so the name is kept in its own CountryName field. The constructors hand
' a DataRow to the base, and LoadObjectSpecificFromDataRow copies seven columns into the
' properties.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable(), DataContract([Namespace]:="http://www.policyvendor.example/common/objects/1.0")>
    Public Class Country
        Inherits GenericSystemObject

#Region "member variables"
        <DataMember(Name:="CountryId")>
        Private m_CountryId As Integer

        <DataMember(Name:="CountryName")>
        Private m_CountryName As String

        <DataMember(Name:="CountryAbbr")>
        Private m_CountryAbbr As String

        <DataMember(Name:="CountryAbbr3")>
        Private m_CountryAbbr3 As String

        <DataMember(Name:="ZipMask")>
        Private m_ZipMask As String

        <DataMember(Name:="ZipDefaultText")>
        Private m_ZipDefaultText As String

        <DataMember(Name:="IsoCountry")>
        Private m_IsoCountry As String
#End Region

#Region "public properties"
        Public Property CountryId() As Integer
            Get
                Return m_CountryId
            End Get
            Set(ByVal value As Integer)
                m_CountryId = value
            End Set
        End Property

        Public Property CountryName() As String
            Get
                Return m_CountryName
            End Get
            Set(ByVal value As String)
                m_CountryName = value
            End Set
        End Property

        Public Property CountryAbbr() As String
            Get
                Return m_CountryAbbr
            End Get
            Set(ByVal value As String)
                m_CountryAbbr = value
            End Set
        End Property

        Public Property CountryAbbr3() As String
            Get
                Return m_CountryAbbr3
            End Get
            Set(ByVal value As String)
                m_CountryAbbr3 = value
            End Set
        End Property

        Public Property ZipMask() As String
            Get
                Return m_ZipMask
            End Get
            Set(ByVal value As String)
                m_ZipMask = value
            End Set
        End Property

        Public Property ZipDefaultText() As String
            Get
                Return m_ZipDefaultText
            End Get
            Set(ByVal value As String)
                m_ZipDefaultText = value
            End Set
        End Property

        Public Property IsoCountry() As String
            Get
                Return m_IsoCountry
            End Get
            Set(value As String)
                m_IsoCountry = value
            End Set
        End Property

#End Region

#Region "constructor"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' Only country_id goes through an implicit Integer conversion, which throws on a null.
        ''' Every string column is read with ToString, so a null abbreviation, mask or ISO value
        ''' loads as an empty string. For example, a row whose zipmask is null gives ZipMask an
        ''' empty string while CountryName still loads normally.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            CountryId = dr("country_id")
            CountryName = dr("countryname").ToString()
            CountryAbbr = dr("countryabbr").ToString()
            CountryAbbr3 = dr("countryabbr3").ToString()
            ' ToString without parentheses is the same call as on the neighbouring lines, since VB
            ' lets the empty argument list be left off.
            ZipMask = dr("zipmask").ToString
            ZipDefaultText = dr("zipdefaulttext").ToString
            IsoCountry = dr("isocountry").ToString()
        End Sub
    End Class
End Namespace
