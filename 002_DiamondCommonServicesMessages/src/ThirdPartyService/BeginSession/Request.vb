' Sends one ClueType string in the BeginSession request and gets back a report file object and a
' success flag. Serialization callbacks on RequestData turn a blank ClueType into Nothing just
' before writing, so EmitDefaultValue:=False drops it from the message. They then restore
' String.Empty after writing and after reading, so code holding the object does not see Nothing
' there once a serialization pass has run.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.BeginSession
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' The initializer runs only for objects built with New. The data contract serializer
        ''' creates instances without running constructors or field initializers, so
        ''' OnDeserializedMethod repeats the String.Empty default.
        ''' </summary>
        <DataMember(Name:="ClueType", EmitDefaultValue:=False)>
        Private m_ClueType As String = String.Empty

#End Region
#Region " Public Properties "

        Public Property ClueType() As String
            Get
                Return m_ClueType
            End Get
            Set(value As String)
                m_ClueType = value
            End Set
        End Property

#End Region
#Region " Public Methods "
#End Region
#Region " Event Handlers "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace counts as blank here. A ClueType of "  " is sent as absent, and once
            ' OnSerializedMethod runs it is left as String.Empty on the sending object.
            If String.IsNullOrWhiteSpace(m_ClueType) Then m_ClueType = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If IsNothing(m_ClueType) Then m_ClueType = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Covers a message that had no ClueType element; without this step the receiver's
            ' field would stay Nothing.
            If IsNothing(m_ClueType) Then m_ClueType = String.Empty
        End Sub

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="ClueReportFile", EmitDefaultValue:=False)>
        Private m_ClueReportFile As Objects.ThirdParty.ClueReportFile

        ''' <summary>
        ''' False is omitted on the wire and read back as False, so an absent flag and a False
        ''' result look the same to the receiver.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#End Region
#Region " Constructors "
#End Region
#Region " Public Properties "

        ''' <summary>
        ''' A read creates an empty ClueReportFile when none is set, so callers never get Nothing.
        ''' Reading before serialization therefore makes the field non-Nothing, and the empty file
        ''' is then written instead of being omitted.
        ''' </summary>
        Public Property ClueReportFile As Objects.ThirdParty.ClueReportFile
            Get
                If IsNothing(m_ClueReportFile) Then m_ClueReportFile = New Objects.ThirdParty.ClueReportFile()
                Return m_ClueReportFile
            End Get
            Set
                m_ClueReportFile = Value
            End Set
        End Property
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set
                m_Success = Value
            End Set
        End Property

#End Region
#Region " Public Methods "
#End Region
#Region " Event Handlers "
#End Region

    End Class

    <MessageContract(WrapperName:="BeginSession.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="BeginSession.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
