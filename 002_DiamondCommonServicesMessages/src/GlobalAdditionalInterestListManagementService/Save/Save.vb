' Carries the Save operation's reply and wraps both directions as WCF message contracts.
' ResponseData adds to ResponseDataBase the id of the saved additional interest list and a success
' flag. Response carries it under the Save.Response wrapper, while Request is typed on a
' RequestData under Save.Request.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace GlobalAdditionalInterestListManagementService.Save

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
        ''' With EmitDefaultValue False an id of 0 is left out of the message and the receiver reads
        ''' 0 anyway, so 0 and absent look the same.
        ''' </summary>
        <DataMember(name:="AdditionalInterestListId", EmitDefaultValue:=False)> _
        Private m_AdditionalInterestListId As Integer
        Public Property AdditionalInterestListId() As Integer
            Get
                Return m_AdditionalInterestListId
            End Get
            Set(
                ByVal value As Integer)
                m_AdditionalInterestListId = value
            End Set
        End Property


        ''' <summary>
        ''' A False flag is never written; the receiver's default of False stands in, so a missing
        ''' element reads as not successful.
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
    <MessageContract(WrapperName:="Save.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)


    End Class


    ''' <summary>
    ''' Save Response Message
    ''' </summary>
    <MessageContract(WrapperName:="Save.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
