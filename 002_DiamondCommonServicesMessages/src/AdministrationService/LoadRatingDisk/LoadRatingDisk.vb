' Sends a request with no members of its own and returns a collection of RatingDisk, as WCF data
' and message contracts. Request and Response wrap the data classes in named messages through the
' generic base classes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadRatingDisk

    ''' <summary>
    ''' Declares no DataMembers, so only what RequestDataBase contributes is sent.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData

        Inherits RequestDataBase

#Region "Data Members"

#End Region

#Region "Constructors"

#End Region

#Region "Methods"

#End Region

    End Class

    <DataContract(), _
     KnownType(GetType(RatingDisk))> _
    Public Class ResponseData

        Inherits ResponseDataBase

#Region "Data Members"

        ''' <summary>
        ''' A Nothing collection is omitted from the message.
        ''' </summary>
        <DataMember(Name:="RatingDisk", EmitDefaultValue:=False)> _
        Private m_RatingDisk As InsCollection(Of RatingDisk)

#End Region

#Region "Constructors"

#End Region

#Region "Properties"

        ''' <summary>
        ''' Returns Nothing until a collection is set or received, so callers must check first.
        ''' </summary>
        Public Property RatingDisk() As InsCollection(Of RatingDisk)
            Get
                Return m_RatingDisk
            End Get
            Set(ByVal value As InsCollection(Of RatingDisk))
                m_RatingDisk = value
            End Set
        End Property

#End Region

#Region "Methods"

#Region " Data contract serialization hooks for serialization compatibility "

        ''' <summary>
        ''' The serializer calls this before writing, the next hook after writing, and the last one
        ''' after reading.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region

#End Region

    End Class

    ''' <summary>
    ''' WrapperName must match on both ends.
    ''' </summary>
    <MessageContract(WrapperName:="LoadRatingDisk.Request")> _
    Public Class Request

        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadRatingDisk.Response")> _
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
