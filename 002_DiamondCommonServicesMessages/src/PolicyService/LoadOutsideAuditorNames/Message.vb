' Defines the messages for loading outside auditor names, filtered by auditor id, state id and
' county. The request data normalizes County around serialization, so blank text never goes on the
' wire. After a serialize or deserialize pass, County on either side holds a non-null string. The
' response data carries the matching names and a success flag. The Request and Response contracts
' wrap these data classes in the shared base messages.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Policy

Namespace PolicyService.LoadOutsideAuditorNames

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Fields "

        ''' <summary>
        ''' Zero is the default here, so with EmitDefaultValue off an unset id is left out of the
        ''' message and reads back as zero; the same holds for StateId.
        ''' </summary>
        <DataMember(Name:="OutsideAuditorId", EmitDefaultValue:=False)>
        Private m_OutsideAuditorId As Integer

        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Private m_StateId As Integer

        <DataMember(Name:="County", EmitDefaultValue:=False)>
        Private m_County As String

#End Region

#Region " Properties "

        Public Property OutsideAuditorId As Integer
            Get
                Return m_OutsideAuditorId
            End Get
            Set(value As Integer)
                m_OutsideAuditorId = value
            End Set
        End Property

        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(value As Integer)
                m_StateId = value
            End Set
        End Property

        Public Property County As String
            Get
                Return m_County
            End Get
            Set(value As String)
                m_County = value
            End Set
        End Property

#End Region

#Region " Serialization Handling "

        ''' <summary>
        ''' Runs before writing: blank or whitespace-only text becomes Nothing, so EmitDefaultValue
        ''' drops the County element entirely; for example "  " is not sent at all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_County) Then m_County = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and puts String.Empty back, so the sender's object is not left
        ''' holding the Nothing set above; a County of "  " therefore ends as an empty string.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_County Is Nothing Then m_County = String.Empty
        End Sub

        ''' <summary>
        ''' An omitted County arrives as Nothing; this replaces it with String.Empty, so code on the
        ''' receiving side sees a non-null string.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_County Is Nothing Then m_County = String.Empty
        End Sub

#End Region

    End Class


    <DataContract(), KnownType(GetType(OutsideAuditorName))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Fields "

        ''' <summary>
        ''' Unlike the lazily created collections in other messages, this one can be Nothing; a
        ''' Nothing collection is omitted and deserializes as Nothing, so callers must check before
        ''' iterating.
        ''' </summary>
        <DataMember(Name:="OutsideAuditorNames", EmitDefaultValue:=False)>
        Private m_OutsideAuditorNames As InsCollection(Of OutsideAuditorName)

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#End Region

#Region " Properties "

        Public Property OutsideAuditorNames As InsCollection(Of OutsideAuditorName)
            Get
                Return m_OutsideAuditorNames
            End Get
            Set(value As InsCollection(Of OutsideAuditorName))
                m_OutsideAuditorNames = value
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

#End Region

#Region " Serialization Handling "

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="LoadOutsideAuditorNames.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadOutsideAuditorNames.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
