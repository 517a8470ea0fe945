' Defines the message contract for loading the e-sign history of a policy image. RequestData
' carries PolicyId and PolicyImageNum, ResponseData returns an InsCollection of ESignHistory
' entries, and Request and Response bind them to the ESign.LoadESignHistory wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ESignLogging

Namespace ThirdPartyService.ESign.LoadESignHistory

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' PolicyId and PolicyImageNum are each omitted when 0, so a request that sets neither
        ''' writes none of this class's own members.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' ESignHistory is registered as a known type so the entries of the collection can be
    ''' serialized.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(ESignHistory))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The field starts as Nothing, and a Nothing collection is skipped on the wire and arrives
        ''' as Nothing, so callers must check before iterating.
        ''' </summary>
        <DataMember(Name:="ESignHistories", EmitDefaultValue:=False)>
        Private m_ESignHistories As InsCollection(Of ESignHistory)
        Public Property ESignHistories As InsCollection(Of ESignHistory)
            Get
                Return m_ESignHistories
            End Get
            Set(value As InsCollection(Of ESignHistory))
                m_ESignHistories = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Request adds nothing of its own; its body is the RequestData type given as the generic
    ''' argument.
    ''' </summary>
    <MessageContract(WrapperName:="ESign.LoadESignHistory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class


    '<summary>Response message for the above request</summary>
    <MessageContract(WrapperName:="ESign.LoadESignHistory.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
