' Message contracts for demoting a pending policy image back to a quote. RequestData names the
' policy and the image number and carries two flags, LoadDemotedImage and IgnoreAuthority.
' ResponseData reports a success flag and may return the resulting Image. Request and Response
' wrap these under DemotePendingToQuote.Request and DemotePendingToQuote.Response.
#Region " Option Statements "

Option Explicit On
Option Strict On
Option Infer On

#End Region

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

#Region " DemotePendingToQuote "

Namespace PolicyService.DemotePendingToQuote

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' PolicyId and PolicyImageNum are sent only when they are not zero.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
        Public Property PolicyImageNum() As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(value As Integer)
                Me.m_PolicyImageNum = value
            End Set
        End Property

        ''' <summary>
        ''' Both Boolean flags in this class are written only when True, since EmitDefaultValue is
        ''' off. A message without the element is read as False.
        ''' </summary>
        <DataMember(Name:="LoadDemotedImage", EmitDefaultValue:=False)>
        Private m_LoadDemotedImage As Boolean
        Public Property LoadDemotedImage() As Boolean
            Get
                Return Me.m_LoadDemotedImage
            End Get
            Set(value As Boolean)
                Me.m_LoadDemotedImage = value
            End Set
        End Property

        <DataMember(Name:="IgnoreAuthority", EmitDefaultValue:=False)>
        Private m_IgnoreAuthority As Boolean
        Public Property IgnoreAuthority() As Boolean
            Get
                Return Me.m_IgnoreAuthority
            End Get
            Set(value As Boolean)
                Me.m_IgnoreAuthority = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The serialized name is spelled OperationSuccessfull. Renaming the field or changing the
        ''' Name value would change the wire contract, and callers would stop matching it.
        ''' </summary>
        <DataMember(Name:="OperationSuccessfull", EmitDefaultValue:=False)>
        Private m_OperationSuccessfull As Boolean
        Public Property OperationSuccessfull() As Boolean
            Get
                Return Me.m_OperationSuccessfull
            End Get
            Set(value As Boolean)
                Me.m_OperationSuccessfull = value
            End Set
        End Property

        ''' <summary>
        ''' This stays Nothing when no image is returned. In that case the element is omitted and
        ''' the receiver sees Nothing.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Image
        Public Property PolicyImage() As Image
            Get
                Return Me.m_PolicyImage
            End Get
            Set(value As Image)
                Me.m_PolicyImage = value
            End Set
        End Property

    End Class

    <MessageContract(IsWrapped:=True, WrapperName:="DemotePendingToQuote.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(IsWrapped:=True, WrapperName:="DemotePendingToQuote.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
#End Region
