' Defines the message contracts for the ResubmitToDMVSave operation. The request identifies a
' policy and one of its image numbers. The response adds no fields beyond the response base.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DMVService.ResubmitToDMVSave

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        ''' <summary>
        ''' Like PolicyId, an image number of 0 is omitted on the wire and reads back as 0, so the
        ''' receiver cannot tell 0 apart from absent.
        ''' </summary>
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Any outcome data comes only from ResponseDataBase.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    <MessageContract(WrapperName:="ResubmitToDMVSave.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ResubmitToDMVSave.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
