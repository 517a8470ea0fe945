' Carries a request for appraiser names filtered by appraiser id, state, county and zip, and a
' reply holding the matching names with a Success flag. RequestData adjusts its two string filters
' around serialization: blanks are dropped from the message on the way out and replaced by empty
' strings afterwards and on the way in. After serializing or deserializing, County and Zip hold a
' string rather than Nothing. Integer filters of 0 and a Nothing name list are left out by
' EmitDefaultValue and arrive as their defaults.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ServiceModel
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Appraisal

Namespace ClaimsService.LoadAppraiserNames
    ''' <summary>
    ''' MessageData items are contained in RequestBase
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        'Attributes
        <DataMember(Name:="AppraiserId", EmitDefaultValue:=False)>
        Private m_AppraiserId As Integer

        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Private m_StateId As Integer

        <DataMember(Name:="County", EmitDefaultValue:=False)>
        Private m_County As String

        <DataMember(Name:="Zip", EmitDefaultValue:=False)>
        Private m_Zip As String

        'Constructor
        Public Sub New()
        End Sub

        'Properties
        Public Property AppraiserId() As Integer
            Get
                Return m_AppraiserId
            End Get
            Set(ByVal value As Integer)
                m_AppraiserId = value
            End Set
        End Property
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                m_StateId = value
            End Set
        End Property

        ''' <summary>
        ''' A newly constructed RequestData returns Nothing here, because only the serialization
        ''' callbacks below replace Nothing with an empty string.
        ''' </summary>
        Public Property County As String
            Get
                Return m_County
            End Get
            Set(value As String)
                m_County = value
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

#Region "OnSerializing"
        ''' <summary>
        ''' Runs before the fields are written. A County or Zip that is Nothing, empty or only
        ''' whitespace becomes Nothing, which EmitDefaultValue then leaves out; for example, a Zip
        ''' of "   " is not sent at all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'OnSerializing() gets added in data structures
            If String.IsNullOrWhiteSpace(m_County) Then m_County = Nothing
            If String.IsNullOrWhiteSpace(m_Zip) Then m_Zip = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing, on the sender's own instance, and puts String.Empty into any field
        ''' set to Nothing above. The sender's object therefore ends with "" where it held "   "
        ''' before the call.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'OnSerialized() gets added in data structures
            If m_County Is Nothing Then m_County = String.Empty
            If m_Zip Is Nothing Then m_Zip = String.Empty
        End Sub

        ''' <summary>
        ''' Runs on the receiver after reading. A County or Zip left out of the message arrives as
        ''' Nothing and becomes String.Empty here.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'OnDeserialized() gets added to client constructor
            If m_County Is Nothing Then m_County = String.Empty
            If m_Zip Is Nothing Then m_Zip = String.Empty
        End Sub

#End Region

    End Class

    <DataContract(), KnownType(GetType(AppraiserName))>
    Public Class ResponseData
        Inherits ResponseDataBase

        'Attributes
        <DataMember(Name:="AppraiserNames", EmitDefaultValue:=False)>
        Private m_AppraiserNames As InsCollection(Of AppraiserName)

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        'Constructor
        Public Sub New()
        End Sub

        'Properties
        Public Property AppraiserNames As InsCollection(Of AppraiserName)
            Get
                ' Returns Nothing when the reply carried no names, because the member is omitted
                ' when Nothing and this getter does not create an empty collection.
                Return m_AppraiserNames
            End Get
            Set(value As InsCollection(Of AppraiserName))
                m_AppraiserNames = value
            End Set
        End Property

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

#Region "OnSerializing"
        ''' <summary>
        ''' The three hooks on ResponseData have empty bodies, so the names and flag go over the
        ''' wire exactly as set.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'OnSerializing() gets added in data structures
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'OnSerialized() gets added in data structures
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'OnDeserialized() gets added to client constructor
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' MessageData is contained in RequestBase
    ''' </summary>
    <MessageContract(WrapperName:="LoadAppraiserNames.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' MessageData is contained in ResponseBase
    ''' </summary>
    <MessageContract(WrapperName:="LoadAppraiserNames.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
