' Carries the input of a save-new book call: four dates, three Int32 values, the book XML and an
' XML file name, all left out of the message while at their type defaults. The serialization
' callbacks apply one rule to both strings. Blank or whitespace values are nulled just before
' writing so they are omitted, then replaced by String.Empty after writing, and a string absent
' from an incoming message becomes String.Empty after reading. After serialization or
' deserialization both strings are non-null, while a freshly constructed object still holds
' Nothing until they are set.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ConfigurableBookService.SaveNew

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Date that was never set holds the Date default of midnight on 1 January of year 1.
        ''' That default is not emitted, so an unset date and an absent one read back identically.
        ''' </summary>
        <DataMember(Name:="StartDate", EmitDefaultValue:=False)> _
        Private m_StartDate As Date
        <DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
        Private m_EndDate As Date
        <DataMember(Name:="RenewalEffectiveDate", EmitDefaultValue:=False)> _
        Private m_RenewalEffectiveDate As Date
        <DataMember(Name:="RenewalExpirationDate", EmitDefaultValue:=False)> _
        Private m_RenewalExpirationDate As Date
        <DataMember(Name:="RFUVersionId", EmitDefaultValue:=False)> _
        Private m_RFUVersionId As Int32
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Private m_VersionId As Int32
        <DataMember(Name:="BookType", EmitDefaultValue:=False)> _
        Private m_BookType As Int32
        <DataMember(Name:="BookXml", EmitDefaultValue:=False)> _
        Private m_BookXml As String
        <DataMember(Name:="XmlFilename", EmitDefaultValue:=False)> _
        Private m_XmlFilename As String

        Public Sub New()

        End Sub

        Public Property StartDate As Date
            Get
                Return m_StartDate
            End Get
            Set(value As Date)
                m_StartDate = value
            End Set
        End Property

        Public Property EndDate As Date
            Get
                Return m_EndDate
            End Get
            Set(value As Date)
                m_EndDate = value
            End Set
        End Property

        Public Property RenewalEffectiveDate As Date
            Get
                Return m_RenewalEffectiveDate
            End Get
            Set(value As Date)
                m_RenewalEffectiveDate = value
            End Set
        End Property

        Public Property RenewalExpirationDate As Date
            Get
                Return m_RenewalExpirationDate
            End Get
            Set(value As Date)
                m_RenewalExpirationDate = value
            End Set
        End Property

        Public Property RFUVersionId As Int32
            Get
                Return m_RFUVersionId
            End Get
            Set(value As Int32)
                m_RFUVersionId = value
            End Set
        End Property

        Public Property VersionId As Int32
            Get
                Return m_VersionId
            End Get
            Set(value As Int32)
                m_VersionId = value
            End Set
        End Property

        Public Property BookType As Int32
            Get
                Return m_BookType
            End Get
            Set(value As Int32)
                m_BookType = value
            End Set
        End Property

        Public Property BookXml As String
            Get
                Return m_BookXml
            End Get
            Set(value As String)
                m_BookXml = value
            End Set
        End Property

        Public Property XmlFilename As String
            Get
                Return m_XmlFilename
            End Get
            Set(value As String)
                m_XmlFilename = value
            End Set
        End Property


#Region " Serialization Events "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_BookXml) Then
                m_BookXml = Nothing
            End If
            ' Whitespace-only text is treated like no text. For example, a file name of a single
            ' tab is nulled here and dropped from the output, and OnSerializedMethod restores it
            ' as String.Empty, not as the tab.
            If String.IsNullOrWhiteSpace(m_XmlFilename) Then
                m_XmlFilename = Nothing
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and undoes the nulling done in OnSerializingMethod, so the
            ' sender's object is left with empty strings rather than Nothing.
            If m_BookXml Is Nothing Then
                m_BookXml = String.Empty
            End If
            If m_XmlFilename Is Nothing Then
                m_XmlFilename = String.Empty
            End If
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Absent strings in an incoming message deserialize as Nothing; converting them here
            ' leaves the received object in the same non-null state as a sent one.
            If m_BookXml Is Nothing Then
                m_BookXml = String.Empty
            End If
            If m_XmlFilename Is Nothing Then
                m_XmlFilename = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
