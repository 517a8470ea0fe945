' Defines the request and response message contracts for the CreateNewVersion operation of the
' configurable book service. RequestData carries a book's XML, its type, the old version id, and
' the dates, engine object and XML file name for the new version; the Request message wraps it
' through RequestBase. ResponseData reports Success and two version ids, and Response wraps it.
' Every data member sets EmitDefaultValue to False, so zero ids, False flags, unset dates and
' Nothing strings are left off the wire and are read back as their type defaults.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ConfigurableBookService.CreateNewVersion
#Region " Request "

    ''' <summary>
    ''' Only the three string members get serialization hooks. The Integer and Date members rely on
    ''' EmitDefaultValue alone, so an OldVersionId of 0 is simply not written, and the receiver sees
    ''' the same 0.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Fields "

        <DataMember(Name:="BookXml", EmitDefaultValue:=False)>
        Private m_BookXml As String
        Public Property BookXml As String
            Get
                Return m_BookXml
            End Get
            Set(value As String)
                m_BookXml = value
            End Set
        End Property

        <DataMember(Name:="BookType", EmitDefaultValue:=False)>
        Private m_BookType As Integer
        Public Property BookType As Integer
            Get
                Return m_BookType
            End Get
            Set(value As Integer)
                m_BookType = value
            End Set
        End Property

        <DataMember(Name:="OldVersionId", EmitDefaultValue:=False)>
        Private m_OldVersionId As Integer
        Public Property OldVersionId As Integer
            Get
                Return m_OldVersionId
            End Get
            Set(value As Integer)
                m_OldVersionId = value
            End Set
        End Property

        ''' <summary>
        ''' An unset Date holds Date.MinValue, which is its default, so it is omitted. The receiver
        ''' cannot tell an unset NewStartDate or NewRenewalEffectiveDate from one explicitly set to
        ''' that minimum.
        ''' </summary>
        <DataMember(Name:="NewStartDate", EmitDefaultValue:=False)>
        Private m_NewStartDate As Date
        Public Property NewStartDate As Date
            Get
                Return m_NewStartDate
            End Get
            Set(value As Date)
                m_NewStartDate = value
            End Set
        End Property

        <DataMember(Name:="NewRenewalEffectiveDate", EmitDefaultValue:=False)>
        Private m_NewRenewalEffectiveDate As Date
        Public Property NewRenewalEffectiveDate As Date
            Get
                Return m_NewRenewalEffectiveDate
            End Get
            Set(value As Date)
                m_NewRenewalEffectiveDate = value
            End Set
        End Property

        <DataMember(Name:="NewEngineObject", EmitDefaultValue:=False)>
        Private m_NewEngineObject As String
        Public Property NewEngineObject As String
            Get
                Return m_NewEngineObject
            End Get
            Set(value As String)
                m_NewEngineObject = value
            End Set
        End Property

        <DataMember(Name:="NewXmlFileName", EmitDefaultValue:=False)>
        Private m_NewXmlFileName As String
        Public Property NewXmlFileName As String
            Get
                Return m_NewXmlFileName
            End Get
            Set(value As String)
                m_NewXmlFileName = value
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Transforms this object before serialization
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank strings become Nothing here so that EmitDefaultValue omits them. For example,
            ' a BookXml of three spaces is not sent at all and arrives as Nothing, until the
            ' deserialization hook turns it into an empty string.
            If String.IsNullOrWhiteSpace(m_BookXml) Then m_BookXml = Nothing
            If String.IsNullOrWhiteSpace(m_NewEngineObject) Then m_NewEngineObject = Nothing
            If String.IsNullOrWhiteSpace(m_NewXmlFileName) Then m_NewXmlFileName = Nothing
        End Sub

        ''' <summary>
        ''' Transforms this object after serialization
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and restores the fields cleared above, so the sender's object
            ' holds empty strings rather than Nothing. Any whitespace that was in them is not
            ' restored.
            If m_BookXml Is Nothing Then m_BookXml = String.Empty
            If m_NewEngineObject Is Nothing Then m_NewEngineObject = String.Empty
            If m_NewXmlFileName Is Nothing Then m_NewXmlFileName = String.Empty
        End Sub

        ''' <summary>
        ''' Transforms this object after deserialization
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Omitted members leave their fields at Nothing after deserialization. This step
            ' guarantees that the receiver reads these three strings as String.Empty at worst,
            ' never Nothing.
            If m_BookXml Is Nothing Then m_BookXml = String.Empty
            If m_NewEngineObject Is Nothing Then m_NewEngineObject = String.Empty
            If m_NewXmlFileName Is Nothing Then m_NewXmlFileName = String.Empty
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' WrapperName sets the element that wraps the message body. It must match on client and
    ''' service for the message to bind to the operation.
    ''' </summary>
    <MessageContract(WrapperName:="CreateNewVersion.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

#End Region

#Region " Response "

    ''' <summary>
    ''' No hooks are needed here: a Success of False and version ids of 0 are left off the wire and
    ''' read back as False and 0.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Fields "

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        <DataMember(Name:="RFUVersionId", EmitDefaultValue:=False)>
        Private m_RFUVersionId As Integer
        Public Property RFUVersionId As Integer
            Get
                Return m_RFUVersionId
            End Get
            Set(value As Integer)
                m_RFUVersionId = value
            End Set
        End Property

        <DataMember(Name:="NewVersionId", EmitDefaultValue:=False)>
        Private m_NewVersionId As Integer
        Public Property NewVersionId As Integer
            Get
                Return m_NewVersionId
            End Get
            Set(value As Integer)
                m_NewVersionId = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="CreateNewVersion.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region

End Namespace
