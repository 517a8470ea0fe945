' Defines the PublishScheduledDeployments reply, a single Success flag, along with Request and
' Response message contracts that wrap the companion empty RequestData and this ResponseData.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects


Namespace ComposerUpdateService.PublishScheduledDeployments

    <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase


        #Region "Declarations"

        ''' <summary>
        ''' False is the type default, so with EmitDefaultValue False an unsuccessful result travels
        ''' as a missing element and is read back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean


        #End Region


        #Region "Properties"

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set ( value As Boolean)
                Me.m_Success = Value
            End Set
        End Property


        #End Region


        #Region "Methods"

        #End Region


        #Region "Implementation"

        ''' <summary>
        ''' The serializer calls these three hooks around each write and after each read, and their
        ''' bodies are empty.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

        #End Region

    End Class


    <MessageContract(WrapperName:="PublishScheduledDeployments.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class


    <MessageContract(WrapperName:="PublishScheduledDeployments.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
