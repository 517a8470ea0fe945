' Carries a reprint request for a policy image and returns the produced bytes with a file name.
' RequestData chooses reprint by form category or by print type, supplies PrintForms and
' ReprintHistory collections, and sets Boolean filters for viewed state, XML-only download and
' suppressed forms. ResponseData returns Success, Data and FileName. Request and Response wrap
' each side under named message contracts. Every member uses EmitDefaultValue False, so only
' non-default values are written.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Printing
Imports System.Diagnostics.CodeAnalysis

Namespace PrintingService.ReprintJob

    ''' <summary>
    ''' PrintForm and ReprintHistory are registered as known types for the two collections below.
    ''' </summary>
    <DataContract, KnownType(GetType(Objects.Printing.PrintForm)), KnownType(GetType(Objects.Printing.ReprintHistory))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        ''' <summary>
        ''' This flag and ReprintByPrintType are separate Booleans, so a request can carry both as
        ''' True or both as False. Nothing here enforces a choice between them.
        ''' </summary>
        <DataMember(Name:="ReprintByFormCategory", EmitDefaultValue:=False)>
        Private m_ReprintByFormCategory As Boolean

        <DataMember(Name:="ReprintByPrintType", EmitDefaultValue:=False)>
        Private m_ReprintByPrintType As Boolean

        ''' <summary>
        ''' PrintForms has a setter and no lazy default, so it stays Nothing unless a caller assigns
        ''' a collection.
        ''' </summary>
        <DataMember(Name:="PrintForms", EmitDefaultValue:=False)>
        Private m_PrintForms As InsCollection(Of Printing.PrintForm)

        ''' <summary>
        ''' No setter exposes this collection; callers fill it through the ReprintHistory getter.
        ''' </summary>
        <DataMember(Name:="ReprintHistory", EmitDefaultValue:=False)>
        Private m_ReprintHistory As InsCollection(Of Printing.ReprintHistory)

        ''' <summary>
        ''' This initializer and the three below set the same value a Boolean already has.
        ''' Deserialization does not run field initializers, but an absent element still leaves them
        ''' False.
        ''' </summary>
        <DataMember(Name:="OnlyMostRecent", EmitDefaultValue:=False)>
        Private m_OnlyMostRecent As Boolean = False

        <DataMember(Name:="AgencyViewed", EmitDefaultValue:=False)>
        Private m_AgencyViewed As Boolean = False

        <DataMember(Name:="InsuredViewed", EmitDefaultValue:=False)>
        Private m_InsuredViewed As Boolean = False

        <DataMember(Name:="AIViewed", EmitDefaultValue:=False)>
        Private m_AIViewed As Boolean = False

        ''' <summary>
        ''' The wire name is spelled DownloadXMlOnly, and the serializer matches that exact string,
        ''' so changing its casing changes the contract.
        ''' </summary>
        <DataMember(Name:="DownloadXMlOnly", EmitDefaultValue:=False)>
        Private m_DownloadXMLOnly As Boolean

        ''' <summary>
        ''' Like the other flags, it reaches the wire only when True.
        ''' </summary>
        <DataMember(Name:="ExcludeSuppressed", EmitDefaultValue:=False)>
        Private m_ExcludeSuppressed As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property


        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property ReprintByFormCategory As Boolean
            Get
                Return m_ReprintByFormCategory
            End Get
            Set
                m_ReprintByFormCategory = Value
            End Set
        End Property

        Public Property ReprintByPrintType As Boolean
            Get
                Return m_ReprintByPrintType
            End Get
            Set
                m_ReprintByPrintType = Value
            End Set
        End Property

        Public Property PrintForms As InsCollection(Of Printing.PrintForm)
            Get
                Return m_PrintForms
            End Get
            Set(ByVal value As InsCollection(Of Printing.PrintForm))
                m_PrintForms = value
            End Set
        End Property

        Public ReadOnly Property ReprintHistory As InsCollection(Of Objects.Printing.ReprintHistory)
            Get
                ' The serializer does not call the constructor, so this getter is what turns a
                ' missing ReprintHistory element into an empty collection on first read.
                If m_ReprintHistory Is Nothing Then m_ReprintHistory = New InsCollection(Of Printing.ReprintHistory)
                Return m_ReprintHistory
            End Get
        End Property

        Public Property OnlyMostRecent As Boolean
            Get
                Return m_OnlyMostRecent
            End Get
            Set
                m_OnlyMostRecent = Value
            End Set
        End Property

        Public Property AgencyViewed As Boolean
            Get
                Return m_AgencyViewed
            End Get
            Set
                m_AgencyViewed = Value
            End Set
        End Property

        Public Property InsuredViewed As Boolean
            Get
                Return m_InsuredViewed
            End Get
            Set
                m_InsuredViewed = Value
            End Set
        End Property

        Public Property AIViewed As Boolean
            Get
                Return m_AIViewed
            End Get
            Set
                m_AIViewed = Value
            End Set
        End Property

        Public Property DownloadXMLOnly As Boolean
            Get
                Return m_DownloadXMLOnly
            End Get
            Set
                m_DownloadXMLOnly = Value
            End Set
        End Property

        Public Property ExcludeSuppressed As Boolean
            Get
                Return m_ExcludeSuppressed
            End Get
            Set
                m_ExcludeSuppressed = Value
            End Set
        End Property


        ''' <summary>
        ''' The serializer invokes these three callbacks, but none of them changes the request.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted, so a missing Success reads as a failure.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' A Nothing array is omitted while an empty array is written. In XML the data contract
        ''' serializer encodes bytes as base64, so the payload grows to about four characters per
        ''' three bytes, for example 300 bytes to 400.
        ''' </summary>
        <DataMember(Name:="Data", EmitDefaultValue:=False)>
        Private m_Data As Byte()

        ''' <summary>
        ''' Kept as a string with no check on its form.
        ''' </summary>
        <DataMember(Name:="FileName", EmitDefaultValue:=False)>
        Private m_FileName As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property Data As Byte()
            Get
                Return m_Data
            End Get
            Set(ByVal value As Byte())
                m_Data = value
            End Set
        End Property

        Public Property FileName As String
            Get
                Return m_FileName
            End Get
            Set(ByVal value As String)
                m_FileName = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper name ReprintJob.Request is what the contract relies on.
    ''' </summary>
    <MessageContract(WrapperName:="ReprintJob.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="ReprintJob.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
