' Defines the SaveHistory operation's messages: RequestData carries one
' AdditionalInterestListHistory entry to store, ResponseData returns a success flag, and Request
' and Response wrap them under the SaveHistory.Request and SaveHistory.Response wrappers. No
' serialization hooks touch these members, so each reaches the receiver as set or, when left at
' its default, as that default.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

Namespace GlobalAdditionalInterestListManagementService.SaveHistory
    ''' <summary>
    ''' Save Request Data
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub


        ''' <summary>
        ''' When Entry is Nothing it is left out of the message and the receiver sees Nothing, so
        ''' the service side gets no entry to save.
        ''' </summary>
        <DataMember(name:="Entry", EmitDefaultValue:=False)> _
        Private m_Entry As Objects.Policy.AdditionalInterestListHistory
        Public Property Entry() As Objects.Policy.AdditionalInterestListHistory
            Get
                Return m_Entry
            End Get
            Set(
                ByVal value As Objects.Policy.AdditionalInterestListHistory)
                m_Entry = value
            End Set
        End Property



    End Class
    ''' <summary>
    ''' Save Response Data
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' False is not written, so an absent element and a failed save read alike.
        ''' </summary>
        <DataMember(name:="OperationSuccessfull", EmitDefaultValue:=False)> _
        Private m_OperationSuccessfull As Boolean
        Public Property OperationSuccessfull() As Boolean
            Get
                Return m_OperationSuccessfull
            End Get
            Set(
                ByVal value As Boolean)
                m_OperationSuccessfull = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Save Request Message
    ''' </summary>
    <MessageContract(WrapperName:="SaveHistory.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class


    ''' <summary>
    ''' Save Response Message
    ''' </summary>
    <MessageContract(WrapperName:="SaveHistory.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
