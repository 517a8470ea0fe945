' Defines the messages for searching additional interest lists. The request holds the search
' criteria: an agency, a group type, a name, city, state, zip, phone and a SingleEntry value. It
' normalises its four text criteria around serialization, so blank ones are not sent and are not
' left Nothing afterwards. The response returns matching AdditionalInterestList objects through a
' read-only property backed by a collection created on first access. Request and Response wrap the
' data classes in MessageContract envelopes through generic base types.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.UtilityDataSet
Imports Diamond.Common.Objects.ConfigurableBook
Imports Diamond.Common.Objects.Enums

Namespace GlobalAdditionalInterestListManagementService.Lookup
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Each numeric criterion left at 0 is omitted from the message, so the receiver cannot
        ''' tell 0 from a criterion that was never set.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Int32
        <DataMember(Name:="AdditionalInterestGroupTypeId", EmitDefaultValue:=False)> Private m_AdditionalInterestGroupTypeId As Int32
        ''' <summary>
        ''' Text criteria are normalised by the callbacks below, so blank values travel as absent
        ''' members.
        ''' </summary>
        <DataMember(Name:="Name", EmitDefaultValue:=False)> Private m_Name As String
        <DataMember(Name:="City", EmitDefaultValue:=False)> Private m_City As String
        <DataMember(Name:="StateId", EmitDefaultValue:=False)> Private m_StateId As Int32
        ''' <summary>
        ''' SingleEntry is an Int32; any nonzero value is written, and 0 is omitted.
        ''' </summary>
        <DataMember(Name:="SingleEntry", EmitDefaultValue:=False)> Private m_SingleEntry As Int32
        <DataMember(Name:="Zip", EmitDefaultValue:=False)> Private m_Zip As String
        <DataMember(Name:="BusinessPhone", EmitDefaultValue:=False)> Private m_BusinessPhone As String

        Public Property AgencyId As Int32
            Get
                Return m_AgencyId
            End Get
            Set(value As Int32)
                m_AgencyId = value
            End Set
        End Property

        Public Property AdditionalInterestGroupTypeId As Int32
            Get
                Return m_AdditionalInterestGroupTypeId
            End Get
            Set(value As Int32)
                m_AdditionalInterestGroupTypeId = value
            End Set
        End Property

        Public Property Name As String
            Get
                Return m_Name
            End Get
            Set(value As String)
                m_Name = value
            End Set
        End Property

        Public Property City As String
            Get
                Return m_City
            End Get
            Set(value As String)
                m_City = value
            End Set
        End Property

        Public Property StateId As Int32
            Get
                Return m_StateId
            End Get
            Set(value As Int32)
                m_StateId = value
            End Set
        End Property

        Public Property SingleEntry As Int32
            Get
                Return m_SingleEntry
            End Get
            Set(value As Int32)
                m_SingleEntry = value
            End Set
        End Property

        Public Property Zip As String
            Get
                Return m_Zip
            End Get
            Set(value As String)
                m_Zip = value
            End Set
        End Property

        Public Property BusinessPhone As String
            Get
                Return m_BusinessPhone
            End Get
            Set(value As String)
                m_BusinessPhone = value
            End Set
        End Property

        ''' <summary>
        ''' Runs just before writing. Each text criterion that is Nothing, empty or whitespace-only
        ''' is set to Nothing, so EmitDefaultValue:=False leaves it out; for example, Name "Bank"
        ''' with City "  " sends Name only.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
            If String.IsNullOrWhiteSpace(m_City) Then m_City = Nothing
            If String.IsNullOrWhiteSpace(m_Zip) Then m_Zip = Nothing
            If String.IsNullOrWhiteSpace(m_BusinessPhone) Then m_BusinessPhone = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and turns each Nothing back into String.Empty, so the request object
        ''' stays usable. In the example, City comes back as "" rather than its original spaces.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_City Is Nothing Then m_City = String.Empty
            If m_Zip Is Nothing Then m_Zip = String.Empty
            If m_BusinessPhone Is Nothing Then m_BusinessPhone = String.Empty
        End Sub

        ''' <summary>
        ''' A receiver gets String.Empty for every text criterion the sender left out, matching what
        ''' the sender sees after writing. Code reading the criteria can therefore test for empty
        ''' strings without null checks.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_City Is Nothing Then m_City = String.Empty
            If m_Zip Is Nothing Then m_Zip = String.Empty
            If m_BusinessPhone Is Nothing Then m_BusinessPhone = String.Empty
        End Sub
    End Class


    ''' <summary>
    ''' KnownType registers AdditionalInterestList, the element type of the returned collection.
    ''' </summary>
    <DataContract(), KnownType(GetType(Diamond.Common.Objects.Policy.AdditionalInterestList))> _
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' The wire name AdditionalInterestLists differs from the property name Entries.
        ''' </summary>
        <DataMember(Name:="AdditionalInterestLists", EmitDefaultValue:=False)> Private m_Entries As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.AdditionalInterestList)

        ''' <summary>
        ''' This property is read-only, so results are filled by adding to the collection the getter
        ''' returns, not by assigning a new one.
        ''' </summary>
        Public ReadOnly Property Entries() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.AdditionalInterestList)
            Get
                ' Creating the collection on first read keeps Entries from being Nothing, even
                ' after deserializing a response that omitted it. With no matches, the caller gets
                ' an empty collection.
                If m_Entries Is Nothing Then m_Entries = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Policy.AdditionalInterestList)
                Return m_Entries
            End Get
        End Property
        ''' <summary>
        ''' These callbacks are empty; the response applies no normalisation.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
    End Class

    ''' <summary>
    ''' Sets Lookup.Request as the element that wraps the body.
    ''' </summary>
    <MessageContract(WrapperName:="Lookup.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="Lookup.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
