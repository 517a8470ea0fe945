' Holds the criteria for a city, state, ZIP and county lookup as a data-contract object whose
' blank strings are left out when it is serialized. Each of the six setters writes its field
' directly; none goes through SetFieldValue. Three serialization hooks act on the three string
' fields in a fixed order. Whitespace-only values become Nothing just before writing, so
' EmitDefaultValue:=False omits them. Nothing becomes String.Empty again after writing and after
' reading, so callers get empty strings rather than Nothing once any hook has run.
Imports System.Runtime.Serialization

Namespace Objects.Lookup
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CityStateZipCountyLookup
        Inherits InsObject

#Region "Private Member Variables"

        ''' <summary>
        ''' With EmitDefaultValue:=False a value of 0 is left out of the serialized data, and a
        ''' reader that finds the member missing keeps the Int32 default of 0, so zero round-trips
        ''' unchanged; the same holds for LookupNum and StateId.
        ''' </summary>
        <DataMember(Name:="MaxRows", EmitDefaultValue:=False)> _
        Private m_MaxRows As Int32

        <DataMember(Name:="LookupNum", EmitDefaultValue:=False)> _
        Private m_LookupNum As Int32

        <DataMember(Name:="City", EmitDefaultValue:=False)> _
        Private m_City As String

        <DataMember(Name:="StateId", EmitDefaultValue:=False)> _
        Private m_StateId As Int32

        <DataMember(Name:="Zip", EmitDefaultValue:=False)> _
        Private m_Zip As String

        <DataMember(Name:="County", EmitDefaultValue:=False)> _
        Private m_County As String

#End Region

#Region "Public Properties"

#Region "Property:  MaxRows"
        ''' <summary>
        ''' The setter stores any value as given, with no range or sign check.
        ''' </summary>
        Public Property MaxRows As Int32
            Get
                Return m_MaxRows
            End Get
            Set(ByVal value As Int32)
                m_MaxRows = value
            End Set
        End Property

#End Region

#Region "Property:  LookupNum"
        Public Property LookupNum As Int32
            Get
                Return m_LookupNum
            End Get
            Set(ByVal value As Int32)
                m_LookupNum = value
            End Set
        End Property

#End Region

#Region "Property:  City"
        Public Property City As String
            Get
                Return m_City
            End Get
            Set(ByVal value As String)
                m_City = value
            End Set
        End Property

#End Region

#Region "Property:  StateId"
        Public Property StateId As Int32
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Int32)
                m_StateId = value
            End Set
        End Property

#End Region

#Region "Property:  Zip"
        Public Property Zip As String
            Get
                Return m_Zip
            End Get
            Set(ByVal value As String)
                m_Zip = value
            End Set
        End Property

#End Region

#Region "Property:  County"
        Public Property County As String
            Get
                Return m_County
            End Get
            Set(ByVal value As String)
                m_County = value
            End Set
        End Property

#End Region

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Sets no field itself; the rule that the strings are never Nothing only holds once a
        ''' serialization or deserialization hook has run.
        ''' </summary>
        Public Sub New()
            MyBase.New()

        End Sub

#End Region

#Region "Friend Methods"


#Region "Serialization Methods"

#Region "Method:  OnSerializingMethod"
        ''' <summary>
        ''' Runs just before writing. For example, City = "  " becomes Nothing here and is omitted
        ''' from the output, while a Zip of "45202" is written unchanged. The change is made on the
        ''' live object, which is why the OnSerialized hook below must restore it.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_City) Then m_City = Nothing
            If String.IsNullOrWhiteSpace(m_Zip) Then m_Zip = Nothing
            If String.IsNullOrWhiteSpace(m_County) Then m_County = Nothing
        End Sub
#End Region

#Region "Method:  OnSerializedMethod"
        ''' <summary>
        ''' Runs after writing and puts String.Empty wherever the step above left Nothing. A field
        ''' that held only whitespace before serializing therefore now holds "" rather than its
        ''' original spaces.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_City Is Nothing Then m_City = String.Empty
            If m_Zip Is Nothing Then m_Zip = String.Empty
            If m_County Is Nothing Then m_County = String.Empty
        End Sub
#End Region

#Region "Method:  OnDeserializedMethod"
        ''' <summary>
        ''' Members missing from the incoming data are never assigned and stay Nothing after
        ''' reading. This step makes each of the three strings String.Empty, so code reading City,
        ''' Zip and County needs no Nothing check.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'Respond to Deserialization of this hierarchy by setting instance 
            'variables to default values depending on how the class was initialized.
            If m_City Is Nothing Then m_City = String.Empty
            If m_Zip Is Nothing Then m_Zip = String.Empty
            If m_County Is Nothing Then m_County = String.Empty
        End Sub
#End Region

#End Region

#End Region

    End Class
End Namespace
