Imports System.Runtime.Serialization

Namespace ContactManagementService.SearchByName

    '/// <summary>
    '/// Represents the RequestData class for the SearchByName operation of the ContactManagementService.
    '/// </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits SearchRequestData

        '/// <summary>
        '/// Member data for the NameAddressSourceId property.
        '/// </summary>
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
        Private m_NameAddressSourceId As Int32

        '/// <summary>
        '/// Member data for the FirstName property.
        '/// </summary>
        <DataMember(Name:="FirstName", EmitDefaultValue:=False)> _
        Private m_FirstName As String

        '/// <summary>
        '/// Member data for the LastName property.
        '/// </summary>
        <DataMember(Name:="LastName", EmitDefaultValue:=False)> _
        Private m_LastName As String

        '/// <summary>
        '/// Initializes a new instance of the SearchByName.RequestData class.
        '/// </summary>
        Public Sub New()

        End Sub

        '/// <summary>
        '/// Gets or sets the NameAddressSourceId which specifies the search criteria to entity.
        '/// </summary>
        Public Property NameAddressSourceId As Int32
            Get
                ' 0 is not written and reads as 0 on arrival.
                Return m_NameAddressSourceId
            End Get
            Set(value As Int32)
                m_NameAddressSourceId = value
            End Set
        End Property

        '/// <summary>
        '/// Gets or sets the FirstName to search by.
        '/// </summary>
        Public Property FirstName As String
            Get
                Return m_FirstName
            End Get
            Set(value As String)
                m_FirstName = value
            End Set
        End Property

        '/// <summary>
        '/// Gets or sets the LastName to search by.
        '/// </summary>
        Public Property LastName As String
            Get
                Return m_LastName
            End Get
            Set(value As String)
                m_LastName = value
            End Set
        End Property

#Region " Serialization Events "

        ''' <summary>
        ''' A whitespace-only FirstName or LastName is sent as no element. For example, a FirstName
        ''' of " " with a non-blank LastName sends only LastName; names with inner or surrounding
        ''' spaces are sent as they are.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_FirstName) Then
                Me.m_FirstName = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_LastName) Then
                Me.m_LastName = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and puts "" back on the sender, so neither property returns Nothing
        ''' afterward.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If Me.m_FirstName Is Nothing Then
                Me.m_FirstName = String.Empty
            End If
            If Me.m_LastName Is Nothing Then
                Me.m_LastName = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' An absent FirstName or LastName reads as "" here, not Nothing.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If Me.m_FirstName Is Nothing Then
                Me.m_FirstName = String.Empty
            End If
            If Me.m_LastName Is Nothing Then
                Me.m_LastName = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
