' Message pair for GetNextClientRecordsByName: RequestData carries a personal name, a commercial
' name and an agency code, and ResponseData returns a SearchedUpon string with a collection of
' ClientDetail lookups. Both payloads handle their string fields the same way: blank values are
' set to Nothing just before writing so EmitDefaultValue False drops them, and Nothing becomes
' String.Empty after writing and after reading. Code reading these strings after a round trip
' therefore sees String.Empty rather than Nothing, and whitespace-only input is not kept.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Lookup

Namespace VisualTreeService.GetNextClientRecordsByName

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Public Properties"
        ''' <summary>
        ''' PersonalName, CommercialName and AgencyCode are independent strings; each is omitted
        ''' from the XML when Nothing.
        ''' </summary>
        <DataMember(Name:="PersonalName", EmitDefaultValue:=False)>
        Private m_PersonalName As String
        Public Property PersonalName As String
            Get
                Return m_PersonalName
            End Get
            Set(ByVal value As String)
                m_PersonalName = value
            End Set
        End Property

        <DataMember(Name:="CommercialName", EmitDefaultValue:=False)>
        Private m_CommercialName As String
        Public Property CommercialName As String
            Get
                Return m_CommercialName
            End Get
            Set(ByVal value As String)
                m_CommercialName = value
            End Set
        End Property

        <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)>
        Private m_AgencyCode As String
        Public Property AgencyCode As String
            Get
                Return m_AgencyCode
            End Get
            Set(ByVal value As String)
                m_AgencyCode = value
            End Set
        End Property

#End Region

#Region "On Serialization Methods"

        ''' <summary>
        ''' Each field is checked on its own. Example: PersonalName "Abc", CommercialName "   " and
        ''' AgencyCode "" write only PersonalName; the other two are set to Nothing and left out.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_PersonalName) Then
                m_PersonalName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CommercialName) Then
                m_CommercialName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_AgencyCode) Then
                m_AgencyCode = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores String.Empty in every field that OnSerializing cleared, so after the example
        ''' above CommercialName and AgencyCode hold String.Empty and PersonalName is unchanged.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_PersonalName Is Nothing Then
                m_PersonalName = String.Empty
            End If
            If m_CommercialName Is Nothing Then
                m_CommercialName = String.Empty
            End If
            If m_AgencyCode Is Nothing Then
                m_AgencyCode = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Fields whose elements were absent stay Nothing after reading, since no constructor runs;
        ''' each becomes String.Empty, so the receiver of the example sees PersonalName set and the
        ''' other two empty.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_PersonalName Is Nothing Then
                m_PersonalName = String.Empty
            End If
            If m_CommercialName Is Nothing Then
                m_CommercialName = String.Empty
            End If
            If m_AgencyCode Is Nothing Then
                m_AgencyCode = String.Empty
            End If
        End Sub

#End Region 'On Serialization Methods

    End Class

    ''' <summary>
    ''' KnownType names ClientDetail through Global, the same fully qualified type the collection
    ''' below holds.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Global.Diamond.Common.Objects.Lookup.ClientDetail))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Public Properties"

        ''' <summary>
        ''' SearchedUpon goes through the same blank-to-Nothing-to-Empty cycle in the callbacks
        ''' below.
        ''' </summary>
        <DataMember(Name:="SearchedUpon", EmitDefaultValue:=False)>
        Private m_SearchedUpon As String
        Public Property SearchedUpon As String
            Get
                Return m_SearchedUpon
            End Get
            Set(ByVal value As String)
                m_SearchedUpon = value
            End Set
        End Property

        ''' <summary>
        ''' This field is Protected rather than Private, so derived classes can reach it; the getter
        ''' creates an empty collection on first read, so callers never get Nothing back.
        ''' </summary>
        <DataMember(Name:="ClientDetails", EmitDefaultValue:=False)>
        Protected m_ClientDetails As InsCollection(Of Global.Diamond.Common.Objects.Lookup.ClientDetail)
        Public Property ClientDetails As InsCollection(Of Global.Diamond.Common.Objects.Lookup.ClientDetail)
            Get
                If m_ClientDetails Is Nothing Then
                    m_ClientDetails = New InsCollection(Of Global.Diamond.Common.Objects.Lookup.ClientDetail)
                End If
                Return m_ClientDetails
            End Get
            Set(ByVal Value As InsCollection(Of Global.Diamond.Common.Objects.Lookup.ClientDetail))
                m_ClientDetails = Value
            End Set
        End Property

#End Region 'Public Properties

#Region "On Serialization Methods"

        ''' <summary>
        ''' Only SearchedUpon is normalized; ClientDetails is untouched and is omitted only when its
        ''' field is Nothing.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_SearchedUpon) Then
                m_SearchedUpon = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Gives the sender String.Empty in place of the Nothing set before writing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_SearchedUpon Is Nothing Then
                m_SearchedUpon = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A missing SearchedUpon element becomes String.Empty on the receiving side.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_SearchedUpon Is Nothing Then
                m_SearchedUpon = String.Empty
            End If
        End Sub

#End Region 'On Serialization Methods

    End Class

    ''' <summary>
    ''' Retrieves next group of Client records matching Client Last Name
    ''' </summary>
    <MessageContract(WrapperName:="GetNextClientRecordsByName.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class

    ''' <summary>
    ''' Retrieves next group of Client records matching Client Last Name
    ''' </summary>
    <MessageContract(WrapperName:="GetNextClientRecordsByName.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
