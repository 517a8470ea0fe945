' Defines the wire messages for deleting agency secondary underwriters: a request carrying a list
' of their IDs and a response carrying a success flag. Each data class is the type argument of a
' generic request or response base, and the MessageContract wrapper names tie both messages to the
' DeleteAgencySecondaryUnderwriter operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace AdministrationService.DeleteAgencySecondaryUnderwriter
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The list is an untyped ArrayList, so its items are not checked against any element type.
        ''' With EmitDefaultValue off, a Nothing list is left out of the message, but an empty list
        ''' is still written as an empty element.
        ''' </summary>
        <DataMember(Name:="AgencySecondaryUnderwriterIds", EmitDefaultValue:=False)> Private m_AgencySecondaryUnderwriterIds As System.Collections.ArrayList

        ''' <summary>
        ''' Gives a newly built request an empty list, so callers can add IDs at once. The
        ''' DataContractSerializer does not run constructors when reading, so a received request
        ''' whose list element was absent holds Nothing here.
        ''' </summary>
        Public Sub New()
            Me.m_AgencySecondaryUnderwriterIds = New ArrayList()
        End Sub

        Public Property AgencySecondaryUnderwriterIds() As ArrayList
            Get
                Return m_AgencySecondaryUnderwriterIds
            End Get
            Set(value As ArrayList)
                m_AgencySecondaryUnderwriterIds = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is the Boolean default, so a failed result is not written at all and the receiver
        ''' reads False anyway.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> Private m_OperationSuccessful As Boolean

        Public Property OperationSuccessful() As Boolean
            Get
                Return Me.m_OperationSuccessful
            End Get
            Set(value As Boolean)
                Me.m_OperationSuccessful = value
            End Set
        End Property

    End Class

    'Declares the message body for the request message
    <MessageContract(WrapperName:="DeleteAgencySecondaryUnderwriter.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' WrapperName sets the name of the element that wraps the response body.
    ''' </summary>
    <MessageContract(WrapperName:="DeleteAgencySecondaryUnderwriter.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
