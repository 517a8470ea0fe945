' Defines the messages for loading the history of one additional interest list. The request
' carries the list id, and the response returns an array of history display objects. Request and
' Response wrap these in MessageContract envelopes through generic base types.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Enums

Namespace GlobalAdditionalInterestListManagementService.LoadHistoryEntriesForListId
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is omitted from the message and reads back as 0.
        ''' </summary>
        <DataMember(Name:="AdditionalInterestListId", EmitDefaultValue:=False)> Private m_AdditionalInterestListId As Int32

        Public Property AdditionalInterestListId As Int32
            Get
                Return m_AdditionalInterestListId
            End Get
            Set(value As Int32)
                m_AdditionalInterestListId = value
            End Set
        End Property

    End Class

    <DataContract(), KnownType(GetType(Diamond.Common.Objects.Policy.AdditionalInterestListHistoryDisplay))>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' Serialized under the property name Entries. Nothing creates the array here, so it stays
        ''' Nothing until assigned or received, and an empty result may arrive as Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property Entries As Diamond.Common.Objects.Policy.AdditionalInterestListHistoryDisplay()
    End Class

    <MessageContract(WrapperName:="LoadHistoryEntriesForListId.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadHistoryEntriesForListId.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
