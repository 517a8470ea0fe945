' Asks for the print process of one policy image, given by PolicyId and PolicyImageNum, and wraps
' the data as GetPrintProcess.Request. Both members are omitted when 0, so the receiver cannot
' tell a 0 that was sent from one that was never set.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PrintingService.GetPrintProcess

<DataContract()> _
Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
    Private m_PolicyId As Integer

    Public Property PolicyId() As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal value As Integer)
            m_PolicyId = value
        End Set
    End Property

    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
    Private m_PolicyImageNum As Integer

    Public Property PolicyImageNum() As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(ByVal value As Integer)
            m_PolicyImageNum = value
        End Set
    End Property

End Class

<MessageContract(WrapperName:="GetPrintProcess.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

End Namespace
