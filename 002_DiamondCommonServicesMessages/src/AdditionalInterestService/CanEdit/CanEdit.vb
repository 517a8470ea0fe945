' Defines the CanEdit message pair: the request names an additional interest list entry and a
' policy, and the response returns a single CanEdit flag, each data class wrapped by a message
' contract named CanEdit.Request or CanEdit.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdditionalInterestService.CanEdit

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Instance Variables"
        ''' <summary>
        ''' Both ids are omitted from the message when 0, because EmitDefaultValue is False; the
        ''' receiver then sees 0 for them, the same as if 0 had been sent.
        ''' </summary>
        <DataMember(Name:="AdditionalInterestListId", EmitDefaultValue:=False)> Private m_AdditionalInterestListId As Integer
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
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
        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property
#End Region 'Property Interfaces

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Instance Variables"
        ''' <summary>
        ''' False is never written to the message, and a reply without this member deserializes to
        ''' False.
        ''' </summary>
        <DataMember(Name:="CanEdit", EmitDefaultValue:=False)> Private m_CanEdit As Boolean
#End Region 'Instance Variables

#Region "Property Interfaces"
        Public Property CanEdit() As Boolean
            Get
                Return Me.m_CanEdit
            End Get
            Set(value As Boolean)
                Me.m_CanEdit = value
            End Set
        End Property
#End Region 'Property Interfaces

    End Class

    <MessageContract(WrapperName:="CanEdit.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="CanEdit.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
