' Defines the DeleteGlobalListEntry messages: the request identifies one additional interest list
' entry by id, and the response reports a Success flag, with each data class wrapped in a message
' contract named after the operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

Namespace AdditionalInterestService.DeleteGlobalListEntry

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Instance Variables"
        ''' <summary>
        ''' An id of 0 is left out of the serialized request because EmitDefaultValue is False, and
        ''' the receiver reads the missing member as 0.
        ''' </summary>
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

#Region "Instance Variables"
        ''' <summary>
        ''' Only a True result is written; False is omitted and deserializes back to False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
#End Region 'Instance Variables

#Region "Property Interfaces"
        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property
#End Region 'Property Interfaces

    End Class

    <MessageContract(WrapperName:="DeleteGlobalListEntry.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="DeleteGlobalListEntry.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
