' Request payload for ISOPassportLookup: a street address split into house number, street, city,
' state, zip and county strings, plus an integer VersionId. The address strings have no
' initializers, so a newly built request holds Nothing in each until it is serialized or
' deserialized. The callbacks run in a fixed cycle around serialization. Blank or whitespace
' strings become Nothing before writing so they are omitted. Any Nothing string then becomes
' String.Empty after writing and after reading.
Imports System
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.ThirdPartyService

Namespace ThirdPartyService.ISOPassportLookup

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Members "

        ''' <summary>
        ''' Every address string uses EmitDefaultValue False, so a Nothing value produces no element
        ''' at all in the message.
        ''' </summary>
        <DataMember(Name:="HouseNumber", EmitDefaultValue:=False)> _
        Private m_HouseNumber As String

        <DataMember(Name:="StreetName", EmitDefaultValue:=False)> _
        Private m_StreetName As String

        <DataMember(Name:="City", EmitDefaultValue:=False)> _
        Private m_City As String

        <DataMember(Name:="State", EmitDefaultValue:=False)> _
        Private m_State As String

        <DataMember(Name:="Zip", EmitDefaultValue:=False)> _
        Private m_Zip As String

        <DataMember(Name:="County", EmitDefaultValue:=False)> _
        Private m_County As String

        ''' <summary>
        ''' VersionId is outside the callbacks; a value of 0 is simply not sent and reads back as 0.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

#End Region

#Region " Properties "

        ''' <summary>
        ''' Getters return the raw field, so callers of a fresh, unserialized request can get
        ''' Nothing rather than String.Empty.
        ''' </summary>
        Public Property HouseNumber() As String
            Get
                Return m_HouseNumber
            End Get
            Set(ByVal inValue As String)
                m_HouseNumber = inValue
            End Set
        End Property

        Public Property StreetName() As String
            Get
                Return m_StreetName
            End Get
            Set(ByVal inValue As String)
                m_StreetName = inValue
            End Set
        End Property

        Public Property City() As String
            Get
                Return m_City
            End Get
            Set(ByVal inValue As String)
                m_City = inValue
            End Set
        End Property

        Public Property State() As String
            Get
                Return m_State
            End Get
            Set(ByVal inValue As String)
                m_State = inValue
            End Set
        End Property

        Public Property Zip() As String
            Get
                Return m_Zip
            End Get
            Set(ByVal inValue As String)
                m_Zip = inValue
            End Set
        End Property

        Public Property County() As String
            Get
                Return m_County
            End Get
            Set(ByVal inValue As String)
                m_County = inValue
            End Set
        End Property

        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(inValue As Integer)
                m_VersionId = inValue
                End Set
        End Property
#End Region

#Region " Serialization Event Handlers "

        ''' <summary>
        ''' A new string member has to be added to all three callbacks, or it falls outside the
        ''' empty-not-Nothing rule they keep together.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' Convert any values we want to null
            If String.IsNullOrWhiteSpace(m_HouseNumber) Then
                ' For example, a HouseNumber of two spaces is turned into Nothing and left out of
                ' the message, while 12 is sent unchanged.
                m_HouseNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_StreetName) Then
                m_StreetName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_City) Then
                m_City = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_State) Then
                m_State = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Zip) Then
                m_Zip = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_County) Then
                m_County = Nothing
            End If

        End Sub

        ''' <summary>
        ''' Runs once writing is done and puts String.Empty into every Nothing string, including
        ''' ones that were Nothing before serializing began. The sender therefore ends with no
        ''' Nothing address fields.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' make sure we bring nothings back as default values
            If m_HouseNumber Is Nothing Then
                m_HouseNumber = String.Empty
            End If
            If m_StreetName Is Nothing Then
                m_StreetName = String.Empty
            End If
            If m_City Is Nothing Then
                m_City = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
            If m_County Is Nothing Then
                m_County = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' Data contract deserialization does not run field initializers or constructors, so any
        ''' element absent from the message would leave its field Nothing without this step.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' Make sure we do not come back with nothing

            If m_HouseNumber Is Nothing Then
                m_HouseNumber = String.Empty
            End If
            If m_StreetName Is Nothing Then
                m_StreetName = String.Empty
            End If
            If m_City Is Nothing Then
                m_City = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
            If m_County Is Nothing Then
                m_County = String.Empty
            End If

        End Sub

#End Region

    End Class

End Namespace
