' Message pair for fetching letter data. The request identifies the letter by parent id, parent
' number, document id and level, and the response returns a success flag and a WriteLetterData
' object. Request and Response wrap the data classes through the generic RequestBase and
' ResponseBase under the GetLetterData wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.WriteLetter

Namespace AttachmentService.GetLetterData

    #Region " Data "

    ''' <summary>
    ''' All four members are Integers with EmitDefaultValue False, so any left at 0 is omitted and
    ''' read back as 0 by the receiver; a 0 and a value that was never sent cannot be told apart.
    ''' </summary>
    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="ParentId", EmitDefaultValue:=False)> Private m_ParentId As Integer
        Public Property ParentId() As Integer
            Get
                Return Me.m_ParentId
            End Get
            Set(ByVal Value As Integer)
                Me.m_ParentId = Value
            End Set
        End Property

        <DataMember(Name:="ParentNum", EmitDefaultValue:=False)> Private m_ParentNum As Integer
        Public Property ParentNum() As Integer
            Get
                Return Me.m_ParentNum
            End Get
            Set(ByVal Value As Integer)
                Me.m_ParentNum = Value
            End Set
        End Property

        <DataMember(Name:="DocumentId", EmitDefaultValue:=False)> Private m_DocumentId As Integer
        Public Property DocumentId() As Integer
            Get
                Return Me.m_DocumentId
            End Get
            Set(ByVal Value As Integer)
                Me.m_DocumentId = Value
            End Set
        End Property

        <DataMember(Name:="Level", EmitDefaultValue:=False)> Private m_Level As Integer
        Public Property Level() As Integer
            Get
                Return Me.m_Level
            End Get
            Set(ByVal Value As Integer)
                Me.m_Level = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Letter has no lazy default, so it is Nothing whenever the sender left it unset, and a False
    ''' Success is not written out.
    ''' </summary>
    <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        <DataMember(Name:="Letter", EmitDefaultValue:=False)> Private m_Letter As WriteLetterData
        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Success = Value
            End Set
        End Property
        Public Property Letter() As WriteLetterData
            Get
                Return Me.m_Letter
            End Get
            Set(ByVal Value As WriteLetterData)
                Me.m_Letter = Value
            End Set
        End Property

    End Class

#End Region

    <MessageContract(WrapperName:="GetLetterData.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetLetterData.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
