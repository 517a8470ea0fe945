' Defines the LoadSingleAIHistory messages: the request names one additional interest list entry
' by id, and the response carries a collection of AdditionalInterestListHistory records, each data
' class wrapped in a message contract named after the operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace AdditionalInterestService.LoadSingleAIHistory

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Instance Variables"
        <DataMember(Name:="AdditionalInterestListId", EmitDefaultValue:=False)> Private m_AdditionalInterestListId As Integer
#End Region 'Instance Variables

#Region "Property Interfaces"
        Public Property AdditionalInterestListId() As Integer
            Get
                Return Me.m_AdditionalInterestListId
            End Get
            Set(value As Integer)
                Me.m_AdditionalInterestListId = value
            End Set
        End Property
#End Region 'Property Interfaces

    End Class

    <DataContract()>
    <KnownType(GetType(AdditionalInterestListHistory))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Member Variables "
        ''' <summary>
        ''' The initializer creates the collection and there is no setter, so on a response built
        ''' with New it is not Nothing and is written even when empty; callers fill it through the
        ''' getter instead of replacing it.
        ''' </summary>
        <DataMember(Name:="AdditionalInterestListHistories", EmitDefaultValue:=False)> Private m_AdditionalInterestListHistories As New InsCollection(Of AdditionalInterestListHistory)
#End Region

#Region " Public Properties "
        Public ReadOnly Property AdditionalInterestListHistories() As InsCollection(Of AdditionalInterestListHistory)
            Get
                Return m_AdditionalInterestListHistories
            End Get
        End Property
#End Region

    End Class

    <MessageContract(WrapperName:="LoadSingleAIHistory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadSingleAIHistory.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
