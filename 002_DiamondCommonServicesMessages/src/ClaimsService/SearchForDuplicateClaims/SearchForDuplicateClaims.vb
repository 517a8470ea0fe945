' Defines the SearchForDuplicateClaims message pair: the request carries a policy number and a
' loss date, and the response returns the duplicates as a list of strings. The request hooks keep
' a blank policy number out of the message and leave it as String.Empty, never Nothing, after
' writing or reading.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SearchForDuplicateClaims

#Region "Request Data"

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String

        ''' <summary>
        ''' A plain Date rather than InsDateTime; left at Date's default value, it is not written
        ''' and reads back as that default.
        ''' </summary>
        <DataMember(Name:="LossDate", EmitDefaultValue:=False)>
        Private m_LossDate As Date

        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                m_PolicyNumber = value
            End Set
        End Property

        Public Property LossDate As Date
            Get
                Return m_LossDate
            End Get
            Set(ByVal value As Date)
                m_LossDate = value
            End Set
        End Property

        ''' <summary>
        ''' Example: a PolicyNumber of "  " becomes Nothing, so EmitDefaultValue:=False drops it
        ''' from the message.
        ''' </summary>
        <OnSerializing()> _
         Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Convert empty string to null during serialization
            If String.IsNullOrWhiteSpace(Me.m_PolicyNumber) Then Me.m_PolicyNumber = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Convert null to empty string after serialization completes
            If (Me.m_PolicyNumber Is Nothing) Then Me.m_PolicyNumber = String.Empty
        End Sub

        ''' <summary>
        ''' A message without PolicyNumber leaves the field Nothing after reading; this replaces it
        ''' with String.Empty.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Convert null to empty string after deserialization
            If (Me.m_PolicyNumber Is Nothing) Then Me.m_PolicyNumber = String.Empty
        End Sub

    End Class

#End Region

#Region "ResponseData"

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Duplicates", EmitDefaultValue:=False)>
        Private m_Duplicates As List(Of String)

        ''' <summary>
        ''' There is no lazy creation, so this returns Nothing when the list was never set or was
        ''' absent from the message; callers must check before iterating.
        ''' </summary>
        Public Property Duplicates As List(Of String)
            Get
                Return Me.m_Duplicates
            End Get
            Set(ByVal value As List(Of String))
                Me.m_Duplicates = value
            End Set
        End Property

    End Class

#End Region

#Region "Request and Response"

    <MessageContract(WrapperName:="SearchForDuplicateClaims.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SearchForDuplicateClaims.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

End Namespace
