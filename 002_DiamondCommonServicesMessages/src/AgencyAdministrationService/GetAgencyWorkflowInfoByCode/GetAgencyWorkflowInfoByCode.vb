' Defines the message contracts for looking up an agency's workflow information by code. The
' request sends an agency code, a workflow queue type and an originator, and the response returns
' an agency id, a workflow queue id, a transaction users id and validation messages. Each data
' class normalises its string members around serialization, so blank text is not sent, while code
' on either side still sees String.Empty instead of Nothing. The callbacks depend on the
' serializer's order: OnSerializing runs before the write, OnSerialized after it, and
' OnDeserialized after a read.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.IdentityModel.Tokens.Jwt
Imports Diamond.Common.Enums.Workflow


Namespace AgencyAdministrationService.GetAgencyWorkflowInfoByCode

#Region " RequestData "

    ''' <summary>
    ''' Request data class defined for Parameter data required for processing the corresponding request.
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Properties "

        <DataMember(Name:="AgencyCode", EmitDefaultValue:=False)>
        Private m_AgencyCode As String

        ''' <summary>
        ''' A WorkflowQueueType equal to the enum's zero value is omitted and reads back as that
        ''' same zero value on the receiver.
        ''' </summary>
        <DataMember(Name:="WorkflowQueueType", EmitDefaultValue:=False)>
        Private m_WorkflowQueueType As WorkflowQueueType

        <DataMember(Name:="Originator", EmitDefaultValue:=False)>
        Private m_Originator As String

        Public Property AgencyCode As String
            Get
                Return m_AgencyCode
            End Get
            Set(value As String)
                m_AgencyCode = value
            End Set
        End Property

        Public Property WorkflowQueueType As WorkflowQueueType
            Get
                Return m_WorkflowQueueType
            End Get
            Set(value As WorkflowQueueType)
                m_WorkflowQueueType = value
            End Set
        End Property

        Public Property Originator As String
            Get
                Return m_Originator
            End Get
            Set(value As String)
                m_Originator = value
            End Set
        End Property


        ''' <summary>
        ''' Runs before the write and turns blank or whitespace strings into Nothing, so
        ''' EmitDefaultValue drops them from the message. For example, an AgencyCode of three spaces
        ''' is not sent at all.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If String.IsNullOrWhiteSpace(AgencyCode) Then AgencyCode = Nothing
            If String.IsNullOrWhiteSpace(Originator) Then Originator = Nothing

        End Sub

        ''' <summary>
        ''' Runs after the write to undo the Nothing set in OnSerializingMethod, so the sender's
        ''' object is left with String.Empty. A value of three spaces therefore comes back as an
        ''' empty string, not its original text.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If AgencyCode Is Nothing Then AgencyCode = String.Empty
            If Originator Is Nothing Then Originator = String.Empty


        End Sub


        ''' <summary>
        ''' An omitted member deserializes as Nothing. Replacing it with String.Empty means code
        ''' reading the request on the receiving side never has to test for Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)


            If AgencyCode Is Nothing Then AgencyCode = String.Empty
            If Originator Is Nothing Then Originator = String.Empty

        End Sub

#End Region

    End Class

#End Region

#Region " ResponseData "

    ''' <summary>
    ''' Response  data class to return  requested object(s)  
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Properties "

        ''' <summary>
        ''' AgencyId, WorkflowQueueId and TransactionUsersId are all omitted when 0, so a receiver
        ''' cannot tell a zero id from one that was never set.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Private m_AgencyId As Integer

        ''' <summary>
        ''' The Workflow Queue Id
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="WorkflowQueueId", EmitDefaultValue:=False)>
        Private m_WorkflowQueueId As Integer

        <DataMember(Name:="TransactionUsersId", EmitDefaultValue:=False)>
        Private m_TransactionUsersId As Integer

        <DataMember(Name:="ValidationMessages", EmitDefaultValue:=False)>
        Private m_ValidationMessages As String

        Public Property AgencyId As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                m_AgencyId = value
            End Set
        End Property

        ''' <summary>
        ''' The Workflow Queue Id
        ''' </summary>
        ''' <remarks></remarks>
        Public Property WorkflowQueueId As Integer
            Get
                Return m_WorkflowQueueId
            End Get
            Set(value As Integer)
                m_WorkflowQueueId = value
            End Set
        End Property

        Public Property TransactionUsersId As Integer
            Get
                Return m_TransactionUsersId
            End Get
            Set(value As Integer)
                m_TransactionUsersId = value
            End Set
        End Property

        Public Property ValidationMessages As String
            Get
                Return m_ValidationMessages
            End Get
            Set(value As String)
                m_ValidationMessages = value
            End Set
        End Property

        ''' <summary>
        ''' Applies the same blank-to-Nothing step as the request to ValidationMessages, so a
        ''' response with no messages carries no ValidationMessages member.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If String.IsNullOrWhiteSpace(ValidationMessages) Then ValidationMessages = Nothing


        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            ' Restores String.Empty after the write so the sending object never keeps Nothing.
            If ValidationMessages Is Nothing Then ValidationMessages = String.Empty


        End Sub


        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)


            ' A response without ValidationMessages reads back as String.Empty, not Nothing.
            If ValidationMessages Is Nothing Then ValidationMessages = String.Empty

        End Sub



#End Region

    End Class

#End Region

#Region " Request "

    ''' <summary>
    ''' Request message wrapper class for specific business object request.
    ''' </summary>
    ''' <remarks></remarks>
    <MessageContract(WrapperName:="GetAgencyWorkflowInfoByCode_Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

#End Region


#Region " Response "

    ''' <summary>
    ''' The wrapper name GetAgencyWorkflowInfoByCode_Response is the element that encloses the
    ''' response body on the wire, so changing it changes the message shape clients see.
    ''' </summary>
    <MessageContract(WrapperName:="GetAgencyWorkflowInfoByCode_Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region

End Namespace
