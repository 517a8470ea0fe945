' Defines the CanDelete message pair. The request carries one additional interest list id and the
' response one Boolean, and each data class is wrapped in a message contract whose wrapper name
' labels the body element.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdditionalInterestService.CanDelete

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Instance Variables"
        ''' <summary>
        ''' Because EmitDefaultValue is False, an id of 0 is left out of the message and reads back
        ''' as 0, so the receiver cannot tell a zero id from a missing one.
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
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Instance Variables"
        ''' <summary>
        ''' A False answer is likewise omitted and arrives as False.
        ''' </summary>
        <DataMember(Name:="CanDelete", EmitDefaultValue:=False)> Private m_CanDelete As Boolean
#End Region 'Instance Variables

#Region "Property Interfaces"
        Public Property CanDelete() As Boolean
            Get
                Return Me.m_CanDelete
            End Get
            Set(value As Boolean)
                Me.m_CanDelete = value
            End Set
        End Property
#End Region 'Property Interfaces

    End Class

    <MessageContract(WrapperName:="CanDelete.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="CanDelete.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
