' Describes the messages for a call whose request carries an originator, source data, an
' OriginalOperation string and a DiamondValidation object, and whose reply carries one Result
' string. Request and Response wrap these in message contracts named LoginFailure_Request and
' LoginFailure_Response. The three request strings and Result are cleaned the same way.
' Whitespace-only values become Nothing just before writing, so EmitDefaultValue:=False leaves
' them out, and Nothing becomes an empty string after writing and after reading. The Validation
' object gets no such handling and is simply omitted when Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ThirdPartyService.ComparativeRater.LoginFailure
''' <summary>
'''  Request data.
''' </summary>
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region "Declarations"
    <DataMember(Name:="Originator", EmitDefaultValue:=False)> _
    Private m_Originator As String

    ''' <summary>
    ''' SourceData and OriginalOperation are plain strings in the contract, so their content passes
    ''' through without any parsing here. The only change made to them is the blank-to-empty
    ''' handling in the callbacks.
    ''' </summary>
    <DataMember(Name:="SourceData", EmitDefaultValue:=False)> _
    Private m_SourceData As String

    <DataMember(Name:="OriginalOperation", EmitDefaultValue:=False)> _
    Private m_OriginalOperation As String

    ''' <summary>
    ''' No callback handles Validation. When it is Nothing it is left out of the message and the
    ''' receiver's field is Nothing, so readers of this property get Nothing rather than an empty
    ''' object.
    ''' </summary>
    <DataMember(Name:="Validation", EmitDefaultValue:=False)> _
    Private m_Validation As Common.Objects.DiamondValidation
#End Region

#Region "Properties"
    Public Property Originator() As String
        Get
            Return m_Originator
        End Get
        Set(value As String)
            m_Originator = value
        End Set
    End Property

    Public Property SourceData() As String
        Get
            Return m_SourceData
        End Get
        Set(value As String)
            m_SourceData = value
        End Set
    End Property

    Public Property OriginalOperation() As String
        Get
            Return m_OriginalOperation
        End Get
        Set(value As String)
            m_OriginalOperation = value
        End Set
    End Property

    Public Property Validation() As DiamondValidation
        Get
            Return m_Validation
        End Get
        Set(value As DiamondValidation)
            m_Validation = value
        End Set
    End Property
#End Region
#Region "Event Handlers"
    ''' <summary>
    ''' Each of the three strings is tested on its own, so only the blank ones drop out. For
    ''' example, Originator "x", SourceData "" and OriginalOperation " " send only the Originator
    ''' element.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Originator) Then
            m_Originator = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_SourceData) Then
            m_SourceData = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_OriginalOperation) Then
            m_OriginalOperation = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Restores empty strings after a completed write. In the example above, SourceData and
    ''' OriginalOperation are both empty strings afterwards, and the single space is gone.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Originator Is Nothing Then
            m_Originator = String.Empty
        End If
        If m_SourceData Is Nothing Then
            m_SourceData = String.Empty
        End If
        If m_OriginalOperation Is Nothing Then
            m_OriginalOperation = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Any of the three elements the sender left out arrives as Nothing and is made an empty string
    ''' here. A whitespace value from a sender that skipped the cleanup is kept as received.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_Originator Is Nothing Then
            m_Originator = String.Empty
        End If
        If m_SourceData Is Nothing Then
            m_SourceData = String.Empty
        End If
        If m_OriginalOperation Is Nothing Then
            m_OriginalOperation = String.Empty
        End If
    End Sub
#End Region

End Class

''' <summary>
'''  Response data.
''' </summary>
<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

#Region "Declarations"
    <DataMember(Name:="Result", EmitDefaultValue:=False)> _
    Private m_Result As String
#End Region

#Region "Properties"
    Public Property Result() As String
        Get
            Return m_Result
        End Get
        Set(value As String)
            m_Result = value
        End Set
    End Property
#End Region
#Region "Event Handlers"
    ''' <summary>
    ''' Result follows the same rule: a blank Result is omitted from the reply and read back as an
    ''' empty string.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Result) Then
            m_Result = Nothing
        End If
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Result Is Nothing Then
            m_Result = String.Empty
        End If
    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_Result Is Nothing Then
            m_Result = String.Empty
        End If
    End Sub
#End Region
End Class

''' <summary>
'''  Request
''' </summary>
<MessageContract(WrapperName:="LoginFailure_Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

''' <summary>
'''  Response
''' </summary>
<MessageContract(WrapperName:="LoginFailure_Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
