' Defines the LoadAIHistory messages: the request holds an agency id and the response returns a
' collection of AdditionalInterestListHistory records, each data class wrapped in a message
' contract named after the operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace AdditionalInterestService.LoadAIHistory

#Region "Property Interfaces"

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Member Variables "
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Integer
#End Region

#Region " Public Properties "
        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                m_AgencyId = value
            End Set
        End Property
#End Region

    End Class

    <DataContract()>
    <KnownType(GetType(AdditionalInterestListHistory))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Member Variables "
        ''' <summary>
        ''' The initializer gives a new object an empty collection, but the data contract serializer
        ''' does not run field initializers when reading, and a Nothing collection is omitted on
        ''' write, so the field can be Nothing after deserialization.
        ''' </summary>
        <DataMember(Name:="AdditionalInterestListHistories", EmitDefaultValue:=False)> Private m_AdditionalInterestListHistories As New InsCollection(Of AdditionalInterestListHistory)
#End Region

#Region " Public Properties "
        Public Property AdditionalInterestListHistories() As InsCollection(Of AdditionalInterestListHistory)
            Get
                ' Replacing Nothing with an empty collection here lets callers always read or add
                ' to a collection, even after a message left the field Nothing or a caller set it
                ' to Nothing.
                If m_AdditionalInterestListHistories Is Nothing Then
                    m_AdditionalInterestListHistories = New InsCollection(Of AdditionalInterestListHistory)
                End If
                Return m_AdditionalInterestListHistories
            End Get
            Set(value As InsCollection(Of AdditionalInterestListHistory))
                m_AdditionalInterestListHistories = value
            End Set
        End Property
#End Region

    End Class

    <MessageContract(WrapperName:="LoadAIHistory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAIHistory.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region

End Namespace
